' Shows a prepared article export as a data table in a grid and as XML text in a text box, and
' lets the user save that XML to a file. The constructor only sets captions and styling. A caller
' must then pass an export object to SetData, because StartOptions_SAVE_XML reads its XML string.
' Saving starts from F5 or the save button, and Escape or Cancel end the dialog by setting
' DialogResult. InitDir remembers the last folder chosen, so later saves from the same form
' instance open there.
Imports System.IO
Imports System.Text

Public Class frm_Service_Ext_BluePOS_EXPORT_XML_ARTIKLI


    '==============================================================================================================
    '   CLASS VARIABLES
    '==============================================================================================================
    Public CurObj As cls_ext_export_artikli
    ''' <summary>
    ''' Starting folder for the save dialog. It begins at C:\ and is replaced by the folder of each
    ''' file the user confirms.
    ''' </summary>
    Private InitDir As String = "C:\"


    '==============================================================================================================
    '   CONSTRUCTOR
    '==============================================================================================================
    Public Sub New()

        ' Each method in this form wraps its body in Try and logs failures with its own numeric
        ' code instead of rethrowing, so a failure here leaves a partly initialised form rather
        ' than stopping construction.
        Try
            ' This call is required by the designer.
            Call InitializeComponent()

            '    Add any initialization after the InitializeComponent() call.
            Call txt_xml.Clear()
            ' Captions are assigned before Display_GUI styles and shows or hides the same
            ' controls; program-type visibility is decided only once, here.
            Call SetAllStaticStrings()
            Call Display_GUI()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34005450400" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '==============================================================================================================
    '   KEY EVENTS
    '==============================================================================================================
    Private Sub frm_External_Export_XML_Artikli_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            ' F5 runs the same save as the save button. Escape sets DialogResult to Cancel, which
            ' closes the form when it was opened with ShowDialog.
            Select Case e.KeyCode
                Case Keys.F5
                    Call StartOptions_SAVE_XML()
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34005450401" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '==============================================================================================================
    '   FORM STATIC METHODS
    '==============================================================================================================
    Public Sub SetAllStaticStrings()

        Try
            '================================================================================
            Me.Text = frmExt_Artikli_Headline
            Me.lbl_headline.Text = frmExt_Artikli_Headline
            ' The count label stays blank until SetData writes the row count into it.
            Me.lbl_article_nr.Text = ""
            Me.lbl_title_GRID.Text = frmExt_Artikli_Title_Grid
            Me.lbl_title_XML.Text = frmExt_Artikli_Title_XML
            Me.lab_F_options.Text = frmExt_Artikli_Lbl_Foptions
            '================================================================================
            Me.UltraButton_save_XML.Text = str_Btn_SAVE_XML
            '================================================================================


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34005450402" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Binds an export object to the form. The count label shows the caption followed by the row
    ''' total, so a table of 25 rows gives the caption and " 25". Assigning the grid's DataSource
    ''' raises InitializeLayout, which chooses and formats the visible columns.
    ''' </summary>
    Public Sub SetData(inObj As cls_ext_export_artikli)

        Try
            Me.CurObj = inObj
            Me.lbl_article_nr.Text = frmExt_Artikli_ArticleNr & " " & Me.CurObj.var_DTable_Artikli.Rows.Count
            Me.UltraGrid_Main.DataSource = Me.CurObj.var_DTable_Artikli
            ' The text box only displays the XML. Saving reads CurObj.var_XML_Artikli again, so
            ' edits typed into the box are not written to the file.
            Me.txt_xml.Text = Me.CurObj.var_XML_Artikli
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34005450403" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub StartOptions_SAVE_XML()

        Try
            ' VB string equality treats Nothing as equal to "", so an XML value of Nothing also
            ' takes this error branch and no dialog opens.
            If Me.CurObj.var_XML_Artikli = "" Then
                Dim MsgBox = New frm_Pub_MESSAGEBOX(in_message:=frmExt_Artikli_MsgBox_LOG_EMPTY, in_enumMsgBox:=mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                MsgBox.ShowDialog()
            Else


                '=========================================================================
                Dim MyXMLFile As New System.Windows.Forms.SaveFileDialog()
                MyXMLFile.Filter = "Blue POS Artikli XML File(*.xml)|*.xml"
                MyXMLFile.InitialDirectory = Me.InitDir
                MyXMLFile.FilterIndex = 1
                ' RestoreDirectory puts the process working directory back after the dialog
                ' closes, so the chosen folder is kept only through InitDir.
                MyXMLFile.RestoreDirectory = True
                ' The suggested file name is object type, underscore, object name and the fixed
                ' suffix, with every space then removed. For example, type "Caffe Bar" and name
                ' "Centar" give "CaffeBar_Centar" followed by the suffix.
                Dim FileNameString As String = mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_ObjectType.Trim()
                FileNameString = FileNameString + "_" + mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_ObjectName.Trim()
                FileNameString += "_BluePOS_Artikli.xml"
                FileNameString = FileNameString.Replace(" ", "") 'Remove all empty spaces
                MyXMLFile.FileName = FileNameString

                If MyXMLFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Repaints the form and processes pending messages so the area the dialog
                    ' covered is redrawn before the blocking file write.
                    Call Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()
                    'Update current path for viewing purposes
                    Me.InitDir = GetFileDirectoryFromFullPath(MyXMLFile.FileName)

                    Dim stream_writerXML As StreamWriter = Nothing
                    Try
                        ' False means an existing file is overwritten, not appended to. The text
                        ' is encoded with Windows code page 1250, and characters that code page
                        ' lacks are replaced by the encoder's fallback character.
                        stream_writerXML = New StreamWriter(MyXMLFile.FileName, False, Encoding.GetEncoding(1250))
                        stream_writerXML.Write(Me.CurObj.var_XML_Artikli)
                        stream_writerXML.Close()
                        ' The success message includes the full path that was written.
                        Dim MsgBox = New frm_Pub_MESSAGEBOX(in_message:=(frmExt_Artikli_MsgBox_DATOTEKA & " " & MyXMLFile.FileName & " " & frmExt_Artikli_MsgBox_JE_USPJESNO_KREIRANA), in_enumMsgBox:=mod_CONSTANTS.Enum_MessageBox.MSG_INFO)
                        MsgBox.ShowDialog()
                    Catch ex As Exception
                        ' Write errors are shown with only the exception message and are not
                        ' logged. The outer handler both shows and logs the full exception text.
                        Dim MsgBox = New frm_Pub_MESSAGEBOX(in_message:=frmExt_Artikli_MsgBox_ERROR_SAVING_FILE & " " & ex.Message, in_enumMsgBox:=mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                        MsgBox.ShowDialog()
                    End Try
                    ' Runs after both success and failure. On success the writer was already
                    ' flushed and closed above, so this only releases the file after a failed
                    ' write.
                    Try
                        ' Close the output file.
                        stream_writerXML.Close()
                    Catch ex As Exception

                    End Try
                End If
                '=========================================================================

            End If

        Catch ex As Exception
            ' Anything failing outside the file write, such as CurObj being Nothing or the dialog
            ' failing, is shown to the user with the full exception text and then logged.
            Dim MsgBox = New frm_Pub_MESSAGEBOX(in_message:=ex.ToString, in_enumMsgBox:=mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            Call mod_log_ErrorFileWrite("34005450404" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Applies the shared styling helpers to every label, button, the text box and the grid, then
    ''' sets which controls are visible based on the configured program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            Me.BackColor = Color.Black
            SET_GUI_FORMS_LABEL_HEADLINE(inlabel:=Me.lbl_headline)
            SET_GUI_FORMS_LABEL_COUNT(inlabel:=Me.lbl_article_nr)
            SET_GUI_FORMS_LABEL_STATIC(inlabel:=Me.lbl_title_GRID)
            SET_GUI_FORMS_LABEL_STATIC(inlabel:=Me.lbl_title_XML)
            SET_GUI_FORMS_LABEL_F_OPTIONS(inlabel:=Me.lab_F_options)


            Call SET_GUI_FORMS_TEXTBOX_XML(inTextBox:=Me.txt_xml)

            SET_GUI_FORMS_ULTRA_BUTTON(inButton:=Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(inButton:=Me.UltraButton_down)

            SET_GUI_FORMS_ULTRA_BUTTON(inButton:=Me.UltraButton_save_XML)
            SET_GUI_FORMS_ULTRA_BUTTON(inButton:=Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_GRID(inObj:=Me.UltraGrid_Main)


            'STANDARD POS
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.Panel_Bottom_Buttons.Visible = False

                Me.UltraButton_save_XML.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False


                Me.lab_F_options.Visible = True
            Else
                'TOUCH POS
                Me.Panel_Bottom_Buttons.Visible = True

                Me.UltraButton_save_XML.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True


                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34005450405" & vbNewLine & ex.ToString)
        End Try

    End Sub


    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            ' Marks the newly activated row as selected so the highlight follows keyboard moves
            ' and the up and down buttons.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34005450406" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            ' Every column starts hidden and read-only. Only the columns named below are then
            ' given header text, width, alignment and position. These names must match the
            ' DataTable's column names.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(inGrid:=Me.UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            ' Two header lines are needed because several headers below join two captions with
            ' vbNewLine.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="ar_sifra", Column_HeaderText:=str_GridHeader_SIFRA, Column_Format:="", Column_Width:=CStr(70), Column_Row_Align:=Infragistics.Win.HAlign.Left, Column_Header_Align:=Infragistics.Win.HAlign.Left, Column_VisiblePosition:=0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="ar_naziv", Column_HeaderText:=str_GridHeader_NAZIV_ARTIKLA, Column_Format:="", Column_Width:=CStr(200), Column_Row_Align:=Infragistics.Win.HAlign.Left, Column_Header_Align:=Infragistics.Win.HAlign.Left, Column_VisiblePosition:=1)
            ' N2 shows prices with two decimals, so 12.5 displays as 12.50.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="ar_cijena", Column_HeaderText:=str_GridHeader_CIJENA, Column_Format:="N2", Column_Width:=CStr(70), Column_Row_Align:=Infragistics.Win.HAlign.Right, Column_Header_Align:=Infragistics.Win.HAlign.Right, Column_VisiblePosition:=2)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="gpdv_name", Column_HeaderText:=str_GridHeader_PDV + vbNewLine + str_GridHeader_POREZ, Column_Format:="", Column_Width:=CStr(90), Column_Row_Align:=Infragistics.Win.HAlign.Right, Column_Header_Align:=Infragistics.Win.HAlign.Right, Column_VisiblePosition:=3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="gpdv_postotak", Column_HeaderText:=str_GridHeader_PDV + vbNewLine + str_GridHeader_POSTOTAK, Column_Format:="N2", Column_Width:=CStr(60), Column_Row_Align:=Infragistics.Win.HAlign.Right, Column_Header_Align:=Infragistics.Win.HAlign.Right, Column_VisiblePosition:=4)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="gpnp_name", Column_HeaderText:=str_GridHeader_PNP + vbNewLine + str_GridHeader_POREZ, Column_Format:="", Column_Width:=CStr(90), Column_Row_Align:=Infragistics.Win.HAlign.Right, Column_Header_Align:=Infragistics.Win.HAlign.Right, Column_VisiblePosition:=5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="gpnp_postotak", Column_HeaderText:=str_GridHeader_PNP + vbNewLine + str_GridHeader_POSTOTAK, Column_Format:="N2", Column_Width:=CStr(60), Column_Row_Align:=Infragistics.Win.HAlign.Right, Column_Header_Align:=Infragistics.Win.HAlign.Right, Column_VisiblePosition:=6)


            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="syak_name", Column_HeaderText:=str_GridHeader_KATEG, Column_Format:="", Column_Width:=CStr(70), Column_Row_Align:=Infragistics.Win.HAlign.Right, Column_Header_Align:=Infragistics.Win.HAlign.Right, Column_VisiblePosition:=7)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="sypk_name", Column_HeaderText:=str_GridHeader_GRUPA_PICA, Column_Format:="", Column_Width:=CStr(140), Column_Row_Align:=Infragistics.Win.HAlign.Right, Column_Header_Align:=Infragistics.Win.HAlign.Right, Column_VisiblePosition:=8)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="mi_oznaka", Column_HeaderText:=str_GridHeader_LOK_ISP_1 + vbNewLine + str_GridHeader_LOK_ISP_2, Column_Format:="", Column_Width:=CStr(70), Column_Row_Align:=Infragistics.Win.HAlign.Right, Column_Header_Align:=Infragistics.Win.HAlign.Right, Column_VisiblePosition:=9)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGridMain:=Me.UltraGrid_Main, Column_Name:="ga_name", Column_HeaderText:=str_GridHeader_GRUPA_ARTIKALA_1 + vbNewLine + str_GridHeader_GRUPA_ARTIKALA_2, Column_Format:="", Column_Width:=CStr(100), Column_Row_Align:=Infragistics.Win.HAlign.Right, Column_Header_Align:=Infragistics.Win.HAlign.Right, Column_VisiblePosition:=10)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34005450407" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Up and down share this handler. The clicked button's Name, "UltraButton_up" or
    ''' "UltraButton_down", is passed to the grid helper that moves the active row.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = sender
            Call mod_ultra_grid_NavigateBtnPresseed(inGrid:=Me.UltraGrid_Main, ButtonName:=btn.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34005450408" & vbNewLine & ex.ToString)
        End Try

    End Sub


    '==============================================================================================================
    '   FORM BUTTONS CLICK ACTIONS
    '==============================================================================================================
    Private Sub UltraButton_All_Click(sender As Object, e As System.EventArgs) Handles UltraButton_save_XML.Click, UltraButton_Cancel.Click

        Try
            Dim ULTRAbtn As Infragistics.Win.Misc.UltraButton = sender


            ' Dispatches on the control Name string, so a button renamed in the designer no longer
            ' matches any case, and its click then does nothing.
            Select Case (ULTRAbtn.Name)
                Case "UltraButton_save_XML"
                    Call StartOptions_SAVE_XML()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34005450409" & vbNewLine & ex.ToString)
        End Try

    End Sub


End Class
