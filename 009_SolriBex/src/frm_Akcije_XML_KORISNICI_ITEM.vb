''' <summary>
''' Shows one cls_temp_xml_korisnik record (database connection, licence flags, premises and company
''' data) in text boxes and check boxes, either for viewing or for editing. The caller passes the
''' record to SetData, which first picks the read-only or edit layout and then copies each property
''' into its control. On the accept button, Get_Inserted_Object builds a fresh object from the
''' trimmed control values and stores it in NewObj. DialogResult becomes OK only when that object's
''' Get_Possible_ERROR returns an empty string. Two private flags decide whether closing asks for
''' confirmation: Is_ReadOnly, set by SetData, and FormClose_OK, set after validation passes.
''' </summary>
Public Class frm_Akcije_XML_KORISNICI_ITEM

    ''' <summary>
    ''' Becomes True only in btn_ok_Click after validation passes. While it is False, every close of
    ''' an editable form goes through the confirmation prompt in FormClosing.
    ''' </summary>
    Private FormClose_OK As Boolean = False
    ''' <summary>
    ''' Set by SetData. When it is True, FormClosing returns at once, so the read-only view closes
    ''' without a prompt.
    ''' </summary>
    Private Is_ReadOnly As Boolean = False

    ''' <summary>
    ''' Assigned in btn_ok_Click before validation runs. After a rejected attempt it already holds
    ''' the rejected values, so callers should read it only after an OK result. CurObj is never
    ''' written back to, so the edited data lives only here.
    ''' </summary>
    Public NewObj As cls_temp_xml_korisnik
    ''' <summary>
    ''' Holds the object passed to SetData. It is only read to fill the controls.
    ''' </summary>
    Public CurObj As cls_temp_xml_korisnik

    Private Sub frm_Unos_ALATI_REMOTE_USERS_ITEM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Nothing can be edited in read-only mode, so there is nothing to confirm.
            If Is_ReadOnly Then Exit Sub

            ' Any close that did not follow a validated accept asks first: the cancel button,
            ' Escape, or the window's close box. Answering anything but Yes sets e.Cancel, which
            ' keeps the form open with its edits intact.
            If FormClose_OK = False Then
                If MessageBox.Show("Izlaz iz definiranja objekta?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_Unos_ALATI_REMOTE_USERS_ITEM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult starts the close, so in edit mode this still passes through the
            ' FormClosing prompt.
            If e.KeyCode = Keys.Escape Then DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Call this before showing the form. The layout is applied before any values are copied. A
    ''' null inObj throws on the first CurObj access; the catch shows the message and leaves the
    ''' layout applied but the controls unfilled.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_temp_xml_korisnik, ByVal in_Is_ReadOnly As Boolean)
        Try
            Me.CurObj = inObj
            Me.Is_ReadOnly = in_Is_ReadOnly

            If Me.Is_ReadOnly Then
                SetView_READONLY()
            Else
                SetView_EDIT()
            End If

            Me.txt_DB_host.Text = CurObj.v_DB_host
            Me.txt_DB_prefix.Text = CurObj.v_DB_prefix
            Me.txt_DB_user.Text = CurObj.v_DB_user
            Me.txt_DB_pswd.Text = CurObj.v_DB_pswd

            Me.chk_LIC_stolovi.Checked = CurObj.chk_LIC_stolovi
            Me.chk_LIC_skladiste.Checked = CurObj.chk_LIC_skladiste
            Me.chk_LIC_narudzbe.Checked = CurObj.chk_LIC_narudzbe

            Me.txt_REST_napomena.Text = CurObj.v_ADD_napomena
            Me.chk_REST_u_pdv_u.Checked = CurObj.v_ADD_u_pdv_u

            Me.txt_posl_prostor.Text = CurObj.v_ADD_posl_prostor

            Me.txt_sifra_objekta.Text = CurObj.v_ADD_sifra_objekta
            Me.chk_REST_active.Checked = CurObj.v_ADD_Active

            Me.txt_OBJEKT_type.Text = CurObj.v_OBJEKT_type
            Me.txt_OBJEKT_naziv.Text = CurObj.v_OBJEKT_naziv
            Me.txt_OBJEKT_adresa_naziv.Text = CurObj.v_OBJEKT_adresa_naziv
            Me.txt_OBJEKT_adresa_broj.Text = CurObj.v_OBJEKT_adresa_broj
            Me.txt_OBJEKT_mjesto_postanski_broj.Text = CurObj.v_OBJEKT_mjesto_postanski_broj
            Me.txt_OBJEKT_mjesto_naziv.Text = CurObj.v_OBJEKT_mjesto_naziv

            Me.txt_TVRTKA_naziv.Text = CurObj.v_TVRTKA_naziv
            Me.txt_TVRTKA_adresa_naziv.Text = CurObj.v_TVRTKA_adresa_naziv
            Me.txt_TVRTKA_adresa_broj.Text = CurObj.v_TVRTKA_adresa_broj
            Me.txt_TVRTKA_mjesto_postanski_broj.Text = CurObj.v_TVRTKA_mjesto_postanski_broj
            Me.txt_TVRTKA_mjesto_naziv.Text = CurObj.v_TVRTKA_mjesto_naziv
            Me.txt_TVRTKA_OIB.Text = CurObj.v_TVRTKA_OIB
            Me.txt_TVRTKA_vlasnik.Text = CurObj.v_TVRTKA_vlasnik
            Me.txt_TVRTKA_IBAN.Text = CurObj.v_TVRTKA_IBAN
            Me.txt_TVRTKA_tel.Text = CurObj.v_TVRTKA_tel
            Me.txt_TVRTKA_fax.Text = CurObj.v_TVRTKA_fax

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Text boxes are locked through ReadOnly, so their text stays selectable, while check boxes
    ''' are disabled because CheckBox has no ReadOnly property. With the accept button hidden, the
    ''' only button left is cancel, relabelled IZLAZ.
    ''' </summary>
    Public Sub SetView_READONLY()
        Try
            Me.BackColor = Color.SteelBlue

            Me.txt_DB_host.ReadOnly = True
            Me.txt_DB_prefix.ReadOnly = True
            Me.txt_DB_user.ReadOnly = True
            Me.txt_DB_pswd.ReadOnly = True

            Me.chk_LIC_stolovi.Enabled = False
            Me.chk_LIC_skladiste.Enabled = False
            Me.chk_LIC_narudzbe.Enabled = False

            Me.txt_REST_napomena.ReadOnly = True
            Me.chk_REST_u_pdv_u.Enabled = False
            Me.txt_posl_prostor.ReadOnly = True

            Me.txt_sifra_objekta.ReadOnly = True
            Me.chk_REST_active.Enabled = False

            Me.txt_OBJEKT_type.ReadOnly = True
            Me.txt_OBJEKT_naziv.ReadOnly = True
            Me.txt_OBJEKT_adresa_naziv.ReadOnly = True
            Me.txt_OBJEKT_adresa_broj.ReadOnly = True
            Me.txt_OBJEKT_mjesto_postanski_broj.ReadOnly = True
            Me.txt_OBJEKT_mjesto_naziv.ReadOnly = True

            Me.txt_TVRTKA_naziv.ReadOnly = True
            Me.txt_TVRTKA_adresa_naziv.ReadOnly = True
            Me.txt_TVRTKA_adresa_broj.ReadOnly = True
            Me.txt_TVRTKA_mjesto_postanski_broj.ReadOnly = True
            Me.txt_TVRTKA_mjesto_naziv.ReadOnly = True
            Me.txt_TVRTKA_OIB.ReadOnly = True
            Me.txt_TVRTKA_vlasnik.ReadOnly = True
            Me.txt_TVRTKA_IBAN.ReadOnly = True
            Me.txt_TVRTKA_tel.ReadOnly = True
            Me.txt_TVRTKA_fax.ReadOnly = True

            Me.btn_ok.Visible = False
            Me.btn_cancel.Visible = True

            Me.btn_cancel.Text = "IZLAZ"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses every setting made by SetView_READONLY and restores both button captions. A control
    ''' added to the form must be handled here, in SetView_READONLY, in SetData and in
    ''' Get_Inserted_Object, or it will be left out of one mode or dropped on save.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            Me.BackColor = Color.LightSteelBlue

            Me.txt_DB_host.ReadOnly = False
            Me.txt_DB_prefix.ReadOnly = False
            Me.txt_DB_user.ReadOnly = False
            Me.txt_DB_pswd.ReadOnly = False

            Me.chk_LIC_stolovi.Enabled = True
            Me.chk_LIC_skladiste.Enabled = True
            Me.chk_LIC_narudzbe.Enabled = True

            Me.txt_REST_napomena.ReadOnly = False
            Me.chk_REST_u_pdv_u.Enabled = True
            Me.txt_posl_prostor.ReadOnly = False

            Me.txt_sifra_objekta.ReadOnly = False
            Me.chk_REST_active.Enabled = True

            Me.txt_OBJEKT_type.ReadOnly = False
            Me.txt_OBJEKT_naziv.ReadOnly = False
            Me.txt_OBJEKT_adresa_naziv.ReadOnly = False
            Me.txt_OBJEKT_adresa_broj.ReadOnly = False
            Me.txt_OBJEKT_mjesto_postanski_broj.ReadOnly = False
            Me.txt_OBJEKT_mjesto_naziv.ReadOnly = False

            Me.txt_TVRTKA_naziv.ReadOnly = False
            Me.txt_TVRTKA_adresa_naziv.ReadOnly = False
            Me.txt_TVRTKA_adresa_broj.ReadOnly = False
            Me.txt_TVRTKA_mjesto_postanski_broj.ReadOnly = False
            Me.txt_TVRTKA_mjesto_naziv.ReadOnly = False
            Me.txt_TVRTKA_OIB.ReadOnly = False
            Me.txt_TVRTKA_vlasnik.ReadOnly = False
            Me.txt_TVRTKA_IBAN.ReadOnly = False
            Me.txt_TVRTKA_tel.ReadOnly = False
            Me.txt_TVRTKA_fax.ReadOnly = False

            Me.btn_ok.Visible = True
            Me.btn_cancel.Visible = True

            Me.btn_ok.Text = "PRIHVATI"
            Me.btn_cancel.Text = "ODUSTANI"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Always returns a new object and never touches CurObj. Every text value is trimmed, so "
    ''' localhost " becomes "localhost", and leading or trailing spaces in the password are dropped
    ''' too. There is no handler here, so any exception reaches the catch in btn_ok_Click.
    ''' </summary>
    Public Function Get_Inserted_Object() As cls_temp_xml_korisnik
        Dim n As New cls_temp_xml_korisnik

        n.v_DB_host = txt_DB_host.Text.Trim
        n.v_DB_prefix = txt_DB_prefix.Text.Trim
        n.v_DB_user = txt_DB_user.Text.Trim
        n.v_DB_pswd = txt_DB_pswd.Text.Trim

        n.chk_LIC_stolovi = chk_LIC_stolovi.Checked
        n.chk_LIC_skladiste = chk_LIC_skladiste.Checked
        n.chk_LIC_narudzbe = chk_LIC_narudzbe.Checked

        n.v_OBJEKT_type = txt_OBJEKT_type.Text.Trim
        n.v_OBJEKT_naziv = txt_OBJEKT_naziv.Text.Trim
        n.v_OBJEKT_adresa_naziv = txt_OBJEKT_adresa_naziv.Text.Trim
        n.v_OBJEKT_adresa_broj = txt_OBJEKT_adresa_broj.Text.Trim
        n.v_OBJEKT_mjesto_postanski_broj = txt_OBJEKT_mjesto_postanski_broj.Text.Trim
        n.v_OBJEKT_mjesto_naziv = txt_OBJEKT_mjesto_naziv.Text.Trim

        n.v_TVRTKA_naziv = txt_TVRTKA_naziv.Text.Trim
        n.v_TVRTKA_adresa_naziv = txt_TVRTKA_adresa_naziv.Text.Trim
        n.v_TVRTKA_adresa_broj = txt_TVRTKA_adresa_broj.Text.Trim
        n.v_TVRTKA_mjesto_postanski_broj = txt_TVRTKA_mjesto_postanski_broj.Text.Trim
        n.v_TVRTKA_mjesto_naziv = txt_TVRTKA_mjesto_naziv.Text.Trim
        n.v_TVRTKA_OIB = txt_TVRTKA_OIB.Text.Trim
        n.v_TVRTKA_vlasnik = txt_TVRTKA_vlasnik.Text.Trim
        n.v_TVRTKA_IBAN = txt_TVRTKA_IBAN.Text.Trim
        n.v_TVRTKA_tel = txt_TVRTKA_tel.Text.Trim
        n.v_TVRTKA_fax = txt_TVRTKA_fax.Text.Trim

        n.v_ADD_napomena = txt_REST_napomena.Text.Trim
        n.v_ADD_u_pdv_u = chk_REST_u_pdv_u.Checked
        n.v_ADD_posl_prostor = txt_posl_prostor.Text.Trim

        n.v_ADD_sifra_objekta = txt_sifra_objekta.Text.Trim
        n.v_ADD_Active = chk_REST_active.Checked

        Return n
    End Function

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Try
            ' Validation runs on the freshly built object, not on the controls, so it sees the
            ' trimmed values.
            Me.NewObj = Get_Inserted_Object()

            Dim isError As String = Me.NewObj.Get_Possible_ERROR
            ' An empty string means the object is valid. Any other text is shown as the error, and
            ' the form stays open with FormClose_OK still False.
            If isError = "" Then
                ' This must be set before DialogResult, because assigning DialogResult triggers
                ' FormClosing, which would otherwise show the exit prompt after a successful
                ' accept.
                Me.FormClose_OK = True
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                MessageBox.Show(isError, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            ' Returns Cancel without building NewObj. In edit mode the FormClosing prompt can
            ' still stop the close.
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
