' Dialog that shows and changes the A4 printer name held in varConfig_PRINTER_A4. The constructor
' styles the controls and loads a Windows printer table, and Load sets the captions and shows the
' current name. F4 or the select button opens a small list form over the Windows printers. On OK,
' the chosen name goes into the configuration and the label, and the configuration is written to a
' file in the application directory. Escape or Cancel closes the form with a Cancel result. Each
' handler logs exceptions with its own code instead of rethrowing them.
Imports System.ComponentModel
Public Class frm_Service_Pod_Ispis_PRINTER_RACUN_A4

 Private Printers_Windows_DTable As DataTable

 Sub New()
  Try

   ' This call is required by the designer.
   InitializeComponent()

   ' Add any initialization after the InitializeComponent() call.
   Display_GUI()

   Printers_Windows_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_PRINTER_WINDOWS

  Catch ex As Exception
   mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200300" & vbCrLf & ex.ToString)
  End Try
 End Sub

 Private Sub frm_Service_Podesavanje_Tiskaci_Load(sender As Object, e As EventArgs) Handles Me.Load
  Try
   SetAllStaticStrings()

   lbl_naziv_printera.Text = mod_CONFIGURATION.varConfig_PRINTER_A4.WinCurrentPRINTER_Name

  Catch ex As Exception
   mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200301" & vbCrLf & ex.ToString)
  End Try
 End Sub

 Private Sub frm_Service_Podesavanje_Tiskaci_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
  Try
   If e.KeyCode = Keys.Escape Then
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
   ElseIf e.KeyCode = Keys.F4 Then
    StartOption_SelectPrinter()
   End If
  Catch ex As Exception
   mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200302" & vbCrLf & ex.ToString)
  End Try
 End Sub

 Public Sub SetAllStaticStrings()
  Try
   Me.Text = str_Podes_Tiskaci_A4_Caption_GLAVNI_TISKAC

   lbl_description.Text = str_Podes_Tiskaci_A4_MainLabel
   lbl_stat_10.Text = str_PT_NAZIV_PISACA
   UltraButton_SelectPrinter.Text = str_Btn_ODABERI_PISAC
   lab_F_options.Text = str_Podes_Tiskaci_A4_F_Options
  Catch ex As Exception
   mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200303" & vbCrLf & ex.ToString)
  End Try
 End Sub

#Region "GUI_Display"
 Private Sub Display_GUI()
  Try
   Me.BackColor = ObjSkin_FORMS.Form_BackColor
   SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
   SET_GUI_FORMS_LABEL_STATIC(lbl_stat_10)
   SET_GUI_FORMS_LABEL_MAIN(lbl_naziv_printera)

   SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_SelectPrinter)
   SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

   ' PC builds hide both buttons and show the function-key hint, so F4 and Escape are the visible
   ' way to act; other types show the buttons and hide the hint.
   If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

    UltraButton_SelectPrinter.Visible = False
    UltraButton_Cancel.Visible = False
    lab_F_options.Visible = True
   Else
    UltraButton_SelectPrinter.Visible = True
    UltraButton_Cancel.Visible = True
    lab_F_options.Visible = False
   End If
  Catch ex As Exception
   mod_LOG_ERRORS.mod_log_ErrorFileWrite("1276700305" & vbCrLf & ex.ToString)
  End Try
 End Sub
#End Region

 Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_SelectPrinter.Click, UltraButton_Cancel.Click
  Try
   Dim objSender As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
   ' Dispatch matches the designer control Name, so renaming a button makes its click silently do
   ' nothing.
   Select Case objSender.Name
    Case "UltraButton_SelectPrinter"
     StartOption_SelectPrinter()
    Case "UltraButton_Cancel"
     Me.DialogResult = Windows.Forms.DialogResult.Cancel
   End Select
  Catch ex As Exception
   mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200332" & vbCrLf & ex.ToString)
  End Try
 End Sub

 Public Sub StartOption_SelectPrinter()
  Try
   Using frm_PubWinListSmall As New frm_Pub_LIST_SELECT_SMALL
       ' The list is reloaded on every selection, so printers installed while the form is open
       ' still appear.
       frm_PubWinListSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.WINDOWS_PRINTERS
       Dim DTable_WIN_PRINTER As DataTable = mod_DATATABLE_GET_DATA.mod_datatables_get_PRINTER_WINDOWS
       frm_PubWinListSmall.SetData(DTable_WIN_PRINTER)
       frm_PubWinListSmall.ShowDialog()

       ' Only an OK result changes anything; closing the list any other way leaves the configured
       ' printer and the file as they were.
       If frm_PubWinListSmall.DialogResult = Windows.Forms.DialogResult.OK Then
        ' The selected row must have a "Printer_name" column in the printer table; the cell value
        ' is implicitly converted to String.
        Dim Temp_WinPrinter_Name As String = frm_PubWinListSmall.sel_SortByRow.Cells("Printer_name").Value
        varConfig_PRINTER_A4.WinCurrentPRINTER_Name = Temp_WinPrinter_Name
        lbl_naziv_printera.Text = Temp_WinPrinter_Name
        ' The configuration is saved after the in-memory value changes, so the file, the label and
        ' the configuration all hold the same name.
        modFile_SaveObject_Serialized(varConfig_PRINTER_A4, app_directory & "\" & str_CONFIG_FILE_NAME_Printer_A4)
       End If
   End Using
  Catch ex As Exception
   mod_LOG_ERRORS.mod_log_ErrorFileWrite("3456564565" & vbCrLf & ex.ToString)
  End Try
 End Sub

End Class
