Imports System.Reflection
Imports BribeFen

' 007's start opens the same main form as 009; these tests go through 007's own build: its own update
' module and forms, and the classes it takes from 009 as its build joins them.
Public Class JobTests

    Private Shared Function NewDataFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "bribefen_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
        Return dir
    End Function

    Private Shared Function Connect(sql As SqlStandIn) As cls_settings_dbase
        var_Pub_DB_Settings = New cls_settings_dbase(sql.ServerName, "BluePOS_2025", "sa", "x")
        Return var_Pub_DB_Settings
    End Function

    ' Connect: the connection test and the working tables, from 007's start form set.
    <Fact>
    Public Sub Connect_tests_the_database_and_loads_the_working_tables()
        Using sql = SqlStandIn.Start(NewDataFolder()), ans As New Answerer()
            Dim frm As New frm_pub_DB_CONNECT
            frm.txt_host.Text = sql.ServerName
            frm.txt_database_name.Text = "BluePOS_2025"
            frm.txt_user.Text = "sa"
            frm.txt_pswd.Text = "x"
            frm.GetType().GetMethod("btn_connect_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
            Assert.Empty(ans.Texts)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal(3, Current_MAIN_object.DataTable_Placanje.Rows.Count)
        End Using
    End Sub

    ' Update through 007's own update module and progress form: the scripts in their order.
    <Fact>
    Public Sub Update_runs_the_database_scripts_in_order()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Assert.Equal("", mod_database_UPDATE_BAZE_PODATAKA(Connect(sql)))
            Dim firsts = sql.LogLines().Where(Function(l) l.StartsWith("UPDATE ") OrElse l.StartsWith("DROP ") OrElse l.StartsWith("CREATE ")).
                Select(Function(l) String.Join(" ", l.Split(" "c).Take(2))).ToArray()
            Assert.Equal({"UPDATE SYS_VERSION", "DROP PROCEDURE", "DROP TYPE", "UPDATE SYS_VERSION", "CREATE TYPE", "CREATE PROCEDURE"}, firsts)
        End Using
    End Sub

    ' Starting invoice number, fiscal-type check: through 007's build against the stand-in.
    <Fact>
    Public Sub Starting_number_and_fiscal_type_check()
        Using sql = SqlStandIn.Start(NewDataFolder())
            Dim db As New cls_db(Connect(sql))
            db.DBase_MAIN_Insert_POCETNI_BROJ_RACUNA(500)
            Assert.Contains(sql.LogLines(), Function(l) l.Contains("@rz_broj=500"))
            Current_MAIN_object = db.DBase_MAIN_Get_ALL_WORKING_TABLES()
            Dim chk As New Frm_Wait_With_Progress_DebugMessage With {.Frm_Parent = New frm_pub_M_A_I_N, .WorkIndex = 2, .Argument1 = 1}
            chk.ShowDialog()
            Assert.Equal(1, chk.ErrorNr)
        End Using
    End Sub

    ' Suppliers' Excel import after the Jet step (its sheet as ImportExcell_DOBAVLJACI_ToDataSet reads it): the
    ' classes the menu item joins in 007's build; a supplier already there by name is skipped.
    <Fact>
    Public Sub Suppliers_Excel_import_writes_the_new_suppliers()
        Using sql = SqlStandIn.Start(NewDataFolder()), ans As New Answerer()
            Connect(sql)
            Dim sheet As New DataTable("Attendence")
            For Each c In {"SIFRA DOBAVLJACA", "NAZIV DOBAVLJACA", "ADRESA DOBAVLJACA", "MJESTO DOBAVLJACA", "OIB", "ZIRO RACUN", "TEL", "DRZAVA", "POREZNI BROJ"}
                sheet.Columns.Add(c, GetType(String))
            Next
            sheet.Rows.Add("D-1", "Dobavljač d.o.o.", "Ilica 1", "Zagreb", "12345678901", "HR1210010051863000160", "01 111 222", "HR", "")
            sheet.Rows.Add(" D-2 ", "Mljekara Zagorje", "Glavna 5", "Krapina", "98765432109", "HR6523400091110123456", "049 333 444", "HR", "HR98765432109")
            Dim ds As New DataSet
            ds.Tables.Add(sheet)
            Dim frm As New frm_Unos_EXCEL_DOBAVLJACI With {.Frm_Parent = New frm_pub_M_A_I_N}
            frm.SetData(New cls_excel_dobavljaci(ds))
            frm.Show()
            frm.GetType().BaseType.GetMethod("btn_START_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal(0, frm.ErrorNr)
            Dim inserts = sql.LogLines().Where(Function(l) l.Contains("Osnovno_Insert_DOBAVLJACI")).ToList()
            Assert.Single(inserts)
            Assert.Contains("@do_name=Mljekara Zagorje, @do_sifra=D-2,", inserts(0))
            Assert.Contains("@do_state=HR, @do_porezni_broj=HR98765432109", inserts(0))
            frm.Dispose()
        End Using
    End Sub

    ' Price calculation (mod_KALKULACIJA_CIJENA): VAT on the net price, the deposit after VAT, the
    ' discount and the margin, each back and forth.
    <Fact>
    Public Sub Price_calculation_rules()
        Assert.Equal(13.0, mod_kalkulacija_cijena_Get_MPC_From_VPC(10, 25, 0.5))
        Assert.Equal(10.0, mod_kalkulacija_cijena_Get_VPC_From_MPC(13, 25, 0.5))
        Assert.Equal(8.0, mod_kalkulacija_cijena_Get_VPCsaRabatom_From_OsnovnaVPC(10, 20))
        Assert.Equal(10.0, mod_kalkulacija_cijena_Get_OsnovnaVPC_From_VPCsaRabatom(8, 20))
        Assert.Equal(13.0, mod_kalkulacija_cijena_Get_Prodajna_VPC_From_Nabavna_VPC(8, 2, 30))
        Assert.True(mod_kalkulacija_cijena_Get_Check_MPC_VPC_Tax(10, 13, 25, 0.5))
        Assert.False(mod_kalkulacija_cijena_Get_Check_MPC_VPC_Tax(10, 14, 25, 0.5))
    End Sub

End Class
