' Keeps an editable list of entries, each holding object, company and database connection fields
' plus several flags, in a DataTable. The list is shown in DataGridView_MAIN through the table's
' DefaultView, sorted by the integer NR column. The command buttons copy the selected row into a
' cls_temp_xml_korisnik for frm_Akcije_XML_KORISNICI_ITEM and write accepted values back, and the
' up and down buttons reorder entries by swapping NR values. Files are parsed through XmlDocument
' into a DataSet, whose first table is brought to the current column layout before binding, and
' saving builds the XML text by hand from the view. All handlers share Current_DataTable,
' Current_DataView, Is_Form_Dirty and the file path held in lbl_datoteka, and the constructor runs
' Reset_ALL so a view is bound before any command runs.
Option Explicit On

Public Class frm_Akcije_XML_KORISNICI_LIST

    Public Frm_Parent As frm_pub_M_A_I_N

    ''' <summary>
    ''' The table that is currently bound. SetData replaces it on load, and Reset_ALL replaces it on
    ''' reset or close, so no handler should keep its own reference across those calls.
    ''' </summary>
    Private Current_DataTable As DataTable
    ''' <summary>
    ''' The DefaultView of Current_DataTable, sorted by NR and used as the grid's DataSource. Add,
    ''' delete and save all go through this view, so its NR order is both the order on screen and
    ''' the order of entries written to file.
    ''' </summary>
    Private Current_DataView As DataView

    ''' <summary>
    ''' Start folder for the open and save dialogs. Only a successful pick in the browse handler
    ''' updates it, to the folder of the opened file. Saving to another folder does not change it.
    ''' </summary>
    Private Browse_InitDir As String = "C:\"
    ''' <summary>
    ''' Set to True by add, edit, delete and move. Reset_ALL, a successful load and a successful
    ''' save set it back to False. FormClosing, the browse handler and the close button check it
    ''' before they discard the list.
    ''' </summary>
    Private Is_Form_Dirty As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because Reset_ALL binds the grid and writes the file
    ''' label, and both controls only exist afterwards. A failure is shown in a message box rather
    ''' than rethrown, so the form is still created, possibly with no view bound.
    ''' </summary>
    Public Sub New()

        Try
            InitializeComponent()
            Reset_ALL()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_Unos_ALATI_REMOTE_USERS_XML_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            ' Setting DialogResult on a modal form closes it. That close still passes through the
            ' FormClosing handler, so Escape cannot drop unsaved changes without the prompt.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_Unos_ALATI_REMOTE_USERS_XML_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Every way of closing reaches this check, including Escape and the exit button. Any
            ' answer other than Yes cancels the close and keeps the form open with its changes.
            ' Nothing is saved automatically.
            If Is_Form_Dirty = True Then
                If MessageBox.Show("Izlaz iz liste bez snimanja promjena?", "Info", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Binds a table in three steps: store it, sort its DefaultView by NR, then make that view the
    ''' grid's source. DefaultView is one object per table, so the sort set here is the same one the
    ''' other handlers and Get_XML_String_From_DataView see through Current_DataView. Passing
    ''' Nothing makes DefaultView throw, and the Catch then only shows the message.
    ''' </summary>
    Public Sub SetData(ByVal inDTable As DataTable)
        Try
            Current_DataTable = inDTable
            Current_DataView = Current_DataTable.DefaultView
            ' An ascending sort on NR is what gives NR its meaning. The up and down buttons only
            ' swap NR values and rely on this sort to move the rows, and new rows take the highest
            ' NR plus one, so they land at the bottom.
            Current_DataView.Sort = "NR"
            Me.DataGridView_MAIN.DataSource = Current_DataView
            SetGridViewAppereance()
            ' An empty table gives zero grid rows, and Rows(Count - 1) would then be Rows(-1). The
            ' check leaves nothing selected instead. For a loaded file the last entry ends up
            ' selected.
            If Me.DataGridView_MAIN.Rows.Count <> 0 Then
                Me.DataGridView_MAIN.Rows(Me.DataGridView_MAIN.Rows.Count - 1).Selected = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each binding (SetData, and the grid's own when the form is shown) makes the columns anew
    ''' from the table; their look is set again on them.
    ''' </summary>
    Private Sub DataGridView_MAIN_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles DataGridView_MAIN.DataBindingComplete
        SetGridViewAppereance()
    End Sub

    ''' <summary>
    ''' Sets the grid to single full-row selection, passes it to
    ''' mod_datagrid_Set_Columns_UNVISIBLE_READONLY, and then calls mod_datagrid_Set_Appereance once
    ''' per column name with a header text, a width, an alignment and a closing integer. The column
    ''' names here must match those made by GetEmpty_DTable and by the loader, which is why the same
    ''' names are repeated in every part of the form. Errors are shown with ex.ToString, which
    ''' includes the stack trace.
    ''' </summary>
    Public Sub SetGridViewAppereance()
        Try
            Me.DataGridView_MAIN.AllowUserToOrderColumns = False
            ' Full-row selection and MultiSelect set to False go together with the command
            ' handlers, which all act on SelectedRows(0). With at most one selected row, that is
            ' always the row the user picked.
            Me.DataGridView_MAIN.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Me.DataGridView_MAIN.MultiSelect = False

            mod_datagrid.mod_datagrid_Set_Columns_UNVISIBLE_READONLY(Me.DataGridView_MAIN)

            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "NR", "NR", 40, "", DataGridViewContentAlignment.BottomLeft, 0)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "ObjectType", "OBJ. TIP", 100, "", DataGridViewContentAlignment.BottomLeft, 1)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "ObjectName", "OBJ. NAZIV", 120, "", DataGridViewContentAlignment.BottomLeft, 2)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "ObjectAddressName", "OBJ.AD. NAZ.", 130, "", DataGridViewContentAlignment.BottomLeft, 3)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "ObjectAddressBroj", "OBJ.AD. BR.", 50, "", DataGridViewContentAlignment.BottomLeft, 4)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "ObjectPlacePostBroj", "OBJ. POŠT. BROJ", 60, "", DataGridViewContentAlignment.BottomLeft, 5)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "ObjectPlaceName", "OBJ. MJESTO", 100, "", DataGridViewContentAlignment.BottomLeft, 6)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyName", "TVR. NAZIV", 150, "", DataGridViewContentAlignment.BottomLeft, 7)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyAddressName", "TV.AD. NAZ.", 130, "", DataGridViewContentAlignment.BottomLeft, 8)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyAddressBroj", "TV.AD. BR.", 50, "", DataGridViewContentAlignment.BottomLeft, 9)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyPlacePostBroj", "TVR. POŠT.BR.", 60, "", DataGridViewContentAlignment.BottomLeft, 10)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyPlaceName", "TVR. MJESTO", 100, "", DataGridViewContentAlignment.BottomLeft, 11)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyOIB", "TVR. OIB", 90, "", DataGridViewContentAlignment.BottomLeft, 12)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyVlasnik", "TVR. VLASNIK", 100, "", DataGridViewContentAlignment.BottomLeft, 13)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyIBAN", "TVR. IBAN", 100, "", DataGridViewContentAlignment.BottomLeft, 14)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyTel", "TVR. TEL", 80, "", DataGridViewContentAlignment.BottomLeft, 15)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "CompanyFax", "TVR. FAX", 80, "", DataGridViewContentAlignment.BottomLeft, 16)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "Lic_Stolovi", "LIC. STOL", 50, "", DataGridViewContentAlignment.BottomLeft, 17)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "Lic_Skladiste", "LIC. SKLAD", 50, "", DataGridViewContentAlignment.BottomLeft, 18)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "Lic_Narudzbe", "LIC. NAR", 50, "", DataGridViewContentAlignment.BottomLeft, 19)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "DB_Host", "DB. HOST", 190, "", DataGridViewContentAlignment.BottomLeft, 21)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "DB_Prefix", "DB. PREFIX", 90, "", DataGridViewContentAlignment.BottomLeft, 22)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "DB_User", "DB. USER", 50, "", DataGridViewContentAlignment.BottomLeft, 23)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "DB_Pass", "DB. PSWD", 70, "", DataGridViewContentAlignment.BottomLeft, 24)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "AddInfo_U_sustavu_PDV", "U PDV", 40, "", DataGridViewContentAlignment.BottomLeft, 25)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "AddInfo_Napomena", "NAPOMENA", 180, "", DataGridViewContentAlignment.BottomLeft, 26)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "AddInfo_SifraObjekta", "ŠIFRA OBJ.", 100, "", DataGridViewContentAlignment.BottomLeft, 27)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "AddInfo_Posl_Prostor", "POSL.PROSTOR", 100, "", DataGridViewContentAlignment.BottomLeft, 28)
            mod_datagrid.mod_datagrid_Set_Appereance(Me.DataGridView_MAIN, "AddInfo_Active", "ACT.", 50, "", DataGridViewContentAlignment.BottomLeft, 29)


        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the empty schema used when no file is loaded. NR is Int32, the Lic_ columns and the
    ''' AddInfo_U_sustavu_PDV and AddInfo_Active flags are Boolean, and every other column is
    ''' String. A loaded file brings its own columns instead, so the item handlers, the grid setup
    ''' and the XML writer only depend on these names, not on this exact table.
    ''' </summary>
    Public Function GetEmpty_DTable() As DataTable

        Dim DTable As New DataTable
        DTable.Columns.Add("NR", Type.GetType("System.Int32"))
        DTable.Columns.Add("ObjectType", Type.GetType("System.String"))
        DTable.Columns.Add("ObjectName", Type.GetType("System.String"))
        DTable.Columns.Add("ObjectAddressName", Type.GetType("System.String"))
        DTable.Columns.Add("ObjectAddressBroj", Type.GetType("System.String"))
        DTable.Columns.Add("ObjectPlacePostBroj", Type.GetType("System.String"))
        DTable.Columns.Add("ObjectPlaceName", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyName", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyAddressName", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyAddressBroj", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyPlacePostBroj", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyPlaceName", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyOIB", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyVlasnik", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyIBAN", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyTel", Type.GetType("System.String"))
        DTable.Columns.Add("CompanyFax", Type.GetType("System.String"))
        DTable.Columns.Add("DB_Host", Type.GetType("System.String"))
        DTable.Columns.Add("DB_Prefix", Type.GetType("System.String"))
        DTable.Columns.Add("DB_User", Type.GetType("System.String"))
        DTable.Columns.Add("DB_Pass", Type.GetType("System.String"))
        DTable.Columns.Add("Lic_Stolovi", Type.GetType("System.Boolean"))
        DTable.Columns.Add("Lic_Skladiste", Type.GetType("System.Boolean"))
        DTable.Columns.Add("Lic_Narudzbe", Type.GetType("System.Boolean"))
        DTable.Columns.Add("AddInfo_SifraObjekta", Type.GetType("System.String"))
        DTable.Columns.Add("AddInfo_Posl_Prostor", Type.GetType("System.String"))
        DTable.Columns.Add("AddInfo_U_sustavu_PDV", Type.GetType("System.Boolean"))
        DTable.Columns.Add("AddInfo_Napomena", Type.GetType("System.String"))
        DTable.Columns.Add("AddInfo_Active", Type.GetType("System.Boolean"))

        Return DTable
    End Function

    ''' <summary>
    ''' Brings the form back to its start state. It clears the dirty flag, binds a fresh empty table
    ''' and clears the file label. The empty label is what makes the save button go to Save As. The
    ''' constructor, the close button and the load error path all call it.
    ''' </summary>
    Public Sub Reset_ALL()
        Try
            Me.Is_Form_Dirty = False

            Me.Current_DataTable = GetEmpty_DTable()
            Me.SetData(Current_DataTable)

            Me.lbl_datoteka.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the view from index 0 to Count - 1, so entries are written in the view's current NR
    ''' order. Each row becomes one element with one child per field, inside a single root element.
    ''' NR itself is not written. On reload the loader finds no NR column and numbers the entries 1
    ''' to n in file order, so rows numbered 2, 5 and 9 after some deletions are saved in that order
    ''' and come back as 1, 2 and 3.
    ''' </summary>
    Public Function Get_XML_String_From_DataView(ByVal in_DView As DataView) As String

        ' With an empty view, Count is 0 and the loop body never runs. The result is then just the
        ' declaration and an empty root element.
        Dim Count As Integer = in_DView.Count
        Dim I As Integer
        Dim Out_String As String = ""

        Out_String &= "<?xml version=""1.0"" encoding=""utf-8"" standalone=""yes""?>"
        Out_String &= vbCrLf
        Out_String &= "<BPOS_DBases>"
        Out_String &= vbCrLf

        For I = 0 To Count - 1
            ' Each text value first goes through mod_convert_data_DB_To_APP_Get_TEXT and then
            ' through SecurityElement.Escape. Escape replaces the characters &, <, >, " and ' with
            ' entity references, so a name such as A & B is written as A &amp; B and cannot break
            ' the element structure.
            Dim ObjectType As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("ObjectType")))
            Dim ObjectName As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("ObjectName")))
            Dim ObjectAddressName As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("ObjectAddressName")))
            Dim ObjectAddressBroj As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("ObjectAddressBroj")))
            Dim ObjectPlacePostBroj As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("ObjectPlacePostBroj")))
            Dim ObjectPlaceName As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("ObjectPlaceName")))
            Dim CompanyName As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyName")))
            Dim CompanyAddressName As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyAddressName")))
            Dim CompanyAddressBroj As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyAddressBroj")))
            Dim CompanyPlacePostBroj As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyPlacePostBroj")))
            Dim CompanyPlaceName As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyPlaceName")))
            Dim CompanyOIB As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyOIB")))
            Dim CompanyVlasnik As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyVlasnik")))
            Dim CompanyIBAN As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyIBAN")))
            Dim CompanyTel As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyTel")))
            Dim CompanyFax As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("CompanyFax")))
            ' The flag values are read as Boolean, not escaped. They are turned into text by
            ' mod_convert_data_BOOLEAN_To_STRING further down before they are written.
            Dim Lic_Stolovi As Boolean = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(in_DView.Item(I).Item("Lic_Stolovi"))
            Dim Lic_Skladiste As Boolean = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(in_DView.Item(I).Item("Lic_Skladiste"))
            Dim Lic_Narudzbe As Boolean = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(in_DView.Item(I).Item("Lic_Narudzbe"))
            Dim DB_Host As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("DB_Host")))
            Dim DB_Prefix As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("DB_Prefix")))
            Dim DB_User As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("DB_User")))
            Dim DB_Pass As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("DB_Pass")))
            Dim AddInfo_U_sustavu_PDV As Boolean = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(in_DView.Item(I).Item("AddInfo_U_sustavu_PDV"))
            Dim AddInfo_Napomena As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("AddInfo_Napomena")))
            Dim AddInfo_Posl_Prostor As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("AddInfo_Posl_Prostor")))
            Dim AddInfo_SifraObjekta As String = System.Security.SecurityElement.Escape(mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(in_DView.Item(I).Item("AddInfo_SifraObjekta")))
            Dim AddInfo_Active As Boolean = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(in_DView.Item(I).Item("AddInfo_Active"))

            Dim out_AddInfo_U_sustavu_PDV As String = mod_convert_data.mod_convert_data_BOOLEAN_To_STRING(AddInfo_U_sustavu_PDV)
            Dim out_Lic_Stolovi As String = mod_convert_data.mod_convert_data_BOOLEAN_To_STRING(Lic_Stolovi)
            Dim out_Lic_Skladiste As String = mod_convert_data.mod_convert_data_BOOLEAN_To_STRING(Lic_Skladiste)
            Dim out_Lic_Narudzbe As String = mod_convert_data.mod_convert_data_BOOLEAN_To_STRING(Lic_Narudzbe)
            Dim out_AddInfo_Active As String = mod_convert_data.mod_convert_data_BOOLEAN_To_STRING(AddInfo_Active)

            ' The child element names are spelled exactly like the column names. DataSet.ReadXml
            ' in the browse handler infers its columns from these element names, so renaming a tag
            ' here changes which column the value lands in on the next load. Lines end in vbCrLf
            ' and the nesting is shown with two and four spaces of indent.
            Out_String &= "  <RemoteDBUser>"
            Out_String &= vbCrLf
            Out_String &= "    <ObjectType>" & ObjectType & "</ObjectType>"
            Out_String &= vbCrLf
            Out_String &= "    <ObjectName>" & ObjectName & "</ObjectName>"
            Out_String &= vbCrLf
            Out_String &= "    <ObjectAddressName>" & ObjectAddressName & "</ObjectAddressName>"
            Out_String &= vbCrLf
            Out_String &= "    <ObjectAddressBroj>" & ObjectAddressBroj & "</ObjectAddressBroj>"
            Out_String &= vbCrLf
            Out_String &= "    <ObjectPlacePostBroj>" & ObjectPlacePostBroj & "</ObjectPlacePostBroj>"
            Out_String &= vbCrLf
            Out_String &= "    <ObjectPlaceName>" & ObjectPlaceName & "</ObjectPlaceName>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyName>" & CompanyName & "</CompanyName>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyAddressName>" & CompanyAddressName & "</CompanyAddressName>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyAddressBroj>" & CompanyAddressBroj & "</CompanyAddressBroj>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyPlacePostBroj>" & CompanyPlacePostBroj & "</CompanyPlacePostBroj>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyPlaceName>" & CompanyPlaceName & "</CompanyPlaceName>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyOIB>" & CompanyOIB & "</CompanyOIB>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyVlasnik>" & CompanyVlasnik & "</CompanyVlasnik>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyIBAN>" & CompanyIBAN & "</CompanyIBAN>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyTel>" & CompanyTel & "</CompanyTel>"
            Out_String &= vbCrLf
            Out_String &= "    <CompanyFax>" & CompanyFax & "</CompanyFax>"
            Out_String &= vbCrLf
            Out_String &= "    <Lic_Stolovi>" & out_Lic_Stolovi & "</Lic_Stolovi>"
            Out_String &= vbCrLf
            Out_String &= "    <Lic_Skladiste>" & out_Lic_Skladiste & "</Lic_Skladiste>"
            Out_String &= vbCrLf
            Out_String &= "    <Lic_Narudzbe>" & out_Lic_Narudzbe & "</Lic_Narudzbe>"
            Out_String &= vbCrLf
            Out_String &= "    <DB_Host>" & DB_Host & "</DB_Host>"
            Out_String &= vbCrLf
            Out_String &= "    <DB_Prefix>" & DB_Prefix & "</DB_Prefix>"
            Out_String &= vbCrLf
            Out_String &= "    <DB_User>" & DB_User & "</DB_User>"
            Out_String &= vbCrLf
            Out_String &= "    <DB_Pass>" & DB_Pass & "</DB_Pass>"
            Out_String &= vbCrLf
            Out_String &= "    <AddInfo_U_sustavu_PDV>" & out_AddInfo_U_sustavu_PDV & "</AddInfo_U_sustavu_PDV>"
            Out_String &= vbCrLf
            Out_String &= "    <AddInfo_Napomena>" & AddInfo_Napomena & "</AddInfo_Napomena>"
            Out_String &= vbCrLf
            Out_String &= "    <AddInfo_SifraObjekta>" & AddInfo_SifraObjekta & "</AddInfo_SifraObjekta>"
            Out_String &= vbCrLf
            Out_String &= "    <AddInfo_Posl_Prostor>" & AddInfo_Posl_Prostor & "</AddInfo_Posl_Prostor>"
            Out_String &= vbCrLf
            Out_String &= "    <AddInfo_Active>" & out_AddInfo_Active & "</AddInfo_Active>"
            Out_String &= vbCrLf
            Out_String &= "  </RemoteDBUser>"
            Out_String &= vbCrLf
        Next I

        ' Closes the root element opened before the loop. Every row element is nested inside it,
        ' which gives ReadXml one repeated element to turn into a table on load.
        Out_String &= "</BPOS_DBases>"
        Out_String &= vbCrLf

        Return Out_String
    End Function

    '=========================== COMMANDS
    Private Sub btn_ITEM_NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ITEM_NEW.Click
        ' Opens frm_Akcije_XML_KORISNICI_ITEM with an empty cls_temp_xml_korisnik and False as the
        ' second argument. When the dialog returns OK, the handler appends one row built from
        ' frm.NewObj through the view. Text fields go through mod_convert_data_APP_To_DB_Get_TEXT,
        ' while the flag fields are assigned as they come.
        Try
            ' After Reset_ALL an empty table is still bound, so this check only stops the command
            ' when no view exists at all. Entries can be added before any file has been opened.
            If Current_DataView Is Nothing Then
                MessageBox.Show("Akcija nije moguća. Nije učitana XML lista!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim Empty_IT As New cls_temp_xml_korisnik
            Dim frm As New frm_Akcije_XML_KORISNICI_ITEM
            frm.SetData(Empty_IT, False)
            frm.ShowDialog()
            ' Refresh and DoEvents let the list repaint once the modal dialog has closed, before
            ' its result is used.
            Me.Refresh()
            Application.DoEvents()
            ' Cancel or any other result leaves the table and the dirty flag unchanged.
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim New_IT As cls_temp_xml_korisnik = frm.NewObj
                Dim max_NR As Object = Current_DataView.Table.Compute("MAX(NR)", "")
                ' AddNew creates a pending row that belongs to the view. The values are filled
                ' into that row, and EndEdit then commits it into Current_DataTable.
                Dim new_drview As DataRowView = Current_DataView.AddNew
                ' The new entry's NR is the highest existing NR plus one. With rows numbered 1 to 3,
                ' it gets NR 4 and sorts to the end of the view. max_NR is read before AddNew
                ' adds its row.
                new_drview.Item("NR") = If(IsDBNull(max_NR), 0, CInt(max_NR)) + 1
                new_drview.Item("ObjectType") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_type)
                new_drview.Item("ObjectName") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_naziv)
                new_drview.Item("ObjectAddressName") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_adresa_naziv)
                new_drview.Item("ObjectAddressBroj") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_adresa_broj)
                new_drview.Item("ObjectPlacePostBroj") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_mjesto_postanski_broj)
                new_drview.Item("ObjectPlaceName") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_mjesto_naziv)
                new_drview.Item("CompanyName") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_naziv)
                new_drview.Item("CompanyAddressName") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_adresa_naziv)
                new_drview.Item("CompanyAddressBroj") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_adresa_broj)
                new_drview.Item("CompanyPlacePostBroj") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_mjesto_postanski_broj)
                new_drview.Item("CompanyPlaceName") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_mjesto_naziv)
                new_drview.Item("CompanyOIB") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_OIB)
                new_drview.Item("CompanyVlasnik") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_vlasnik)
                new_drview.Item("CompanyIBAN") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_IBAN)
                new_drview.Item("CompanyTel") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_tel)
                new_drview.Item("CompanyFax") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_fax)
                new_drview.Item("Lic_Stolovi") = New_IT.chk_LIC_stolovi
                new_drview.Item("Lic_Skladiste") = New_IT.chk_LIC_skladiste
                new_drview.Item("Lic_Narudzbe") = New_IT.chk_LIC_narudzbe
                new_drview.Item("DB_Host") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_DB_host)
                new_drview.Item("DB_Prefix") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_DB_prefix)
                new_drview.Item("DB_User") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_DB_user)
                new_drview.Item("DB_Pass") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_DB_pswd)
                new_drview.Item("AddInfo_U_sustavu_PDV") = New_IT.v_ADD_u_pdv_u
                new_drview.Item("AddInfo_Napomena") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_ADD_napomena)
                new_drview.Item("AddInfo_SifraObjekta") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_ADD_sifra_objekta)
                new_drview.Item("AddInfo_Posl_Prostor") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_ADD_posl_prostor)
                new_drview.Item("AddInfo_Active") = New_IT.v_ADD_Active
                new_drview.EndEdit()

                ' The dirty flag is set only after EndEdit, so a failure while filling the row
                ' shows ex.ToString and leaves the flag as it was.
                Me.Is_Form_Dirty = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every named cell of the selected grid row into a cls_temp_xml_korisnik, shows it in
    ''' frm_Akcije_XML_KORISNICI_ITEM with False as the second argument, and on OK writes each
    ''' returned value back into the same row's cells. NR is neither read nor written, so the entry
    ''' keeps its place in the list.
    ''' </summary>
    Private Sub btn_ITEM_EDIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ITEM_EDIT.Click

        Try
            If Current_DataView Is Nothing Then
                MessageBox.Show("Akcija nije moguća. Nije učitana XML lista!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Reading SelectedRows(0) throws when no row is selected. The inner Catch turns that
            ' into a prompt to pick a row and leaves the handler before anything else runs.
            Try
                Dim objRowIndex As Integer = Me.DataGridView_MAIN.SelectedRows(0).Index
            Catch ex As Exception
                MessageBox.Show("Akcija nije moguća. Označite željeni objekt i pokušajte ponovno!", "Greška", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try


            ' The cells are read by column name, so the display order set by SetGridViewAppereance
            ' does not matter, but every name must exist in the bound table. A file whose columns
            ' lack one of these names ends in the outer Catch.
            Dim Current_IT As New cls_temp_xml_korisnik
            Current_IT.v_OBJEKT_type = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectType").Value)
            Current_IT.v_OBJEKT_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectName").Value)
            Current_IT.v_OBJEKT_adresa_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectAddressName").Value)
            Current_IT.v_OBJEKT_adresa_broj = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectAddressBroj").Value)
            Current_IT.v_OBJEKT_mjesto_postanski_broj = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectPlacePostBroj").Value)
            Current_IT.v_OBJEKT_mjesto_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectPlaceName").Value)
            Current_IT.v_TVRTKA_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyName").Value)
            Current_IT.v_TVRTKA_adresa_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyAddressName").Value)
            Current_IT.v_TVRTKA_adresa_broj = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyAddressBroj").Value)
            Current_IT.v_TVRTKA_mjesto_postanski_broj = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyPlacePostBroj").Value)
            Current_IT.v_TVRTKA_mjesto_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyPlaceName").Value)
            Current_IT.v_TVRTKA_OIB = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyOIB").Value)
            Current_IT.v_TVRTKA_vlasnik = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyVlasnik").Value)
            Current_IT.v_TVRTKA_IBAN = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyIBAN").Value)
            Current_IT.v_TVRTKA_tel = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyTel").Value)
            Current_IT.v_TVRTKA_fax = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyFax").Value)
            Current_IT.chk_LIC_stolovi = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("Lic_Stolovi").Value)
            Current_IT.chk_LIC_skladiste = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("Lic_Skladiste").Value)
            Current_IT.chk_LIC_narudzbe = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("Lic_Narudzbe").Value)
            Current_IT.v_DB_host = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_Host").Value)
            Current_IT.v_DB_prefix = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_Prefix").Value)
            Current_IT.v_DB_user = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_User").Value)
            Current_IT.v_DB_pswd = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_Pass").Value)
            Current_IT.v_ADD_u_pdv_u = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_U_sustavu_PDV").Value)
            Current_IT.v_ADD_napomena = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_Napomena").Value)
            Current_IT.v_ADD_sifra_objekta = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_SifraObjekta").Value)
            Current_IT.v_ADD_posl_prostor = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_Posl_Prostor").Value)
            Current_IT.v_ADD_Active = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_Active").Value)

            Dim frm As New frm_Akcije_XML_KORISNICI_ITEM
            frm.SetData(Current_IT, False)
            ' ShowDialog blocks until the item dialog closes. Its DialogResult is read only
            ' afterwards, so all edits arrive together through frm.NewObj.
            frm.ShowDialog()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim New_IT As cls_temp_xml_korisnik = frm.NewObj
                ' The grid is bound to Current_DataView, so writing a cell's Value writes through
                ' to the DataRow behind the selected row. Text goes back through
                ' mod_convert_data_APP_To_DB_Get_TEXT and the flags are stored as returned.
                Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectType").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_type)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectName").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_naziv)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectAddressName").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_adresa_naziv)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectAddressBroj").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_adresa_broj)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectPlacePostBroj").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_mjesto_postanski_broj)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectPlaceName").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_OBJEKT_mjesto_naziv)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyName").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_naziv)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyAddressName").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_adresa_naziv)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyAddressBroj").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_adresa_broj)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyPlacePostBroj").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_mjesto_postanski_broj)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyPlaceName").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_mjesto_naziv)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyOIB").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_OIB)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyVlasnik").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_vlasnik)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyIBAN").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_IBAN)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyTel").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_tel)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyFax").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_TVRTKA_fax)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("Lic_Stolovi").Value = New_IT.chk_LIC_stolovi
                Me.DataGridView_MAIN.SelectedRows(0).Cells("Lic_Skladiste").Value = New_IT.chk_LIC_skladiste
                Me.DataGridView_MAIN.SelectedRows(0).Cells("Lic_Narudzbe").Value = New_IT.chk_LIC_narudzbe
                Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_Host").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_DB_host)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_Prefix").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_DB_prefix)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_User").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_DB_user)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_Pass").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_DB_pswd)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_U_sustavu_PDV").Value = New_IT.v_ADD_u_pdv_u
                Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_Napomena").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_ADD_napomena)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_Posl_Prostor").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_ADD_posl_prostor)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_SifraObjekta").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(New_IT.v_ADD_sifra_objekta)
                Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_Active").Value = New_IT.v_ADD_Active
                Me.Is_Form_Dirty = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' After a Yes confirmation, deletes the selected entry through its bound DataRowView and then
    ''' selects the row that was directly above it. Cancelling the prompt changes nothing, including
    ''' the dirty flag.
    ''' </summary>
    Private Sub btn_ITEM_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ITEM_DELETE.Click

        Try
            If Current_DataView Is Nothing Then
                MessageBox.Show("Akcija nije moguća. Nije učitana XML lista!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Try
                Dim objRowIndex As Integer = Me.DataGridView_MAIN.SelectedRows(0).Index
            Catch ex As Exception
                MessageBox.Show("Akcija nije moguća. Označite željeni objekt i pokušajte ponovno!", "Greška", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            If MessageBox.Show("Brisanje odabranog objekta iz liste?", "Info", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The index is captured before Delete, because the deleted row leaves the grid and
                ' SelectedRows no longer refers to it afterwards.
                Dim current_index As Integer = Me.DataGridView_MAIN.SelectedRows(0).Index
                ' Deleting the row's bound DataRowView removes it from the view and table. Remaining
                ' NR values are not renumbered, and the gaps still sort correctly.
                CType(Me.DataGridView_MAIN.SelectedRows(0).DataBoundItem, DataRowView).Delete()
                ' Deleting at index 0 leaves the selection to the grid, since the first branch is
                ' empty. Deleting at index k above 0 selects index k - 1, the row above, whose
                ' index does not change. For example, deleting index 3 of 5 rows selects index 2.
                If current_index = 0 Then
                ElseIf current_index > 0 Then
                    Me.DataGridView_MAIN.Rows(current_index - 1).Selected = True
                End If
                Me.Is_Form_Dirty = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the selected row into a cls_temp_xml_korisnik the same way the edit handler does, but
    ''' passes True as the second argument and ignores the dialog's result. Nothing is written back
    ''' and the dirty flag is left as it was.
    ''' </summary>
    Private Sub btn_ITEM_DETALJI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ITEM_DETALJI.Click
        Try
            If Current_DataView Is Nothing Then
                MessageBox.Show("Akcija nije moguća. Nije učitana XML lista!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Try
                Dim objRowIndex As Integer = Me.DataGridView_MAIN.SelectedRows(0).Index
            Catch ex As Exception
                MessageBox.Show("Akcija nije moguća. Označite željeni objekt i pokušajte ponovno!", "Greška", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Dim Current_IT As New cls_temp_xml_korisnik
            Current_IT.v_OBJEKT_type = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectType").Value)
            Current_IT.v_OBJEKT_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectName").Value)
            Current_IT.v_OBJEKT_adresa_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectAddressName").Value)
            Current_IT.v_OBJEKT_adresa_broj = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectAddressBroj").Value)
            Current_IT.v_OBJEKT_mjesto_postanski_broj = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectPlacePostBroj").Value)
            Current_IT.v_OBJEKT_mjesto_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("ObjectPlaceName").Value)
            Current_IT.v_TVRTKA_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyName").Value)
            Current_IT.v_TVRTKA_adresa_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyAddressName").Value)
            Current_IT.v_TVRTKA_adresa_broj = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyAddressBroj").Value)
            Current_IT.v_TVRTKA_mjesto_postanski_broj = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyPlacePostBroj").Value)
            Current_IT.v_TVRTKA_mjesto_naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyPlaceName").Value)
            Current_IT.v_TVRTKA_OIB = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyOIB").Value)
            Current_IT.v_TVRTKA_vlasnik = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyVlasnik").Value)
            Current_IT.v_TVRTKA_IBAN = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyIBAN").Value)
            Current_IT.v_TVRTKA_tel = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyTel").Value)
            Current_IT.v_TVRTKA_fax = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("CompanyFax").Value)
            Current_IT.chk_LIC_stolovi = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("Lic_Stolovi").Value)
            Current_IT.chk_LIC_skladiste = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("Lic_Skladiste").Value)
            Current_IT.chk_LIC_narudzbe = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("Lic_Narudzbe").Value)
            Current_IT.v_DB_host = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_Host").Value)
            Current_IT.v_DB_prefix = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_Prefix").Value)
            Current_IT.v_DB_user = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_User").Value)
            Current_IT.v_DB_pswd = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("DB_Pass").Value)
            Current_IT.v_ADD_u_pdv_u = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_U_sustavu_PDV").Value)
            Current_IT.v_ADD_napomena = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_Napomena").Value)
            Current_IT.v_ADD_sifra_objekta = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_SifraObjekta").Value)
            Current_IT.v_ADD_posl_prostor = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_Posl_Prostor").Value)
            Current_IT.v_ADD_Active = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.DataGridView_MAIN.SelectedRows(0).Cells("AddInfo_Active").Value)

            Dim frm As New frm_Akcije_XML_KORISNICI_ITEM
            frm.SetData(Current_IT, True)
            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the selected entry one place down by swapping its NR with the next row's NR and then
    ''' sorting again. The table's row order itself is never changed.
    ''' </summary>
    Private Sub btn_ITEM_DOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ITEM_DOWN.Click

        Try
            If Current_DataView Is Nothing Then
                MessageBox.Show("Akcija nije moguća. Nije učitana XML lista!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim srcIndex As Integer
            Try
                srcIndex = Me.DataGridView_MAIN.SelectedRows(0).Index
            Catch ex As Exception
                MessageBox.Show("Akcija nije moguća. Označite željeni objekt i pokušajte ponovno!", "Greška", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' The last row cannot move down. With 5 rows, Count - 2 is 3, so index 4 exits here
            ' and index 3 may still swap with index 4. An empty grid has already left through the
            ' selection check.
            If srcIndex > Me.DataGridView_MAIN.Rows.Count - 2 Then Exit Sub

            Dim src_ROW As DataGridViewRow = Me.DataGridView_MAIN.Rows(srcIndex)
            Dim dest_ROW As DataGridViewRow = Me.DataGridView_MAIN.Rows(srcIndex + 1)
            Dim srcNR As Integer = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(src_ROW.Cells("NR").Value)
            Dim destNR As Integer = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(dest_ROW.Cells("NR").Value)

            ' Swapping the values keeps the set of NR numbers the same, including gaps left by
            ' deletions. For example, a selected row with NR 4 at index 2 and the row below with
            ' NR 7 swap to 7 and 4, and the sort then moves the selected entry to index 3.
            src_ROW.Cells("NR").Value = destNR
            dest_ROW.Cells("NR").Value = srcNR

            ' For a bound grid, sorting on the NR column applies an ascending NR sort to the bound
            ' view, so the two swapped rows take their new places before the search below runs.
            Me.DataGridView_MAIN.Sort(Me.DataGridView_MAIN.Columns("NR"), System.ComponentModel.ListSortDirection.Ascending)
            Me.DataGridView_MAIN.Update()
            Me.DataGridView_MAIN.Refresh()

            ' After the swap the moved entry holds destNR, so the first row with that NR is the
            ' one to select again. The dirty flag is set only when that row is found.
            For Each ROW As DataGridViewRow In Me.DataGridView_MAIN.Rows
                Dim tmp_NR As Integer = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(ROW.Cells("NR").Value)
                If tmp_NR = destNR Then
                    ROW.Selected = True
                    Me.Is_Form_Dirty = True
                    Exit For
                End If
            Next ROW

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the down button. It swaps NR with the row above and then sorts again, so the
    ''' selected entry moves one place up.
    ''' </summary>
    Private Sub btn_ITEM_UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ITEM_UP.Click

        Try
            If Current_DataView Is Nothing Then
                MessageBox.Show("Akcija nije moguća. Nije učitana XML lista!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim srcIndex As Integer
            Try
                srcIndex = Me.DataGridView_MAIN.SelectedRows(0).Index
            Catch ex As Exception
                MessageBox.Show("Akcija nije moguća. Označite željeni objekt i pokušajte ponovno!", "Greška", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' The first row cannot move up. For every other index, srcIndex - 1 is a valid row,
            ' because the selection check has already proved that at least one row exists.
            If srcIndex = 0 Then Exit Sub

            Dim src_ROW As DataGridViewRow = Me.DataGridView_MAIN.Rows(srcIndex)
            Dim dest_ROW As DataGridViewRow = Me.DataGridView_MAIN.Rows(srcIndex - 1)
            Dim srcNR As Integer = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(src_ROW.Cells("NR").Value)
            Dim destNR As Integer = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(dest_ROW.Cells("NR").Value)

            src_ROW.Cells("NR").Value = destNR
            dest_ROW.Cells("NR").Value = srcNR

            Me.DataGridView_MAIN.Sort(Me.DataGridView_MAIN.Columns("NR"), System.ComponentModel.ListSortDirection.Ascending)
            Me.DataGridView_MAIN.Update()
            Me.DataGridView_MAIN.Refresh()

            For Each ROW As DataGridViewRow In Me.DataGridView_MAIN.Rows
                Dim tmp_NR As Integer = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(ROW.Cells("NR").Value)
                If tmp_NR = destNR Then
                    ROW.Selected = True
                    Me.Is_Form_Dirty = True
                    Exit For
                End If
            Next ROW

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Picks a file, checks for unsaved changes, reads the whole file as text and parses it with
    ''' XmlDocument. The parsed XML then goes to DataSet.ReadXml, and its first table is brought to
    ''' the current column layout before SetData binds it. Any exception along the way lands in the
    ''' Catch, which resets the form to an empty list before showing the message.
    ''' </summary>
    Private Sub btn_Main_BROWSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Main_BROWSE.Click

        Try
            Dim openFileDialog1 As New OpenFileDialog

            ' Set the file name filter.
            openFileDialog1.Filter = "BLUE POS REMOTE USERS XML File(*.xml)|*.xml"

            ' Set the initial directory.
            openFileDialog1.InitialDirectory = Browse_InitDir
            ' Set the initial Filter Index
            openFileDialog1.FilterIndex = 1

            ' Restore the current directory after the dialog closes.
            openFileDialog1.RestoreDirectory = True

            ' Display the dialog.
            If openFileDialog1.ShowDialog() = DialogResult.OK Then

                ' The unsaved-changes check runs only after a file has been picked. Exit Try
                ' leaves the current list, file label and dirty flag as they were when the user
                ' declines.
                If Me.Is_Form_Dirty = True Then
                    If MessageBox.Show("Postoji otvoreni dokument koji nije spremljen. Da li želite nastaviti odabranu akciju?", "Info", _
                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        Exit Try
                    End If
                End If

                ' Repaints the form once the dialogs have closed, before the file is read.
                Me.Refresh()
                Application.DoEvents()

                ' Only the folder of the chosen file is kept, so the next open or save dialog
                ' starts there.
                Browse_InitDir = mod_filesystem.GetFileDirectoryFromFullPath(openFileDialog1.FileName)

                Dim doc As New System.Xml.XmlDocument()
                ' With XmlResolver set to Nothing, neither this document nor the reader below
                ' resolves external resources such as a referenced DTD.
                doc.XmlResolver = Nothing
                Dim data_set As New DataSet
                Dim str As String = ""
                Dim aLine As String
                Dim aFileInfo As New System.IO.FileInfo(openFileDialog1.FileName)
                ' OpenText returns a UTF-8 StreamReader, which still detects a byte order mark, so
                ' files written by the save handlers with Encoding.Unicode are read correctly. A
                ' CRLF is added after every line, including the last one.
                Using sr As IO.StreamReader = aFileInfo.OpenText
                    While sr.EndOfStream = False
                        aLine = sr.ReadLine
                        str += aLine & vbCrLf
                    End While
                End Using

                ' LoadXml parses the whole text first. A malformed file therefore throws here,
                ' before the DataSet is touched, and goes straight to the Catch.
                doc.LoadXml(str)
                Dim rdr As New IO.StringReader(doc.InnerXml)
                Dim xml_reader As New System.Xml.XmlTextReader(rdr)
                xml_reader.XmlResolver = Nothing
                ' ReadXml infers a table from the repeated row element and a column from each
                ' child element name. Inferred columns are String typed, so the flag columns of a
                ' loaded file hold text rather than Boolean values.
                data_set.ReadXml(xml_reader)

                ' Only the first inferred table is used. If the document yields no table,
                ' Tables(0) throws and the Catch resets the form.
                Dim DTable As DataTable = data_set.Tables(0)
                '------------------------------------------------- SPECIFIC STUFF

                If DTable.Columns.Contains("NR") = False Then
                    DTable.Columns.Add("NR", Type.GetType("System.Int32"))
                    Dim X As Integer = 1
                    For Each drow As DataRow In DTable.Rows
                        drow.Item("NR") = X
                        X += 1
                    Next
                End If

                ' Columns that an older file lacks are added empty, so each existing row holds
                ' DBNull in them. The names the grid setup and the item handlers look up then
                ' exist in every loaded table.
                If DTable.Columns.Contains("AddInfo_Posl_Prostor") = False Then
                    DTable.Columns.Add("AddInfo_Posl_Prostor", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("AddInfo_Napomena") = False Then
                    DTable.Columns.Add("AddInfo_Napomena", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("AddInfo_SifraObjekta") = False Then
                    DTable.Columns.Add("AddInfo_SifraObjekta", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("AddInfo_U_sustavu_PDV") = False Then
                    DTable.Columns.Add("AddInfo_U_sustavu_PDV", Type.GetType("System.Boolean"))
                End If

                If DTable.Columns.Contains("ObjectAddressName") = False Then
                    DTable.Columns.Add("ObjectAddressName", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("ObjectAddressBroj") = False Then
                    DTable.Columns.Add("ObjectAddressBroj", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("ObjectPlacePostBroj") = False Then
                    DTable.Columns.Add("ObjectPlacePostBroj", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("ObjectPlaceName") = False Then
                    DTable.Columns.Add("ObjectPlaceName", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("CompanyAddressName") = False Then
                    DTable.Columns.Add("CompanyAddressName", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("CompanyAddressBroj") = False Then
                    DTable.Columns.Add("CompanyAddressBroj", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("CompanyPlacePostBroj") = False Then
                    DTable.Columns.Add("CompanyPlacePostBroj", Type.GetType("System.String"))
                End If

                If DTable.Columns.Contains("CompanyPlaceName") = False Then
                    DTable.Columns.Add("CompanyPlaceName", Type.GetType("System.String"))
                End If

                ' When an older file has no AddInfo_Active column, every existing row gets True.
                ' Because the column is added as String, the value is stored as the text True.
                If DTable.Columns.Contains("AddInfo_Active") = False Then
                    DTable.Columns.Add("AddInfo_Active", Type.GetType("System.String"))
                    For Each drow As DataRow In DTable.Rows
                        drow.Item("AddInfo_Active") = True
                    Next
                End If

                ' remove old columns
                If DTable.Columns.Contains("AddInfo_Show_R") Then
                    DTable.Columns.Remove("AddInfo_Show_R")
                End If

                If DTable.Columns.Contains("ObjectSifra") Then
                    DTable.Columns.Remove("ObjectSifra")
                End If

                If DTable.Columns.Contains("ObjectAddress") Then
                    DTable.Columns.Remove("ObjectAddress")
                End If

                If DTable.Columns.Contains("ObjectPlace") Then
                    DTable.Columns.Remove("ObjectPlace")
                End If

                If DTable.Columns.Contains("CompanyAddress") Then
                    DTable.Columns.Remove("CompanyAddress")
                End If

                If DTable.Columns.Contains("CompanyPlace") Then
                    DTable.Columns.Remove("CompanyPlace")
                End If

                '------------------------------------------------- COMMON STUFF
                Me.SetData(DTable)
                ' The label text doubles as the path of the current file. The save button writes
                ' to it, and the Save As dialog uses it as the suggested name.
                Me.lbl_datoteka.Text = openFileDialog1.FileName
                Me.Is_Form_Dirty = False
            End If

        Catch ex As Exception
            ' Reset_ALL runs first, so any failure in reading, parsing or adapting the file leaves
            ' an empty list, a blank file label and a clean dirty flag, even when another list was
            ' open before.
            Me.Reset_ALL()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' After a Yes to the unsaved-changes prompt, or when nothing is unsaved, Reset_ALL empties the
    ''' list and clears the file label. The next save then asks for a file name.
    ''' </summary>
    Private Sub btn_Main_CLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Main_CLOSE.Click

        Try
            If Me.Is_Form_Dirty = True Then
                If MessageBox.Show("Postoji otvoreni dokument koji nije spremljen. Da li želite nastaviti odabranu akciju?", "Info", _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If
            Me.Reset_ALL()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for a target file, builds the XML text from Current_DataView and writes it with a
    ''' StreamWriter. On success the chosen path becomes the current file and the dirty flag is
    ''' cleared. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub btn_Main_SAVE_AS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Main_SAVE_AS.Click

        Try
            If Current_DataView Is Nothing Then
                MessageBox.Show("Akcija nije moguća. Nije učitana XML lista!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim saveFileDialog1 As New SaveFileDialog

            saveFileDialog1.Filter = "BLUE POS REMOTE USERS XML File(*.xml)|*.xml"
            saveFileDialog1.InitialDirectory = Browse_InitDir
            ' The dialog suggests the current path, trimmed, when a file is loaded or was saved
            ' before. Otherwise it suggests the default file name.
            If Me.lbl_datoteka.Text <> "" Then
                saveFileDialog1.FileName = Me.lbl_datoteka.Text.Trim
            Else
                saveFileDialog1.FileName = "BPOS_RemoteUsers.xml"
            End If

            saveFileDialog1.FilterIndex = 1
            saveFileDialog1.RestoreDirectory = True

            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim XML_String As String = Me.Get_XML_String_From_DataView(Current_DataView)

                ' False as the second argument overwrites an existing file instead of appending to
                ' it. Encoding.Unicode writes UTF-16 text. If the write throws, the file label and
                ' the dirty flag are not updated.
                Dim sw As New System.IO.StreamWriter(saveFileDialog1.FileName, False, System.Text.Encoding.Unicode)
                sw.Write(XML_String)
                sw.Flush()
                sw.Close()
                sw.Dispose()

                ' From here on the save button writes straight to this path without asking.
                Me.lbl_datoteka.Text = saveFileDialog1.FileName
                Me.Is_Form_Dirty = False
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Saves to the path in lbl_datoteka without a dialog. An empty label means no file yet, so the
    ''' call goes to the Save As handler, which does not use its sender or event arguments, so
    ''' Nothing is passed for both.
    ''' </summary>
    Private Sub btn_Main_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Main_SAVE.Click

        Try
            If Current_DataView Is Nothing Then
                MessageBox.Show("Akcija nije moguća. Nije učitana XML lista!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Me.lbl_datoteka.Text = "" Then
                btn_Main_SAVE_AS_Click(Nothing, Nothing)
                Exit Sub
            End If

            Dim XML_String As String = Me.Get_XML_String_From_DataView(Current_DataView)

            Dim sw As New System.IO.StreamWriter(Me.lbl_datoteka.Text, False, System.Text.Encoding.Unicode)
            sw.Write(XML_String)
            sw.Flush()
            sw.Close()
            sw.Dispose()

            ' The flag is cleared only after the writer has closed without an exception.
            Me.Is_Form_Dirty = False


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the modal form. The FormClosing handler can still cancel that
    ''' close when there are unsaved changes.
    ''' </summary>
    Private Sub btn_EXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EXIT.Click

        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
