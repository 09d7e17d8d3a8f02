' Shows, in a modal dialog, the list of people belonging to one company, read from a DataTable the
' caller supplies. The constructor builds and styles the controls and sets the caption texts. The
' caller must then call SetData, which fills the labels and binds the grid. Binding raises
' InitializeLayout, which trims the grid down to a name and a mobile column. Program type decides
' how the user moves through the grid: on PC the user has a full-size grid and function-key hints,
' and otherwise on-screen navigation and Cancel buttons.
Imports Infragistics.Win

Public Class frm_Osnovno_TVRTKE_NARUCITELJI_Item
    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings both touch
    ''' designer controls; an exception is only logged, so the form can still be returned
    ''' half-styled.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("450800" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frmadm_listbig_tvrtke_narucitelji_details_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Case Keys.F10
                    ' Calculator and calendar are shared form instances shown modally, so this
                    ' dialog waits until they are closed.
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
            End Select
        Catch ex As Exception

            mod_log_ErrorFileWrite("450803" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' These public fields keep exactly what SetData received, so the caller can read them back
    ''' after the dialog closes.
    ''' </summary>
    Public Var_CurrentCompany_ID As Integer
    Public Var_CurrentCompany_Name As String
    Public Var_CurrentCompany_Narucitelji_Dtable As datatable
    ''' <summary>
    ''' The DataTable is not copied: the grid binds to the caller's own instance, so both see the
    ''' same rows.
    ''' </summary>
    Public Sub SetData(in_compID As Integer, in_compName As String, NarucDtable As DataTable)
        Try
            Var_CurrentCompany_ID = in_compID
            Var_CurrentCompany_Name = in_compName
            Var_CurrentCompany_Narucitelji_Dtable = NarucDtable
            lbl_tvrtka.Text = Var_CurrentCompany_Name
            ' The count is taken once here and converted implicitly to text, so a table with 3
            ' rows shows "3", and the label does not change if rows are added later.
            lbl_number.Text = Var_CurrentCompany_Narucitelji_Dtable.Rows.Count
            UltraGrid_Main.DataSource = Var_CurrentCompany_Narucitelji_Dtable
        Catch ex As Exception
            ' If NarucDtable is Nothing, Rows.Count throws after the company label is already set;
            ' the user sees code 450804 with the translated database message, and the full
            ' exception is logged.
            Dim mymessage As String = "450804 " & vbNewLine
            mymessage &= mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim myMSGBox = New frm_Pub_MESSAGEBOX(mymessage, Enum_MessageBox.MSG_ERROR)
            myMSGBox.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)
        End Try

    End Sub
    '==========================================================================================================
    ' SET ALL STATIC STRINGS
    '==========================================================================================================
    Public Sub SetAllStaticStrings()
        Try
            ' Captions come from shared string variables rather than designer text, so they follow
            ' whatever values those variables hold when the form is built.
            Me.Text = str_frmTvrtkeNarucitelji_Caption
            lbl_Stat1.Text = str_PT_TVRTKA
            lbl_Stat2.Text = str_PT_BROJ_OSOBA_TVRTKE
            lab_F_options.Text = str_frmTvrtkeNarucitelji_Foptions

        Catch ex As Exception
            mod_log_ErrorFileWrite("450805" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception

            mod_log_ErrorFileWrite("450806" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            ' All four navigation buttons share this handler; the button's Name is what tells the
            ' grid helper which move to make, so renaming a button changes the text the helper
            ' receives.
            Dim MyButton As Infragistics.Win.Misc.UltraButton = sender
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, MyButton.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("912222111" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '==========================================================================================================
    ' DISPLAY GUI
    '==========================================================================================================
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LABELS
            SET_GUI_FORMS_LABEL_MAIN(lbl_tvrtka)
            SET_GUI_FORMS_LABEL_MAIN(lbl_number)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            '--------------------------------------------------------------------------------
            ' PC STYLE Enum_PROGRAM_TYPE.PC
            '--------------------------------------------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                lab_F_options.Visible = True
            Else
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("450807" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the active row keeps the highlight in step when the active row changes
            ' through keys or the navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("450813" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is hidden first, so only na_ime and na_mob appear; both names must
            ' exist in the table bound in SetData.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_main)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_main, "na_ime", str_GridHeader_IME_OSOBE, "", 140, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_main, "na_mob", str_GridHeader_MOBITEL, "", 90, HAlign.Right, HAlign.Right, 1)
        Catch ex As Exception
            mod_log_ErrorFileWrite("450814" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
