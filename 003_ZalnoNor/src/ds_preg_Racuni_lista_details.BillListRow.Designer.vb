Option Strict Off
Option Explicit On

Partial Public Class ds_preg_Racuni_lista_details
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dt_preg_Racuni_listaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kn_status() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.kn_statusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kn_status' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.kn_statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_popust() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_popustColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_popust' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_popustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tv_ime() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.tv_imeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tv_ime' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.tv_imeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property na_ime() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.na_imeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'na_ime' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.na_imeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ks_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.ks_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ks_name' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.ks_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_uuid() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_uuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_uuid' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_uuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_vrijeme_slanja() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_slanjaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_vrijeme_slanja' in table 'dt_preg_Racuni_lista' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_slanjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_vrijeme_obrade() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_obradeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_vrijeme_obrade' in table 'dt_preg_Racuni_lista' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_vrijeme_obradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_jir() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_jirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_jir' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_jirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_paragon_broj() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_paragon_brojColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_paragon_broj' in table 'dt_preg_Racuni_lista' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_paragon_brojColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_ozn_pos_pros() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_pos_prosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_ozn_pos_pros' in table 'dt_preg_Racuni_lista' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_pos_prosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_ozn_nap_uredaja() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_nap_uredajaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_ozn_nap_uredaja' in table 'dt_preg_Racuni_lista' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_ozn_nap_uredajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_zastitni_kod() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_zastitni_kodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_zastitni_kod' in table 'dt_preg_Racuni_lista' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_zastitni_kodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_naknadna_dostava() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostavaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_naknadna_dostava' in table 'dt_preg_Racuni_lista' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostavaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_naknadna_dostava_str() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostava_strColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_naknadna_dostava_str' in table 'dt_preg_Racuni_lista' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_naknadna_dostava_strColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_storno_sign() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_storno_signColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_storno_sign' in table 'dt_preg_Racuni_lista' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_storno_signColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_racun_source_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_racun_source_id' in table 'dt_preg_Racuni_lista' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_racun_source_broj_full() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_broj_fullColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_racun_source_broj_full' in table 'dt_preg_Racuni_lista"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_racun_source_broj_fullColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_fis_np() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_fis_npColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_fis_np' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_fis_npColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_1_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_1_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NP_NAZIV_1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NP_NAZIV_1' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_1_iznos() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_iznosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_1_iznos' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_1_iznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_2_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_2_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NP_NAZIV_2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NP_NAZIV_2' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_2_iznos() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_iznosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_2_iznos' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_2_iznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_3_id_fk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_id_fkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_3_id_fk' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_id_fkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NP_NAZIV_3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NP_NAZIV_3' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.NP_NAZIV_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rz_pl_3_iznos() As Double
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_iznosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rz_pl_3_iznos' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.rz_pl_3_iznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tv_oib() As String
            Get
                Try 
                    Return CType(Me(Me.tabledt_preg_Racuni_lista.tv_oibColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tv_oib' in table 'dt_preg_Racuni_lista' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledt_preg_Racuni_lista.tv_oibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_id_pkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_id_pkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_id_pkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_id_pkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_brojNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_brojColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_brojNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_brojColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_danNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_danColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_danNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_danColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_placanje_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_placanje_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_placanje_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_placanje_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isnp_category_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.np_category_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setnp_category_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.np_category_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_konobar_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_konobar_id_fkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrz_konobar_id_fkNull()
            Me(Me.tabledt_preg_Racuni_lista.rz_konobar_id_fkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrz_stol_id_fkNull() As Boolean
            Return Me.IsNull(Me.tabledt_preg_Racuni_lista.rz_stol_id_fkColumn)
        End Function
        
    End Class
    
End Class
