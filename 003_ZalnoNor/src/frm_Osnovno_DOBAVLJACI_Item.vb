''' <summary>
''' Supplier (dobavljač) details: new, edit and read-only view, opened by frm_Osnovno_DOBAVLJACI_List and the
''' supplier picker (frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT) as SetData(supplier or Nothing, mode) and
''' ShowDialog; after OK the callers read varCurrentDobavljac, the supplier as saved through
''' DBase_Insert_DOBAVLJACI / DBase_Update_DOBAVLJACI. Written from its callers, as its sibling item forms
''' (frm_Osnovno_NARUCITELJI_Item, frm_Osnovno_TVRTKE_Item) look: the tree held the callers but not the form.
''' </summary>
Public Class frm_Osnovno_DOBAVLJACI_Item

    ''' <summary>The supplier as saved; set only when the form closes with OK.</summary>
    Public varCurrentDobavljac As cls_osn_DOBAVLJAC_Item

    ''' <summary>
    ''' Defaults to VIEW_NEW until SetData runs. SetAllStaticStrings picks the captions from this
    ''' value, and StartOption_SAVE uses it to choose between insert, update or no save at all.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode = Enum_DialogMode.VIEW_NEW

    ''' <summary>
    ''' The constructor only styles the controls. Captions and field texts are set only from
    ''' SetData, so SetData has to run before ShowDialog.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            '==================================================================================================================
            Call Display_GUI()
        Catch ex As Exception
            ' A failure here is only logged with this method's code, and the form is still
            ' created.
            mod_log_ErrorFileWrite("31850000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>Shows the supplier (Nothing for a new one) in the given mode.</summary>
    Public Sub SetData(ByVal inObj As cls_osn_DOBAVLJAC_Item, ByVal inMode As Enum_DialogMode)
        Try
            enum_FormMode = inMode
            ' Without a supplier, a fresh object with ID -1 is used, which is the same marker
            ' StartOption_SAVE gives a new record. With a supplier, the given object is shown as
            ' it is.
            varCurrentDobavljac = If(inObj Is Nothing, New cls_osn_DOBAVLJAC_Item, inObj)
            If inObj Is Nothing Then varCurrentDobavljac.ID = -1

            txt_name.Text = varCurrentDobavljac.Naziv
            txt_sifra.Text = varCurrentDobavljac.Sifra
            txt_oib.Text = varCurrentDobavljac.OIB
            txt_mb.Text = varCurrentDobavljac.MB
            txt_porezni_broj.Text = varCurrentDobavljac.PorezniBroj
            txt_address.Text = varCurrentDobavljac.Adresa
            txt_place.Text = varCurrentDobavljac.Mjesto
            txt_drzava.Text = varCurrentDobavljac.Drzava
            txt_tel.Text = varCurrentDobavljac.Tel
            txt_fax.Text = varCurrentDobavljac.Fax
            txt_ziro_racun.Text = varCurrentDobavljac.ZiroRacun
            txt_kontakt.Text = varCurrentDobavljac.KontaktOsoba
            txt_kontakt_mob.Text = varCurrentDobavljac.KontaktOsoba_Mob
            txt_note.Text = varCurrentDobavljac.Zabiljeska

            ' Every mode other than VIEW_READONLY leaves all boxes editable. Read-only only hides
            ' OK; F9 still reaches StartOption_SAVE, which then returns at once.
            Dim is_ReadOnly As Boolean = (enum_FormMode = Enum_DialogMode.VIEW_READONLY)
            txt_name.ReadOnly = is_ReadOnly
            txt_sifra.ReadOnly = is_ReadOnly
            txt_oib.ReadOnly = is_ReadOnly
            txt_mb.ReadOnly = is_ReadOnly
            txt_porezni_broj.ReadOnly = is_ReadOnly
            txt_address.ReadOnly = is_ReadOnly
            txt_place.ReadOnly = is_ReadOnly
            txt_drzava.ReadOnly = is_ReadOnly
            txt_tel.ReadOnly = is_ReadOnly
            txt_fax.ReadOnly = is_ReadOnly
            txt_ziro_racun.ReadOnly = is_ReadOnly
            txt_kontakt.ReadOnly = is_ReadOnly
            txt_kontakt_mob.ReadOnly = is_ReadOnly
            txt_note.ReadOnly = is_ReadOnly
            UltraButton_OK.Visible = Not is_ReadOnly

            ' The captions depend on enum_FormMode, so they are set here, after the mode is known,
            ' rather than in the constructor.
            Call SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("31850001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub SetAllStaticStrings()
        Try
            ' New and edit share the edit options line. Any other mode, read-only included, gets
            ' the view caption and options.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmDobavljaci_Caption_New
                    lbl_f_options.Text = str_frmDobavljaci_Foptions_Edit
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmDobavljaci_Caption_Edit
                    lbl_f_options.Text = str_frmDobavljaci_Foptions_Edit
                Case Else
                    Me.Text = str_frmDobavljaci_Caption_View
                    lbl_f_options.Text = str_frmDobavljaci_Foptions_View
            End Select
            ' The header repeats the window caption in upper case, so it follows the mode chosen
            ' above.
            lbl_main.Text = Me.Text.ToUpper

            lbl_stat_name.Text = str_PT_NAZIV_DOBAVLJACA
            lbl_stat_sifra.Text = str_PT_SIFRA
            lbl_stat_oib.Text = str_PT_OIB
            lbl_stat_mb.Text = str_PT_MB
            lbl_stat_porezni_broj.Text = str_PT_POREZNI_BROJ
            lbl_stat_address.Text = str_PT_ADRESA
            lbl_stat_place.Text = str_PT_MJESTO
            lbl_stat_drzava.Text = str_PT_DRZAVA
            lbl_stat_tel.Text = str_PT_TEL
            lbl_stat_fax.Text = str_PT_FAX
            lbl_stat_ziro_racun.Text = str_PT_ZIRO_RACUN
            lbl_stat_kontakt.Text = str_PT_KONTAKT_OSOBA
            lbl_stat_kontakt_mob.Text = str_PT_KONTAKT_OSOBA_MOB
            lbl_stat_note.Text = str_PT_ZABILJESKA
            ' The key hints match the KeyDown handler, where F9 saves and ESC cancels.
            UltraButton_OK.Text = "OK (F9)"
            UltraButton_Cancel.Text = str_Btn_ODUSTANI & " (ESC)"
        Catch ex As Exception
            mod_log_ErrorFileWrite("31850002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Called once from the constructor. It applies only the skin colours and styles, and no text.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_f_options)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_name)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_sifra)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_oib)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_mb)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_porezni_broj)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_address)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_place)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_drzava)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_tel)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_fax)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_ziro_racun)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_kontakt)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_kontakt_mob)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_note)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
        Catch ex As Exception
            mod_log_ErrorFileWrite("31850003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape sets Cancel, which closes the modal dialog. F9 goes through the same save path as the
    ''' OK button, so the same checks apply either way.
    ''' </summary>
    Private Sub frm_Osnovno_DOBAVLJACI_Item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F9 Then
                Call StartOption_SAVE()
            ElseIf e.KeyCode = Keys.Enter Then
                ' ENTER - Nastavak: on to the next field.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                ' Once focus has moved, the Enter key is not also passed on to the control as a
                ' key press.
                e.SuppressKeyPress = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("31850004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Call StartOption_SAVE()
    End Sub

    ''' <summary>
    ''' Cancel leaves varCurrentDobavljac as SetData set it; only a successful save replaces it.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Checks the supplier (name and OIB given, OIB valid, code held by no other supplier) and saves
    ''' it: insert for a new one, update otherwise. Read-only mode saves nothing.
    ''' </summary>
    Public Sub StartOption_SAVE()
        Try
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then Exit Sub

            Dim DataObj As New cls_osn_DOBAVLJAC_Item
            ' An edit keeps the loaded ID and entry time. A new supplier gets -1 and the current
            ' time, so the code check below treats any stored supplier with the same code as a
            ' clash.
            DataObj.ID = If(enum_FormMode = Enum_DialogMode.VIEW_EDIT, varCurrentDobavljac.ID, -1)
            DataObj.VrijemeUnosa = If(enum_FormMode = Enum_DialogMode.VIEW_EDIT, varCurrentDobavljac.VrijemeUnosa, Now)
            ' Every text is trimmed, so a name or OIB of only spaces counts as empty in the check
            ' below.
            DataObj.Naziv = txt_name.Text.Trim
            DataObj.Sifra = txt_sifra.Text.Trim
            DataObj.OIB = txt_oib.Text.Trim
            DataObj.MB = txt_mb.Text.Trim
            DataObj.PorezniBroj = txt_porezni_broj.Text.Trim
            DataObj.Adresa = txt_address.Text.Trim
            DataObj.Mjesto = txt_place.Text.Trim
            DataObj.Drzava = txt_drzava.Text.Trim
            DataObj.Tel = txt_tel.Text.Trim
            DataObj.Fax = txt_fax.Text.Trim
            DataObj.ZiroRacun = txt_ziro_racun.Text.Trim
            DataObj.KontaktOsoba = txt_kontakt.Text.Trim
            DataObj.KontaktOsoba_Mob = txt_kontakt_mob.Text.Trim
            DataObj.Zabiljeska = txt_note.Text.Trim

            ' The checks run in order and stop at the first failure. Each shows its own message
            ' and leaves the dialog open for correction.
            If DataObj.Naziv = "" Or DataObj.OIB = "" Then
                Dim myfrm As New frm_Pub_MESSAGEBOX(str_frmDobavljaci_MsgBox_Error_EmptyNameOrOIB, Enum_MessageBox.MSG_ERROR)
                myfrm.ShowDialog()
                Exit Sub
            End If
            ' The OIB format is checked only after it is known to be non-empty.
            If Not mod_public_Check_OIB_OK(DataObj.OIB) Then
                Dim myfrm As New frm_Pub_MESSAGEBOX(str_frmDobavljaci_MsgBox_Error_Wrong_OIB, Enum_MessageBox.MSG_ERROR)
                myfrm.ShowDialog()
                Exit Sub
            End If
            ' An empty code skips the uniqueness check, so any number of suppliers may have no
            ' code. The lookup gets the code and an empty OIB. A hit counts only if its code
            ' matches exactly and its ID differs. For example, editing supplier 7 with code "A1"
            ' passes when the lookup returns supplier 7, but fails when it returns supplier 9 with
            ' "A1".
            If DataObj.Sifra <> "" Then
                Dim check_Obj As cls_osn_DOBAVLJAC_Item = var_DatabaseObject.DBase_Get_DOBAVLJAC_BY_SIFRA_OR_OIB(DataObj.Sifra, "")
                If check_Obj IsNot Nothing AndAlso check_Obj.ID <> DataObj.ID AndAlso check_Obj.Sifra = DataObj.Sifra Then
                    Dim myfrm As New frm_Pub_MESSAGEBOX(str_frmDobavljaci_MsgBox_Error_SIFRA_EXISTS, Enum_MessageBox.MSG_ERROR)
                    myfrm.ShowDialog()
                    Exit Sub
                End If
            End If

            ' Read-only mode returned earlier, so only edit and new reach this point. The object
            ' returned by the database call replaces the one built here.
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                DataObj = var_DatabaseObject.DBase_Update_DOBAVLJACI(DataObj)
            Else
                DataObj = var_DatabaseObject.DBase_Insert_DOBAVLJACI(DataObj)
            End If

            ' Callers read this field after OK, so it holds the saved supplier as the database
            ' call returned it.
            varCurrentDobavljac = DataObj
            ' This is reached only when every check and the save succeeded. Setting DialogResult
            ' closes the modal dialog.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Any exception, from the code lookup or the save, is turned into a readable database
            ' message. DialogResult stays unset, so the dialog remains open, and the full
            ' exception is still logged with this method's code.
            Dim errorMSG As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(errorMSG, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite("31850005" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
