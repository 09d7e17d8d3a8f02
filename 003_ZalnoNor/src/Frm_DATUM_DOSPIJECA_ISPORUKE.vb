''' <summary>
''' A modal dialog for viewing and changing two invoice dates, the delivery date and the due date.
''' SetData seeds both dates and their labels, and the two picker handlers replace either one
''' through the shared day-picker form. OK and Cancel only set DialogResult, so
''' Current_NADNEVAK_ISPORUKE and Current_NADNEVAK_DOSPIJECA hold the outcome once the dialog
''' closes. Function keys F2, F4, F9 and Esc call the same handlers as the buttons. On the PC
''' program type the buttons are hidden and key-hint labels are shown instead.
''' </summary>
Public Class Frm_DATUM_DOSPIJECA_ISPORUKE

    ''' <summary>
    ''' Button captions are copied onto the buttons by SetAllStaticStrings during Load, so changing
    ''' them before the form loads changes what is shown.
    ''' </summary>
    Public Btn_NADNEVAK_ISPORUKE As String = "Nadnevak isporuke"
    Public Btn_NADNEVAK_DOSPIJECA As String = "Nadnevak dospijeća"

    ''' <summary>
    ''' These hold the dates the dialog returns: SetData sets them, and each picker handler
    ''' overwrites one of them when the picker ends with OK.
    ''' </summary>
    Public Current_NADNEVAK_ISPORUKE As Date
    Public Current_NADNEVAK_DOSPIJECA As Date


    ''' <summary>
    ''' This one caption is used for both the window title and the headline label.
    ''' </summary>
    Public frmMan_Nadn_IsporukeDospjeca_Caption As String = "NADNEVCI RAČUNA"
    Public frmMan_Nadn_IsporukeDospjeca_Foptions_1 As String = "F2 - Nadnevak isporuke    F4 - Nadnevak dospijeća"
    Public frmMan_Nadn_IsporukeDospjeca_Foptions_2 As String = "F9 - Nastavak    ESC - Odustani"

    ''' <summary>
    ''' Display_GUI must run after InitializeComponent because it styles and shows or hides controls
    ''' that only exist from then on; captions are filled in later, at Load.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Call Display_GUI()
        Catch ex As Exception
            ' Each method logs under its own numeric code, so a log entry points back to the
            ' method that failed.
            Call mod_log_ErrorFileWrite("55834000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Option_InsertDayMoneyValue_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            Call SetAllStaticStrings()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55834001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keys call the click handlers directly with Nothing as sender and args, which those handlers
    ''' never read, so the shortcuts work even when the buttons are hidden on PC.
    ''' </summary>
    Private Sub frm_Option_GetCash_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call UltraButton_Cancel_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F9 Then
                Call UltraButton_OK_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F2 Then
                Call UltraButton_NADNEVAK_ISPORUKE_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F4 Then
                Call UltraButton_NADNEVAK_DOSPIJECA_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55834003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' This runs on Load rather than in the constructor, so the public caption fields can still be
    ''' changed between construction and showing.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = frmMan_Nadn_IsporukeDospjeca_Caption
            lbl_headline.Text = frmMan_Nadn_IsporukeDospjeca_Caption
            UltraButton_NADNEVAK_ISPORUKE.Text = Btn_NADNEVAK_ISPORUKE
            UltraButton_NADNEVAK_DOSPIJECA.Text = Btn_NADNEVAK_DOSPIJECA
            lbl_stat_1.Text = str_PT_NADNEVAK_ISPORUKE
            lbl_stat_2.Text = str_PT_NADNEVAK_DOSPIJECA
            lab_F_options_1.Text = Me.frmMan_Nadn_IsporukeDospjeca_Foptions_1
            lab_F_options_2.Text = Me.frmMan_Nadn_IsporukeDospjeca_Foptions_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55834004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both dates are stored and shown at once; the labels use day.month.year, so day 5 of month 3
    ''' appears as 05.03 followed by the four-digit year.
    ''' </summary>
    Public Sub SetData(in_nadnevak_isporuke As Date, in_nadnevak_dospijeca As Date)
        Try

            Current_NADNEVAK_ISPORUKE = in_nadnevak_isporuke
            Current_NADNEVAK_DOSPIJECA = in_nadnevak_dospijeca

            lbl_nadnevak_isporuke.Text = Current_NADNEVAK_ISPORUKE.ToString("dd.MM.yyyy")
            lbl_nadnevak_dospijeca.Text = Current_NADNEVAK_DOSPIJECA.ToString("dd.MM.yyyy")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55834005" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "Display GUI"
    ''' <summary>
    ''' Displaying and set apearance of GUI
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Display_GUI()
        Try
            'Set style of the form
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_nadnevak_isporuke)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_nadnevak_dospijeca)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_NADNEVAK_ISPORUKE)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_NADNEVAK_DOSPIJECA)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC uses the keyboard, so the four buttons are hidden and the F-key hints are shown;
            ' any other program type shows the buttons and hides the hints.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_NADNEVAK_ISPORUKE.Visible = False
                UltraButton_NADNEVAK_DOSPIJECA.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_NADNEVAK_ISPORUKE.Visible = True
                UltraButton_NADNEVAK_DOSPIJECA.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If



        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55834006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " GUI: Buttons etc"


    ''' <summary>
    ''' Setting DialogResult on a form shown modally closes it and returns OK to the caller.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            Dim db_err_msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FRM_Dialog As New frm_Pub_MESSAGEBOX(db_err_msg, Enum_MessageBox.MSG_ERROR)
            FRM_Dialog.ShowDialog()
            Call mod_log_ErrorFileWrite("55834018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("55834019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NADNEVAK_ISPORUKE_Click(sender As Object, e As EventArgs) Handles UltraButton_NADNEVAK_ISPORUKE.Click
        Try

            ' The same picker instance serves both date buttons, and only an OK result from it
            ' changes anything; if it is cancelled, the earlier date stays.
            memFrm_Izvj_SelectDay.ShowDialog()
            If (memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK) Then
                ' Building a new Date from year, month and day drops any time of day from the
                ' picked value, so the stored date is always at midnight.
                Current_NADNEVAK_ISPORUKE = New Date(memFrm_Izvj_SelectDay.var_SelectedDay.Year, memFrm_Izvj_SelectDay.var_SelectedDay.Month, memFrm_Izvj_SelectDay.var_SelectedDay.Day)
                lbl_nadnevak_isporuke.Text = Current_NADNEVAK_ISPORUKE.ToString("dd.MM.yyyy")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UltraButton_NADNEVAK_DOSPIJECA_Click(sender As Object, e As EventArgs) Handles UltraButton_NADNEVAK_DOSPIJECA.Click
        Try

            memFrm_Izvj_SelectDay.ShowDialog()
            If (memFrm_Izvj_SelectDay.DialogResult = System.Windows.Forms.DialogResult.OK) Then
                ' The due date is set on its own and is never compared with the delivery date, so
                ' either order of the two is accepted.
                Current_NADNEVAK_DOSPIJECA = New Date(memFrm_Izvj_SelectDay.var_SelectedDay.Year, memFrm_Izvj_SelectDay.var_SelectedDay.Month, memFrm_Izvj_SelectDay.var_SelectedDay.Day)
                lbl_nadnevak_dospijeca.Text = Current_NADNEVAK_DOSPIJECA.ToString("dd.MM.yyyy")
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
