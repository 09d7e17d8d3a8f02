''' <summary>
''' A form for assigning tables to terraces. It shows a terrace strip and a table area, both panels
''' built by a cls_osn_TERASA_gui_List from the data passed to SetData. From there the user can add
''' free tables to the selected terrace, remove some or all of that terrace's tables, or pick a
''' terrace from a list, using either buttons or function keys. SetData has to run after
''' construction and before the form is used, because every action and the save on closing go
''' through CurObject_GUI, which only SetData creates. Each method catches its own exceptions and
''' writes them to the error log with a numeric code instead of rethrowing.
''' </summary>
Public Class frm_Osnovno_TERASE_STOLOVI

    'default object sa svim podacima
    Private CurObject As cls_osn_TERASE_STOLOVI_List
    ''' <summary>
    ''' Created in SetData from CurObject; it supplies the two panels and every insert, delete,
    ''' select and save operation, and stays Nothing until SetData runs.
    ''' </summary>
    Private CurObject_GUI As cls_osn_TERASA_gui_List

    ''' <summary>
    ''' Display_GUI and SetAllStaticStrings style and label controls that InitializeComponent
    ''' creates, so they must follow it.
    ''' </summary>
    Public Sub New(ByVal SettigsObj As cls_settings_rad_osnovno)
        Try

            ' ova metoda poziva Designer i potrebna je za prikaz forme.
            InitializeComponent()


            'podešava sve dimenzije forme i osnovne komponente
            Call Display_GUI()


            'defaultni nazivi svih komponenti
            Call SetAllStaticStrings()


            ' With the toolbar option on, the form keeps a fixed single border; otherwise it is
            ' borderless.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("5512000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Osnovno_TERASE_STOLOVI_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try


            ' Saving here means all changes are written once however the form closes, including
            ' Cancel and Escape, so cancelling does not discard them.
            CurObject_GUI.Rest_Functions_Save_ALL_INTO_DATABASE()



        Catch ex As Exception
            mod_log_ErrorFileWrite("5512342" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Osnovno_Terase_Stolovi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' F5 adds, F8 removes and F11 removes all tables; F4 opens the terrace chooser and
            ' Escape cancels. F6 and F7 are matched but do nothing. The click handlers get Nothing
            ' for sender and args, which they never read.
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F5 : Call UltraButton_DODAJ_STOL_Click(Nothing, Nothing)
                Case Windows.Forms.Keys.F8 : Call UltraButton_BRISI_STOL_Click(Nothing, Nothing)
                Case Windows.Forms.Keys.F11 : Call UltraButton_BRISI_SVE_STOLOVE_Click(Nothing, Nothing)

                Case Windows.Forms.Keys.F4 : StartOption_ODABIR_TERASE()

                Case Windows.Forms.Keys.Escape : Call UltraButton_Cancel_Click(Nothing, Nothing)

                Case Windows.Forms.Keys.F6


                Case Windows.Forms.Keys.F7


            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("5512002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub Panel_Stolovi_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panel_MAIN.Resize

        Try


            ' The table panel fills the main panel above a terrace strip of fixed height. For
            ' example, with a main panel 600 high and a strip 80 high, the tables get 520 at y=0
            ' and the strip sits at y=520.
            panel_SUB_STOLOVI.Width = panel_MAIN.Width
            panel_SUB_STOLOVI.Height = panel_MAIN.Height - panel_SUB_TERASE.Height
            panel_SUB_STOLOVI.Location = New System.Drawing.Point(0, 0)

            panel_SUB_TERASE.Width = panel_MAIN.Width
            panel_SUB_TERASE.Location = New System.Drawing.Point(0, panel_SUB_STOLOVI.Height)

        Catch ex As Exception
            mod_log_ErrorFileWrite("5512307" & vbNewLine & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Texts come from shared string variables, so the form title and the headline label always
    ''' match.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            Me.Text = str_TerStolovi_LblMain
            lbl_main.Text = str_TerStolovi_LblMain
            lbl_Description.Text = str_TerStolovi_LblDescription
            lab_F_options_1.Text = str_TerStolovi_Foptions_1
            lab_F_options_2.Text = str_TerStolovi_Foptions_2

            UltraButton_DODAJ_STOL.Text = str_Btn_UNOS_STOLA
            UltraButton_BRISI_STOL.Text = str_Btn_BRISANJE_STOLA
            UltraButton_BRISI_SVE_STOLOVE.Text = str_Btn_BRISANJE_SVIH_STOLOVA


        Catch ex As Exception
            mod_log_ErrorFileWrite("5512003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    'metoda koja inicijalizira sva defaultna polja
    Public Sub SetData(ByVal InObj As cls_osn_TERASE_STOLOVI_List)

        Try
            ' SetData can be called again; the new GUI list replaces the previous one.
            Me.CurObject = InObj
            Me.CurObject_GUI = New cls_osn_TERASA_gui_List(False, True, CurObject)


            ' Clearing first keeps a repeated SetData from stacking old panels under the new ones.
            Me.panel_SUB_STOLOVI.Controls.Clear()
            Me.panel_SUB_TERASE.Controls.Clear()

            Me.panel_SUB_STOLOVI.Controls.Add(CurObject_GUI.v_Panel_STOLOVI)
            Me.panel_SUB_TERASE.Controls.Add(CurObject_GUI.v_Panel_TERASE)

            ' Strip height is the configured button height times the multiplier reported by the
            ' GUI list, e.g. 60 × 2 = 120.
            Me.panel_SUB_TERASE.Height = varConfig_Terasa_Button_HEIGTH * CurObject_GUI.v_Panel_TERASE_Heigth

            ' A first terrace is selected so the table area is not empty. The resize call then
            ' relays out both panels for the strip height just set.
            Me.CurObject_GUI.Rest_Functions_Select_TERASA_FIRST()
            Call Panel_Stolovi_Resize(Nothing, Nothing)


        Catch ex As Exception
            mod_log_ErrorFileWrite("5512004" & vbNewLine & ex.ToString)
        End Try


    End Sub

    'samo formatiranje fonta, boje itd
    Private Sub Display_GUI()


        Try

            'Definira boju pozadine
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            'Naslov forme
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            'Podnaslov forme
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Description)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DODAJ_STOL)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI_STOL)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI_SVE_STOLOVE)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' On the PC program type, the bottom buttons are hidden and the F-key hint labels
            ' shown instead; on any other type it is the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Bottom_Buttons.Visible = False
                Me.UltraButton_DODAJ_STOL.Visible = False
                Me.UltraButton_BRISI_STOL.Visible = False
                Me.UltraButton_BRISI_SVE_STOLOVE.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else
                Me.Panel_Bottom_Buttons.Visible = True
                Me.UltraButton_DODAJ_STOL.Visible = True
                Me.UltraButton_BRISI_STOL.Visible = True
                Me.UltraButton_BRISI_SVE_STOLOVE.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False


            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("5512008" & vbNewLine & ex.ToString)
        End Try

    End Sub


    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Setting DialogResult closes the modal form, which triggers the save in the Closing
            ' handler.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("5512019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_DODAJ_STOL_Click(sender As Object, e As EventArgs) Handles UltraButton_DODAJ_STOL.Click
        Try


            'preuzimam sve slobodne stolove sa servera
            Dim Stolovi_DT As Data.DataTable = Me.CurObject_GUI.Rest_Functions_Get_STOLOVI_DTABLE_FREE()

            ' An empty IsSelected text column is added to the fetched table before it is wrapped
            ' in a list object and handed to the multiselect form.
            Stolovi_DT.Columns.Add("IsSelected", Type.GetType("System.String"))

            Dim LISTA_Stolovi As New cls_osn_STOL_List()

            LISTA_Stolovi.Lista_DTable = Stolovi_DT
            LISTA_Stolovi.Lista_DView = LISTA_Stolovi.Lista_DTable.DefaultView

            Dim frm_X As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.STOLOVI)
            frm_X.SetData(LISTA_Stolovi.Lista_DView)
            frm_X.ShowDialog()

            ' Nothing changes unless the dialog returns OK. Each row the user picked is then
            ' inserted under the currently selected terrace's id.
            If frm_X.DialogResult = Windows.Forms.DialogResult.OK Then

                'preuzimam odabranu terasu
                Dim SelectedTerasa As cls_osn_TERASA_gui_Item = Me.CurObject_GUI.Rest_Functions_Get_SELECTED_TERASA_OBJECT()

                'u lista selektiraniha stolova se nalaze id-evi stolova koje je korisnik selektirao
                Dim Selected_Stolovi_List As Data.DataTable = frm_X.sel_DTable


                ' With no terrace selected, the picked tables are silently ignored.
                If Not SelectedTerasa Is Nothing Then

                    For Each Red As Data.DataRow In Selected_Stolovi_List.Rows

                        Me.CurObject_GUI.Rest_Functions_Insert_STOL(Red, SelectedTerasa.v_Terasa_ID)
                    Next

                End If

            End If
            frm_X.Dispose()



        Catch ex As Exception
            mod_log_ErrorFileWrite("5512020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_BRISI_STOL_Click(sender As Object, e As EventArgs) Handles UltraButton_BRISI_STOL.Click
        Try


            'biramo koje stolove brišemo
            Dim Stolovi_DT As Data.DataTable = Me.CurObject_GUI.Rest_Functions_Get_STOLOVI_DTABLE_SELECTED_TERASA()

            Stolovi_DT.Columns.Add("IsSelected", Type.GetType("System.String"))

            Dim LISTA_Stolovi As New cls_osn_STOL_List()

            LISTA_Stolovi.Lista_DTable = Stolovi_DT
            LISTA_Stolovi.Lista_DView = LISTA_Stolovi.Lista_DTable.DefaultView

            Dim frm_X As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.STOLOVI)
            frm_X.SetData(LISTA_Stolovi.Lista_DView)
            frm_X.ShowDialog()


            If frm_X.DialogResult = Windows.Forms.DialogResult.OK Then

                'u lista selektiraniha stolova se nalaze id-evi stolova koje je korisnik selektirao
                Dim Selected_Stolovi_List As Data.DataTable = frm_X.sel_DTable

                Dim ID_Sto As Integer
                Dim ID_Terase As Integer

                For Each Red As Data.DataRow In Selected_Stolovi_List.Rows

                    ' Each picked row must carry st_id_pk and ts_id_fk. Tables are deleted one
                    ' call at a time, each with its own terrace id.
                    ID_Sto = mod_convert_data_DB_To_APP_Get_INTEGER(Red.Item("st_id_pk"))
                    ID_Terase = mod_convert_data_DB_To_APP_Get_INTEGER(Red.Item("ts_id_fk"))

                    Me.CurObject_GUI.Rest_Functions_Delete_STOL(ID_Sto, ID_Terase)

                Next

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("5512021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_BRISI_SVE_STOLOVE_Click(sender As Object, e As EventArgs) Handles UltraButton_BRISI_SVE_STOLOVE.Click

        Try

            'biramo koje stolove brišemo
            Dim Stolovi_DT As Data.DataTable = Me.CurObject_GUI.Rest_Functions_Get_STOLOVI_DTABLE_SELECTED_TERASA()

            ' With no tables on the terrace, the method returns before showing the confirmation
            ' box.
            If Stolovi_DT.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim frm_X As New frm_Pub_MESSAGEBOX(str_TerStolovi_MsgBox_AskToDelete, Enum_MessageBox.MSG_QUESTION)
            frm_X.ShowDialog()

            ' Any answer other than OK aborts, leaving every table in place.
            If frm_X.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            Dim ID_Sto As Integer
            Dim ID_Terase As Integer

            ' Every row of the fetched table is deleted, with no per-table choice; the ids are
            ' read exactly as in the single-delete handler.
            For Each Red As Data.DataRow In Stolovi_DT.Rows

                ID_Sto = mod_convert_data_DB_To_APP_Get_INTEGER(Red.Item("st_id_pk"))
                ID_Terase = mod_convert_data_DB_To_APP_Get_INTEGER(Red.Item("ts_id_fk"))

                Me.CurObject_GUI.Rest_Functions_Delete_STOL(ID_Sto, ID_Terase)

            Next


        Catch ex As Exception
            mod_log_ErrorFileWrite("5512022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_ODABIR_TERASE()

        Try

            ' The chooser is filled from CurObject's terrace table, so it lists whatever SetData
            ' supplied.
            Dim objform As New frm_Pub_LIST_SELECT_SMALL
            objform.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_TERASA
            objform.SetData(Me.CurObject.Terase_Dtable)

            objform.ShowDialog()

            ' Repainting and pumping messages after the dialog closes redraws the area it covered
            ' before the terrace switch runs.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If objform.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The chosen row's ts_id_pk selects the terrace in the GUI list, which switches
                ' the table area to that terrace.
                Dim ID_Terase As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(objform.sel_SortByRow.Cells("ts_id_pk").Value)
                Dim NazivTerase As String = mod_convert_data_DB_To_APP_Get_TEXT(objform.sel_SortByRow.Cells("ts_name").Value)

                Me.CurObject_GUI.Rest_Functions_Select_TERASA_BY_ID(ID_Terase)


            End If
            objform.Dispose()


        Catch ex As Exception
            mod_log_ErrorFileWrite("5512007" & vbNewLine & ex.ToString)

        End Try

    End Sub

End Class
