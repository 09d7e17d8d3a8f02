Option Strict Off
Option Explicit On

Partial Public Class ds_izvj_fin_Promet_Napojnice_Zbirno
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dt_Napojnice_NaciniPlacanja_SysRow
        Inherits Global.System.Data.DataRow
        
        Private tabledt_Napojnice_NaciniPlacanja_Sys As dt_Napojnice_NaciniPlacanja_SysDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_sortNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanja_Sys.sypl_sortColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class dt_Napojnice_NaciniPlacanjaKonobari1Row
        Inherits Global.System.Data.DataRow
        
        Private tabledt_Napojnice_NaciniPlacanjaKonobari1 As dt_Napojnice_NaciniPlacanjaKonobari1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_Napojnice_NaciniPlacanjaKonobari1 = CType(Me.Table,dt_Napojnice_NaciniPlacanjaKonobari1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_Napojnice_NaciniPlacanjaKonobari1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_id_pk' in table 'dt_Napojnice_NaciniPlacanjaKonobari1' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_short() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_name_shortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_short' in table 'dt_Napojnice_NaciniPlacanjaKonoba"& _ 
                            "ri1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_name_shortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_long() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_name_longColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_long' in table 'dt_Napojnice_NaciniPlacanjaKonobar"& _ 
                            "i1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_name_longColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_sort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_sortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_sort' in table 'dt_Napojnice_NaciniPlacanjaKonobari1' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_sortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_konobar_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.rz_konobar_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_konobar_id_fk' in table 'dt_Napojnice_NaciniPlacanjaKonoba"& _ 
                            "ri1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.rz_konobar_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'dt_Napojnice_NaciniPlacanjaKonobari1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.kn_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.TOTALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_id_pkNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_shortNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_name_shortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_shortNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_name_shortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_name_longNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_name_longColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_name_longNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_name_longColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issypl_sortNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_sortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsypl_sortNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.sypl_sortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_konobar_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.rz_konobar_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_konobar_id_fkNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.rz_konobar_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.kn_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tabledt_Napojnice_NaciniPlacanjaKonobari1.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoRow
        Inherits Global.System.Data.DataRow
        
        Private tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno As dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno = CType(Me.Table,dt_PrometNapojnice_Full_NaciniPlacanja_OsnovnoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_id_pk' in table 'dt_PrometNapojnice_Full_NaciniPlacanja_O"& _ 
                            "snovno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'dt_PrometNapojnice_Full_NaciniPlacanja_Os"& _ 
                            "novno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_sort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_sortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_sort' in table 'dt_PrometNapojnice_Full_NaciniPlacanja_Osn"& _ 
                            "ovno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_sortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_PrometNapojnice_Full_NaciniPlacanja_Osnovn"& _ 
                            "o' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_id_pkNull()
            Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_nameNull()
            Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_sortNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_sortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_sortNull()
            Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.np_sortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Osnovno.TOTALColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class dt_PrometNapojnice_Full_KonobariRow
        Inherits Global.System.Data.DataRow
        
        Private tabledt_PrometNapojnice_Full_Konobari As dt_PrometNapojnice_Full_KonobariDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_PrometNapojnice_Full_Konobari = CType(Me.Table,dt_PrometNapojnice_Full_KonobariDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_Konobari.kn_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_id_pk' in table 'dt_PrometNapojnice_Full_Konobari' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_Konobari.kn_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_Konobari.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_PrometNapojnice_Full_Konobari' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_Konobari.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_Konobari.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'dt_PrometNapojnice_Full_Konobari' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_Konobari.kn_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_Konobari.kn_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_id_pkNull()
            Me(Me.tabledt_PrometNapojnice_Full_Konobari.kn_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_Konobari.TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tabledt_PrometNapojnice_Full_Konobari.TOTALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskn_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_PrometNapojnice_Full_Konobari.kn_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkn_nameNull()
            Me(Me.tabledt_PrometNapojnice_Full_Konobari.kn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_PrometNapojnice_Full_NaciniPlacanja_SysRow
        Inherits Global.System.Data.DataRow
        
        Private tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys As dt_PrometNapojnice_Full_NaciniPlacanja_SysDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys = CType(Me.Table,dt_PrometNapojnice_Full_NaciniPlacanja_SysDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'dt_PrometNapojnice_Full_NaciniPlacanja_Sys' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_id_pk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_id_pkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_id_pk' in table 'dt_PrometNapojnice_Full_NaciniPlacanja_S"& _ 
                            "ys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sypl_name_short() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_name_shortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sypl_name_short' in table 'dt_PrometNapojnice_Full_NaciniPlac"& _ 
                            "anja_Sys' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_PrometNapojnice_Full_NaciniPlacanja_Sys.sypl_name_shortColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
