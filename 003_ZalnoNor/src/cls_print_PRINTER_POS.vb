' Prints through the Windows print driver, or hands the job to the same page handler for other
' interfaces. StartOption_MAIN_PRINT saves the print kind and its objects in fields. It then
' rebuilds a PrintDocument, a page setup dialog and three fonts from the p_print_info settings,
' and calls Print, which raises PrintPage into Print_Handler_PRINT. Nothing is printed when
' varConfig_PRINTER_POS selects COM or LPT.
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.IO


Imports System.IO.Ports
Imports TechnoRiver.BarcodeDeveloper


Partial Public Class cls_print_PRINTER_POS


#Region "Comm Declarations - New"


#Region "Global Variables"

    ''' <summary>
    ''' Settings source for the printer interface, printer name and the three font names and sizes
    ''' read below.
    ''' </summary>
    Private p_print_info As cls_settings_printer_pos_racun
    Private p_serial As SerialPort
    Private p_paralel As cls_print_LPT_API

    Private p_Stream As FileStream
    Private p_StreamWriter As StreamWriter

    Private v_FONT_INDEX As Integer

    Private BarCodeObj As BarcodeControl

#End Region


#Region ""

    '*******************************************************
    '*******************************************************
    '*******************************************************
#Region "New - DRIVER VARIANTA PRINTER"


#Region "Global Variables"


    ''' <summary>
    ''' The handler is attached with AddHandler to each new document, not through a Handles clause.
    ''' </summary>
    Private WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Private var_e As PrintPageEventArgs

    ' Font 1 Normal (Regular)
    Private v_Font_Normal As Font

    ' Font 2 - Bold
    Private v_Font_Bold_1 As Font
    Private v_Font_Bold_2 As Font



    Private PageSetupDialog1 As System.Windows.Forms.PageSetupDialog


    ''' <summary>
    ''' Saved before printing because the PrintPage event carries no job data of its own.
    ''' </summary>
    Private var_PrintIndex As Enum_PrintIndex
    Private var_PrintObject As Object
    Private var_PrintObject2 As Object
    Private var_PrintObject3 As Object


#End Region

    ' Pocetak Stampe - (KRECE STAMPA OVDE)
    Public Sub StartOption_MAIN_PRINT(ByVal PrintIndex As Enum_PrintIndex, ByVal inPrintObj As Object, ByVal AddParam As Object, ByVal AddParam2 As Object)

        Try

            ' This check reads varConfig_PRINTER_POS, while the branch below reads p_print_info.
            ' The Else path runs only when these two settings disagree.
            If (varConfig_PRINTER_POS.CurrentPRINTER_INTERFACE = Enum_PrintInterface.COM) Or (varConfig_PRINTER_POS.CurrentPRINTER_INTERFACE = Enum_PrintInterface.LPT) Then Exit Sub

            var_PrintIndex = PrintIndex
            var_PrintObject = inPrintObj
            var_PrintObject2 = AddParam
            var_PrintObject3 = AddParam2

            If p_print_info.CurrentPRINTER_INTERFACE = Enum_PrintInterface.DRIVER Then

                ' Margins are in hundredths of an inch, so zero puts the print area at the page
                ' edge.
                var_PageMargins = 0

                ' Each call disposes the previous document, dialog and fonts before making new
                ' ones, so GDI font handles do not pile up across prints.
                If PrintDocument1 IsNot Nothing Then PrintDocument1.Dispose()
                If PageSetupDialog1 IsNot Nothing Then PageSetupDialog1.Dispose()
                If v_Font_Normal IsNot Nothing Then v_Font_Normal.Dispose()
                If v_Font_Bold_1 IsNot Nothing Then v_Font_Bold_1.Dispose()
                If v_Font_Bold_2 IsNot Nothing Then v_Font_Bold_2.Dispose()

                PrintDocument1 = New System.Drawing.Printing.PrintDocument

                AddHandler PrintDocument1.PrintPage, AddressOf Print_Handler_PRINT

                PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog

                ' Once Document is set, the dialog's PrinterSettings are the document's own, so
                ' the printer name set below selects the document's printer.
                PageSetupDialog1.Document = PrintDocument1


                ' Font names and sizes come from settings, so a bad name or size makes the
                ' constructor throw and the job ends in the Catch.
                v_Font_Normal = New Font(p_print_info.WinCurrentPRINTER_FontNormal_NAME, p_print_info.WinCurrentPRINTER_FontNormal_Size, FontStyle.Regular)
                v_Font_Bold_1 = New Font(p_print_info.WinCurrentPRINTER_FontBold1_NAME, p_print_info.WinCurrentPRINTER_FontBold1_Size, FontStyle.Bold)
                v_Font_Bold_2 = New Font(p_print_info.WinCurrentPRINTER_FontBold2_NAME, p_print_info.WinCurrentPRINTER_FontBold2_Size, FontStyle.Bold)


                PrintDocument1.DefaultPageSettings.Margins.Left = var_PageMargins
                PrintDocument1.DefaultPageSettings.Margins.Right = var_PageMargins
                PrintDocument1.DefaultPageSettings.Margins.Top = var_PageMargins
                PrintDocument1.DefaultPageSettings.Margins.Bottom = var_PageMargins

                ' Character trimming cuts overflowing text at a character boundary; Far alignment
                ' right-aligns left-to-right text.
                strFormat_CENTERED.Alignment = StringAlignment.Center
                strFormat_CENTERED.Trimming = StringTrimming.Character

                strFormat_LEFT.Trimming = StringTrimming.Character
                strFormat_RIGHT.Trimming = StringTrimming.Character
                strFormat_RIGHT.Alignment = StringAlignment.Far

                ' The standard controller prints without the default progress dialog, and Print
                ' then runs on the calling thread.
                PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()

                ' Odabir Printera
                PageSetupDialog1.PrinterSettings.PrinterName = p_print_info.WinCurrentPRINTER_Name

                PrintDocument1.Print()


            Else

                ' LPT i COM
                Print_Handler_PRINT(inPrintObj, Nothing)

            End If

        Catch ex As Exception
            ' The error is logged with a fixed code and the exception text, and is not rethrown,
            ' so the caller sees no failure.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("403034043044" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region


#End Region

    '*******************************************************
    '*******************************************************
    '*******************************************************


#End Region

End Class
