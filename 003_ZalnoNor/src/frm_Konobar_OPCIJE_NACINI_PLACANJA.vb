' Shows a modal picker in which the user chooses a payment method from a grid and can also ask for
' an R1 company or R1 person variant. The caller passes a table to SetDataAndDisplay before
' showing the form. That method filters and sorts the table, binds it to the grid and sizes the
' form by the row count. Enter, F8 or F11 in the grid, or one of the three select buttons, stores
' the active row in PaymentTypeRow, sets the two R1 flags and closes the form with OK. Escape or
' Cancel closes it with Cancel. The program type decides whether the select buttons or the
' function-key hint labels are shown.
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms

Public Class frm_Konobar_OPCIJE_NACINI_PLACANJA
    ''' <summary>
    ''' Holds the row the user confirmed; the caller reads it after an OK result. It is cleared on
    ''' load, so after Cancel it stays Nothing unless it is set later.
    ''' </summary>
    Public PaymentTypeRow As UltraWinGrid.UltraGridRow
    ''' <summary>
    ''' At most one of the two flags is True after a choice, because every select path sets both of
    ''' them. Cancel leaves them unchanged.
    ''' </summary>
    Public Var_R1_TVRTKA_included As Boolean = False
    Public Var_R1_OSOBA_included As Boolean = False
    Public CurrentDTable As DataTable
    Public CurrentDView As DataView
    ''' <summary>
    ''' Styling runs before the captions are set. Any failure is logged instead of thrown, so the
    ''' form is still created.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.

        Try
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("625999" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_PaymentType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Clears any earlier choice and preselects the first grid row. If the filter leaves no
            ' rows, Rows(0) throws and the exception is only logged.
            PaymentTypeRow = Nothing
            UltraGrid_Main.Rows(0).Selected = True
            UltraGrid_Main.Rows(0).Activate()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("626000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape is also handled by the grid's own KeyDown. This handler only sees keys that reach the
    ''' form itself.
    ''' </summary>
    Private Sub ffrm_PaymentType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Else
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50210001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Sub SetAllStaticStrings()
        Me.Text = str_frmPaymentTypeInfo_Caption
        lab_F_options_1.Text = str_frmPaymentTypeInfo_FOption_1
        lab_F_options_2.Text = str_frmPaymentTypeInfo_FOption_2
        lab_F_options_3.Text = str_frmPaymentTypeInfo_FOption_3
        lab_F_options_4.Text = str_frmPaymentTypeInfo_FOption_4

        UltraButton_Odaberi.Text = str_Btn_ODABERI
        UltraButton_Odaberi_R1_TVRTKA.Text = str_Btn_ODABERI_R1_TVRTKA
        UltraButton_Odaberi_R1_OSOBA.Text = str_Btn_ODABERI_R1_OSOBA
    End Sub
    ''' <summary>
    ''' Must be called before the form is shown, because load selects Rows(0) of whatever is bound
    ''' at that time. CurrentDTable keeps the caller's table, and the grid shows the filtered,
    ''' sorted view built on top of it.
    ''' </summary>
    Public Sub SetDataAndDisplay(PayTypeDTable As DataTable)
        Try
            CurrentDTable = PayTypeDTable
            CurrentDView = New DataView(CurrentDTable)
            ' Rows whose np_name equals 'OSTALO' are left out, and the rest are ordered by np_sort
            ' ascending.
            CurrentDView.RowFilter = "np_name <> 'OSTALO'"
            CurrentDView.Sort = "np_sort"

            UltraGrid_Main.DataSource = CurrentDView

            ' The count is taken after binding, so it is the filtered row count that drives the
            ' height. For example, 4 rows give 130 + 44*4 = 306 for PC and 290 + 44*4 = 466
            ' otherwise, where the extra height leaves room for the visible buttons.
            Dim numOfRows As Integer = UltraGrid_Main.Rows.Count
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'FISKAL V VERZIJA
                Me.Height = 130 + (44 * numOfRows)
            Else
                ' FISKAL V VERZIJA
                Me.Height = 290 + (44 * numOfRows)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("626002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_3)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_4)


            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Odaberi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Odaberi_R1_TVRTKA)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Odaberi_R1_OSOBA)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' The PC layout fills the form with the grid and shows the function-key labels instead
            ' of buttons, so the choice is made by keys only. The other layout does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_Odaberi.Visible = False
                UltraButton_Odaberi_R1_TVRTKA.Visible = False
                UltraButton_Odaberi_R1_OSOBA.Visible = False
                UltraButton_Cancel.Visible = False

                'FISKAL V VERZIJA
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
                lab_F_options_3.Visible = True
                lab_F_options_4.Visible = True
            Else
                UltraButton_Odaberi.Visible = True
                UltraButton_Odaberi_R1_TVRTKA.Visible = True
                UltraButton_Odaberi_R1_OSOBA.Visible = True
                UltraButton_Cancel.Visible = True

                'FISKAL V VERZIJA
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
                lab_F_options_3.Visible = False
                lab_F_options_4.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56457824522" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_PaymentType_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid_Main.KeyDown
        Try
            Select Case e.KeyCode
                ' Enter selects the active row with both R1 flags off. This matches the
                ' UltraButton_Odaberi branch of the button handler.
                Case Keys.Enter
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        Var_R1_TVRTKA_included = False
                        Var_R1_OSOBA_included = False

                        PaymentTypeRow = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                ' F8 selects the active row with the company R1 flag on. This matches the
                ' UltraButton_Odaberi_R1_TVRTKA button.
                Case Keys.F8
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        Var_R1_TVRTKA_included = True
                        Var_R1_OSOBA_included = False

                        PaymentTypeRow = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                ' F11 selects the active row with the person R1 flag on. This matches the
                ' UltraButton_Odaberi_R1_OSOBA button.
                Case Keys.F11
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        Var_R1_TVRTKA_included = False
                        Var_R1_OSOBA_included = True

                        PaymentTypeRow = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                ' Opens the calculator modally while this form stays open and keeps its selection.
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Delete
                    ' Marking Delete as handled keeps the grid from acting on it, so the bound
                    ' rows cannot be removed from the keyboard.
                    e.Handled = True
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Else
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("626003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_PaymentType_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection highlight on the row reached by keyboard or mouse. If ActiveRow
            ' is Nothing, the exception is dropped without being logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub UltraGrid_PaymentType_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only. The band and column headers are
            ' then hidden, and np_name is set up with width 140 and left alignment, so it is the
            ' one column given a display layout.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "np_name", "", "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("629212" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) _
        Handles _
        UltraButton_Odaberi.Click,
        UltraButton_Odaberi_R1_TVRTKA.Click,
        UltraButton_Odaberi_R1_OSOBA.Click,
        UltraButton_Cancel.Click

        Try
            Dim curr_button As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' The branch is chosen by the control's Name string. If a button is renamed in the
            ' designer, its click falls through to Case Else and does nothing.
            Select Case curr_button.Name
                Case "UltraButton_Odaberi"
                    ' The select buttons do nothing when no row is active, so the form stays open
                    ' instead of returning OK with an empty row.
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        Var_R1_TVRTKA_included = False
                        Var_R1_OSOBA_included = False

                        PaymentTypeRow = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                Case "UltraButton_Odaberi_R1_TVRTKA"
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        Var_R1_TVRTKA_included = True
                        Var_R1_OSOBA_included = False

                        PaymentTypeRow = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                Case "UltraButton_Odaberi_R1_OSOBA"
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        Var_R1_TVRTKA_included = False
                        Var_R1_OSOBA_included = True

                        PaymentTypeRow = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Else
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("91224017" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
