' Shows a report in an A4 viewer inside a dialog form. The caller passes the report data and print
' index through StartPrint_A4_SetData, and the Load handler later hands these to CreateLocalReport
' to build the local report. The constructor styles the form and picks its controls by program
' type: on PC only the F-options label shows, otherwise on-screen cancel and up/down buttons
' appear. Escape or Cancel sets DialogResult to Cancel, and closing resets the viewer. Each
' handler catches its own exceptions and logs them under a fixed numeric code.
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms

Public Class frm_Pub_PRINT_A4

    ''' <summary>
    ''' Both fields are filled by StartPrint_A4_SetData and read once in Load, so that call must
    ''' happen before the form is shown; otherwise Load gets Nothing and the enum's default value.
    ''' </summary>
    Private Var_PrintIndex As Enum_PrintIndex
    Private PrintObj As Object

    Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            Call Display_GUI()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056500" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_PUBLIC_print_A4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call SetAllStaticStrings()
            Me.Refresh()
            ' Processes pending paint messages so the titled form appears before the report is
            ' built.
            System.Windows.Forms.Application.DoEvents()

            ' Fills the viewer's local report from the object and index stored earlier.
            Call CreateLocalReport(ReportViewerA4.LocalReport, PrintObj, Var_PrintIndex)

            Me.ReportViewerA4.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.ReportViewerA4.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth

            Me.ReportViewerA4.Visible = True
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            'Show cursor!
            System.Windows.Forms.Cursor.Show()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056501" & vbNewLine & ex.ToString)
        End Try
        ' Runs outside the Try, so the report refreshes even when setup above failed, but an
        ' exception here is not logged by this handler.
        Me.ReportViewerA4.RefreshReport()
    End Sub

    Private Sub frm_PUBLIC_print_A4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Clears the viewer's report state as the form closes.
            Me.ReportViewerA4.Reset()
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056502" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_PUBLIC_print_A4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.Escape) Then
                ' On a modal form, setting DialogResult closes it and returns Cancel to the
                ' caller.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056503" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Public, so callers can reapply the caption and label text, not only Load.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_frmPrint_Caption
            Me.lab_F_options.Text = str_frmPrint_F_optins

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056504" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_CANCEL)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_down)

            ' On PC the touch buttons are hidden and the viewer fills the whole form; on other
            ' program types the buttons stay and the F-options label is hidden.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Me.UltraButton_CANCEL.Visible = False
                Me.btn_up.Visible = False
                Me.btn_down.Visible = False
                Me.lab_F_options.Visible = True
                Me.ReportViewerA4.Dock = DockStyle.Fill
            Else
                Me.UltraButton_CANCEL.Visible = True
                Me.btn_up.Visible = True
                Me.btn_down.Visible = True
                Me.lab_F_options.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056505" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartPrint_A4_SetData(ByVal in_PrintObj As Object, ByVal in_PrintIndex As Enum_PrintIndex)
        Try
            PrintObj = in_PrintObj
            Var_PrintIndex = in_PrintIndex
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056506" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_CANCEL.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056509" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_up.Click
        Try
            ' Passes "Arrow_up" to Keyboard_SimulateClick; the down button does the same with
            ' "Arrow_down".
            Call Keyboard_SimulateClick("Arrow_up")
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056510" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_down.Click
        Try
            Call Keyboard_SimulateClick("Arrow_down")
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("540056511" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
