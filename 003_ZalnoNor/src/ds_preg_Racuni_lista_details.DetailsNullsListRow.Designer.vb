Option Strict Off
Option Explicit On

Partial Public Class ds_preg_Racuni_lista_details
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dt_preg_Racuni_lista_detailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_iznosNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_iznosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_pdvNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_pdvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_pdvNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_pdvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_pnpNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_pnpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_pnpNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_pnpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_gpdv_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_gpdv_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_gpdv_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_gpdv_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.gpdv_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_nameNull()
            Me(Me.tabledt_preg_Racuni_lista_details.gpdv_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpdv_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.gpdv_postotakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpdv_postotakNull()
            Me(Me.tabledt_preg_Racuni_lista_details.gpdv_postotakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrs_gpnp_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.rs_gpnp_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrs_gpnp_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.rs_gpnp_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_nameNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.gpnp_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_nameNull()
            Me(Me.tabledt_preg_Racuni_lista_details.gpnp_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgpnp_postotakNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.gpnp_postotakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgpnp_postotakNull()
            Me(Me.tabledt_preg_Racuni_lista_details.gpnp_postotakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_category_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.np_category_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_category_fkNull()
            Me(Me.tabledt_preg_Racuni_lista_details.np_category_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_emailNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.tv_emailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_emailNull()
            Me(Me.tabledt_preg_Racuni_lista_details.tv_emailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_adresa_brojNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.tv_adresa_brojColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_adresa_brojNull()
            Me(Me.tabledt_preg_Racuni_lista_details.tv_adresa_brojColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istv_mjesto_postanski_brojNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista_details.tv_mjesto_postanski_brojColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settv_mjesto_postanski_brojNull()
            Me(Me.tabledt_preg_Racuni_lista_details.tv_mjesto_postanski_brojColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dt_preg_Racuni_listaRow
        Inherits Global.System.Data.DataRow
        
        Private tabledt_preg_Racuni_lista As dt_preg_Racuni_listaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledt_preg_Racuni_lista = CType(Me.Table,dt_preg_Racuni_listaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_id_pk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_id_pkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_id_pk' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_id_pkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_broj() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_brojColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_broj' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_brojColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_dan() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_danColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_dan' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_danColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_placanje_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_placanje_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_placanje_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_placanje_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_category_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.np_category_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_category_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.np_category_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_konobar_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_konobar_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_konobar_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_konobar_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_stol_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_stol_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_stol_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_stol_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_kasa_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_kasa_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_kasa_id_fk' in table 'dt_preg_Racuni_lista' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_kasa_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_tvrtka_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_tvrtka_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_tvrtka_id_fk' in table 'dt_preg_Racuni_lista' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_tvrtka_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_narucitelj_id_fk() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_narucitelj_id_fkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_narucitelj_id_fk' in table 'dt_preg_Racuni_lista' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_narucitelj_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_iznos_bez_popusta() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_iznos_bez_popustaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_iznos_bez_popusta' in table 'dt_preg_Racuni_lista' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_iznos_bez_popustaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_datum_dospijeca() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_datum_dospijecaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_datum_dospijeca' in table 'dt_preg_Racuni_lista' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_datum_dospijecaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_napomena() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_napomenaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_napomena' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_napomenaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_broj_full() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_broj_fullColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_broj_full' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_broj_fullColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_vrijeme() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_vrijemeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_vrijeme' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_vrijemeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pdv() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pdvColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pdv' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pdvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pnp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pnpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pnp' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pnpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_iznos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_iznosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_iznos' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_iznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st_description() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.st_descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_description' in table 'dt_preg_Racuni_lista' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.st_descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.st_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_name' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.st_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property np_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.np_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'np_name' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.np_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.kn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_name' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.kn_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_oznaka() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.kn_oznakaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_oznaka' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.kn_oznakaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_oib() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.kn_oibColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_oib' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.kn_oibColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
