'------------------------------------------------------------------------------
' ds_izvj_mat_ProdaniArtikli: the members of the typed DataSet (System.Data.Design.TypedDataSetGenerator
' pattern) that none of its pieces holds, written as the generator writes them for the other
' tables of this dataset and its siblings; the columns are those of each table's own pieces.
' Pieces: ds_izvj_mat_ProdaniArtikli.TaxSummaryAndRetail.Designer.vb, ds_izvj_mat_ProdaniArtikli.RetailAndRetailTax.Designer.vb, ds_izvj_mat_ProdaniArtikli.RetailTaxDrinksRow.Designer.vb, ds_izvj_mat_ProdaniArtikli.OtherDrinksTaxRows.Designer.vb, ds_izvj_mat_ProdaniArtikli.SummaryAndRetailRows.Designer.vb, ds_izvj_mat_ProdaniArtikli.SchemaAndDrinksTable.Designer.vb, ds_izvj_mat_ProdaniArtikli.DrinksAndFoodTables.Designer.vb, ds_izvj_mat_ProdaniArtikli.FoodAndOtherTables.Designer.vb, ds_izvj_mat_ProdaniArtikli.OtherAndDrinksTax.Designer.vb, ds_izvj_mat_ProdaniArtikli.DrinksAndOtherTax.Designer.vb, ds_izvj_mat_ProdaniArtikli.OtherAndFoodTax.Designer.vb, ds_izvj_mat_ProdaniArtikli.FoodAndTotalTax.Designer.vb, ds_izvj_mat_ProdaniArtikli.TotalTaxAndSummary.Designer.vb, ds_izvj_mat_ProdaniArtikli.Designer.vb
'------------------------------------------------------------------------------

Option Strict Off
Option Explicit On

Partial Public Class ds_izvj_mat_ProdaniArtikli
    Inherits Global.System.Data.DataSet

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_mat_ProdaniArtikli_PICERowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_mat_ProdaniArtikli_PICERowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_mat_ProdaniArtikli_HRANARowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_mat_ProdaniArtikli_HRANARowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_mat_ProdaniArtikli_OSTALORowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_mat_ProdaniArtikli_OSTALORowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_mat_RekPoreza_PICERowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_mat_RekPoreza_PICERowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_mat_RekPoreza_OSTALORowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_mat_RekPoreza_OSTALORowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_mat_RekPoreza_HRANARowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_mat_RekPoreza_HRANARowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_mat_RekPoreza_UKUPNORowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_mat_RekPoreza_UKUPNORowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_rekap_poreza_ukupnoRowChangeEventHandler(ByVal sender As Object, ByVal e As dt_rekap_poreza_ukupnoRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_mat_ProdaniArtikli_TRGOVINARowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_mat_ProdaniArtikli_TRGOVINARowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dt_izvj_mat_RekPoreza_TRGOVINARowChangeEventHandler(ByVal sender As Object, ByVal e As dt_izvj_mat_RekPoreza_TRGOVINARowChangeEvent)

    Partial Public Class dt_izvj_mat_ProdaniArtikli_PICERow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property syak_name() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.syak_nameColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'syak_name' in table 'dt_izvj_mat_ProdaniArtikli_PICE' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.syak_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_izvj_mat_ProdaniArtikli_PICE' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.gpdv_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.gpdv_postotakColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_izvj_mat_ProdaniArtikli_PICE' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.gpdv_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_sifraNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.ar_sifraColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_sifraNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.ar_sifraColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_nazivNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.ar_nazivColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_nazivNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.ar_nazivColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_cijenaNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.ar_cijenaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_cijenaNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.ar_cijenaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKolicinaNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.KolicinaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKolicinaNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.KolicinaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.TotalColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.TotalColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_kategorija_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.ar_kategorija_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_kategorija_fkNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.ar_kategorija_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issyak_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.syak_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsyak_nameNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.syak_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_PICE.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_mat_ProdaniArtikli_PICERowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_mat_ProdaniArtikli_PICERow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_mat_ProdaniArtikli_PICERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_mat_ProdaniArtikli_PICERow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_izvj_mat_ProdaniArtikli_HRANARow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_mat_ProdaniArtikli_HRANA As dt_izvj_mat_ProdaniArtikli_HRANADataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_mat_ProdaniArtikli_HRANA = CType(Me.Table,dt_izvj_mat_ProdaniArtikli_HRANADataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_sifra() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_sifraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_sifra' in table 'dt_izvj_mat_ProdaniArtikli_HRANA' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_sifraColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_naziv() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_nazivColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_naziv' in table 'dt_izvj_mat_ProdaniArtikli_HRANA' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_nazivColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_cijena() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_cijenaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_cijena' in table 'dt_izvj_mat_ProdaniArtikli_HRANA' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_cijenaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Kolicina() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.KolicinaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Kolicina' in table 'dt_izvj_mat_ProdaniArtikli_HRANA' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.KolicinaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'dt_izvj_mat_ProdaniArtikli_HRANA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.TotalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PDV() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.PDVColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDV' in table 'dt_izvj_mat_ProdaniArtikli_HRANA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.PDVColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PNP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.PNPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNP' in table 'dt_izvj_mat_ProdaniArtikli_HRANA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.PNPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ar_kategorija_fk() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_kategorija_fkColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ar_kategorija_fk' in table 'dt_izvj_mat_ProdaniArtikli_HRA"& _ 
                            "NA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_kategorija_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property syak_name() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.syak_nameColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'syak_name' in table 'dt_izvj_mat_ProdaniArtikli_HRANA' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.syak_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_izvj_mat_ProdaniArtikli_HRANA' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.gpdv_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.gpdv_postotakColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_izvj_mat_ProdaniArtikli_HRANA'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.gpdv_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_sifraNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_sifraColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_sifraNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_sifraColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_nazivNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_nazivColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_nazivNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_nazivColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_cijenaNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_cijenaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_cijenaNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_cijenaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKolicinaNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.KolicinaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKolicinaNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.KolicinaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.TotalColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.TotalColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isar_kategorija_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_kategorija_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setar_kategorija_fkNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.ar_kategorija_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issyak_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.syak_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsyak_nameNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.syak_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_mat_ProdaniArtikli_HRANA.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_mat_ProdaniArtikli_HRANARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_mat_ProdaniArtikli_HRANARow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_mat_ProdaniArtikli_HRANARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_mat_ProdaniArtikli_HRANARow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_mat_ProdaniArtikli_OSTALORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_mat_ProdaniArtikli_OSTALORow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_mat_ProdaniArtikli_OSTALORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_mat_ProdaniArtikli_OSTALORow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class dt_izvj_mat_RekPoreza_PICERow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_PICE.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_PICE.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_PICE.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_PICE.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_PICE.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_PICE.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_PICE.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_PICE.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_PICE.gpnp_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_PICE.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_PICE.gpnp_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_PICE.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_PICE.gpdv_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_PICE.gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_PICE.gpnp_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_PICE.gpnp_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_mat_RekPoreza_PICERowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_mat_RekPoreza_PICERow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_mat_RekPoreza_PICERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_mat_RekPoreza_PICERow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_izvj_mat_RekPoreza_OSTALORow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_mat_RekPoreza_OSTALO As dt_izvj_mat_RekPoreza_OSTALODataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_mat_RekPoreza_OSTALO = CType(Me.Table,dt_izvj_mat_RekPoreza_OSTALODataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_mat_RekPoreza_OSTALO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OSNOVICA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.OSNOVICAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICA' in table 'dt_izvj_mat_RekPoreza_OSTALO' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.OSNOVICAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PDV() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.PDVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDV' in table 'dt_izvj_mat_RekPoreza_OSTALO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.PDVColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PNP() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.PNPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNP' in table 'dt_izvj_mat_RekPoreza_OSTALO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.PNPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_izvj_mat_RekPoreza_OSTALO' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_izvj_mat_RekPoreza_OSTALO' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_name' in table 'dt_izvj_mat_RekPoreza_OSTALO' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_postotak' in table 'dt_izvj_mat_RekPoreza_OSTALO' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_id_fk' in table 'dt_izvj_mat_RekPoreza_OSTALO' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_id_fk' in table 'dt_izvj_mat_RekPoreza_OSTALO' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.OSNOVICAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOSNOVICANull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.OSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_OSTALO.gpnp_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_mat_RekPoreza_OSTALORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_mat_RekPoreza_OSTALORow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_mat_RekPoreza_OSTALORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_mat_RekPoreza_OSTALORow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_izvj_mat_RekPoreza_HRANARow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_mat_RekPoreza_HRANA As dt_izvj_mat_RekPoreza_HRANADataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_mat_RekPoreza_HRANA = CType(Me.Table,dt_izvj_mat_RekPoreza_HRANADataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_mat_RekPoreza_HRANA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OSNOVICA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.OSNOVICAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICA' in table 'dt_izvj_mat_RekPoreza_HRANA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.OSNOVICAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PDV() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.PDVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDV' in table 'dt_izvj_mat_RekPoreza_HRANA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.PDVColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PNP() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.PNPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNP' in table 'dt_izvj_mat_RekPoreza_HRANA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.PNPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_izvj_mat_RekPoreza_HRANA' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_izvj_mat_RekPoreza_HRANA' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_name' in table 'dt_izvj_mat_RekPoreza_HRANA' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_postotak' in table 'dt_izvj_mat_RekPoreza_HRANA' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_id_fk' in table 'dt_izvj_mat_RekPoreza_HRANA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_id_fk' in table 'dt_izvj_mat_RekPoreza_HRANA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.OSNOVICAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOSNOVICANull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.OSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_HRANA.gpnp_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_mat_RekPoreza_HRANARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_mat_RekPoreza_HRANARow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_mat_RekPoreza_HRANARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_mat_RekPoreza_HRANARow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_izvj_mat_RekPoreza_UKUPNORow
        Inherits Global.System.Data.DataRow

        Private tabledt_izvj_mat_RekPoreza_UKUPNO As dt_izvj_mat_RekPoreza_UKUPNODataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_izvj_mat_RekPoreza_UKUPNO = CType(Me.Table,dt_izvj_mat_RekPoreza_UKUPNODataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.TOTALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OSNOVICA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.OSNOVICAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICA' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.OSNOVICAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PDV() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.PDVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDV' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.PDVColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PNP() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.PNPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNP' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.PNPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_name' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_postotak' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_name' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_postotak' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_id_fk' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_id_fk' in table 'dt_izvj_mat_RekPoreza_UKUPNO' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.OSNOVICAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOSNOVICANull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.OSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_UKUPNO.gpnp_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_mat_RekPoreza_UKUPNORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_mat_RekPoreza_UKUPNORow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_mat_RekPoreza_UKUPNORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_mat_RekPoreza_UKUPNORow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class dt_rekap_poreza_ukupnoRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_rekap_poreza_ukupno = CType(Me.Table,dt_rekap_poreza_ukupnoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_rekap_poreza_ukupno.nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'name' in table 'dt_rekap_poreza_ukupno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_rekap_poreza_ukupno.nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property postotak() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_rekap_poreza_ukupno.postotakColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'postotak' in table 'dt_rekap_poreza_ukupno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_rekap_poreza_ukupno.postotakColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_rekap_poreza_ukupnoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_rekap_poreza_ukupnoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_rekap_poreza_ukupnoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_rekap_poreza_ukupnoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_mat_ProdaniArtikli_TRGOVINARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_mat_ProdaniArtikli_TRGOVINARow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_mat_ProdaniArtikli_TRGOVINARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_mat_ProdaniArtikli_TRGOVINARow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class dt_izvj_mat_RekPoreza_TRGOVINARow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_name' in table 'dt_izvj_mat_RekPoreza_TRGOVINA' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_postotak() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_postotakColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_postotak' in table 'dt_izvj_mat_RekPoreza_TRGOVINA' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_postotakColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpdv_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpdv_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpdv_id_fk' in table 'dt_izvj_mat_RekPoreza_TRGOVINA' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpdv_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gpnp_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gpnp_id_fk' in table 'dt_izvj_mat_RekPoreza_TRGOVINA' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_id_fkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.TOTALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.TOTALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.OSNOVICAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOSNOVICANull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.OSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPDVNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.PDVColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPDVNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.PDVColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPNPNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.PNPColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPNPNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.PNPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpdv_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpdv_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_postotakColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpdv_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_id_fkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_id_fkNull()
            Me(Me.tabledt_izvj_mat_RekPoreza_TRGOVINA.gpnp_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class dt_izvj_mat_RekPoreza_TRGOVINARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dt_izvj_mat_RekPoreza_TRGOVINARow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dt_izvj_mat_RekPoreza_TRGOVINARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dt_izvj_mat_RekPoreza_TRGOVINARow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
