' Settings dialog that shows the active UI language and lets the user switch among three fixed
' languages through a small list-selection form. The constructor styles the controls, stores the
' main form, builds the language table and sets captions, in that order. A change is started by F6
' or the touch button. It writes the chosen index to the global language config, applies that
' language's strings, saves the config to a file, then re-captions this form, the shared forms and
' the main form's user controls. ESC or Cancel close the dialog with a Cancel result.
Imports System.Windows.Forms
Imports Infragistics.Win

Public Class frm_Service_Pod_Dod_JEZIK

#Region "VARIABLES AND FORMS"

    ''' <summary>
    ''' Built once in the constructor from the language names current at that moment; nothing in
    ''' this class rebuilds it after a language change.
    ''' </summary>
    Private DTable_Language As DataTable
    ''' <summary>
    ''' Read only after a successful language change, to re-caption the main form's user controls,
    ''' so it must be set by then.
    ''' </summary>
    Private parentFrm As frm_MAIN

#End Region 'VARIABLES AND FORMS

#Region "SUB NEW AND KEY_EVENT_HANDLERS"

    ''' <summary>
    ''' Display_GUI runs before parentFrm and the table are assigned; it reads only global skin and
    ''' licence settings. Any exception is logged, so a failure leaves the form partly initialised
    ''' rather than failing construction.
    ''' </summary>
    Public Sub New(ByVal in_parentFrm As frm_MAIN)
        Try

            ' This call is required by the Windows Form Designer.
            Me.InitializeComponent()


            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            'SET PARENT FORM
            parentFrm = in_parentFrm

            'DATA TABLE
            DTable_Language = Get_Language_DataTable()

            'set strings
            SetAllStaticStrings()


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006500" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Podesavanje_Language_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Setting DialogResult on a modally shown form closes it, so ESC behaves like the
            ' Cancel button.
            If e.KeyCode = Keys.Escape Then
                'handle ESC cancel
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F6 Then
                ' Keyboard route to the same change as the touch button, which is hidden in PC
                ' mode.
                StartOption_IZMJENA_JEZIKA()
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006501" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

#End Region 'SUB NEW AND KEY_EVENT_HANDLERS

#Region "SET STRINGS"
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_Podes_Jezik_Caption
            lbl_description.Text = str_Podes_Jezik_Description
            lbl_stat1.Text = str_Podes_Jezik_LblStat_1
            lab_F_options.Text = frm_Podes_Jezik_Foptions

            UltraButton_IzmjenaJezika.Text = str_Btn_IZMJENA_JEZIKA

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006502" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
#End Region 'SET STRINGS

#Region "GET DATA TABLE"
    ''' <summary>
    ''' Rows are read back by the column names LangIndex and LangName in StartOption_IZMJENA_JEZIKA.
    ''' The indexes 1, 2 and 3 match the branches there and in InitCurrentConfig. On an exception
    ''' the partly filled table is returned instead of Nothing.
    ''' </summary>
    Public Function Get_Language_DataTable() As DataTable
        Dim tmpDTable As New DataTable
        Try

            tmpDTable.Columns.Add("LangIndex", Type.GetType("System.Int32"))
            tmpDTable.Columns.Add("LangName", Type.GetType("System.String"))

            tmpDTable.Rows.Add(1, str_Podes_Jezik_CROATIAN)
            tmpDTable.Rows.Add(2, str_Podes_Jezik_ENGLISH)
            tmpDTable.Rows.Add(3, str_Podes_Jezik_ITALIAN)

            Return tmpDTable

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006503" & ControlChars.NewLine & ex.ToString)
            Return tmpDTable
        End Try
    End Function
#End Region 'GET DATA TABLE

#Region "INIT CURRENT CONFIG"
    Public Sub InitCurrentConfig()
        Try

            ' Any index other than 1 or 2 falls to Italian. For example, an index of 0 or 5 shows
            ' the Italian name and flag.
            If varConfig_LANGUAGE.Language_Index = 1 Then
                'SET LBL JEZIK TEXT
                lbl_language.Text = str_Podes_Jezik_CROATIAN
                pic_lang_cro.Visible = True
                pic_lang_en.Visible = False
                pic_lang_ita.Visible = False

            ElseIf varConfig_LANGUAGE.Language_Index = 2 Then
                'SET LBL JEZIK TEXT
                lbl_language.Text = str_Podes_Jezik_ENGLISH
                pic_lang_cro.Visible = False
                pic_lang_en.Visible = True
                pic_lang_ita.Visible = False

            Else
                'SET LBL JEZIK TEXT
                lbl_language.Text = str_Podes_Jezik_ITALIAN
                pic_lang_cro.Visible = False
                pic_lang_en.Visible = False
                pic_lang_ita.Visible = True
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006504" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
#End Region 'INIT CURRENT CONFIG

#Region "GUI DISPLAY"

    ''' <summary>
    ''' PC mode hides both on-screen buttons and shows the function-key hint label; every other
    ''' program type does the reverse.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzmjenaJezika)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'SET IZMJENA JEZIKA I CANCEL BUTTONS VISIBLE 
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'PC
                UltraButton_IzmjenaJezika.Visible = False
                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
            Else
                'TOUCH
                UltraButton_IzmjenaJezika.Visible = True
                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006505" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

#End Region 'GUI DISPLAY

#Region "BUTTONS"

    Private Sub UltraButton_IzmjenaJezika_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_IzmjenaJezika.Click
        Try

            StartOption_IZMJENA_JEZIKA()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006507" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try

            'CANCEL
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3006508" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

#End Region 'BUTTONS

#Region "START OPTION - IZMJENA JEZIKA"

    Public Sub StartOption_IZMJENA_JEZIKA()
        Try

            'Create new select from list form
            Using frm As New frm_Pub_LIST_SELECT_SMALL
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.LANGUAGE

            'set data
            frm.SetData(DTable_Language)

            'show form
            frm.ShowDialog()

            'Check dialog result
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                'OK
                'repaint
                Me.Refresh()
                ' Repaints this form after the list dialog closes, before the longer re-captioning
                ' work below.
                Application.DoEvents()

                'get selected item value
                Dim tmpLngIndex As Integer = CInt(frm.sel_SortByRow.Cells("LangIndex").Value)
                Dim tmpLngName As String = CStr(frm.sel_SortByRow.Cells("LangName").Value)

                'SET CONFIG VARIABLE LANGUAGE
                varConfig_LANGUAGE.Language_Index = tmpLngIndex

                'SET LANGUAGE GLOBALY
                If varConfig_LANGUAGE.Language_Index = 1 Then
                    SetLanguage_CROATIAN()
                ElseIf varConfig_LANGUAGE.Language_Index = 2 Then
                    SetLanguage_ENGLISH()
                Else
                    SetLanguage_ITALIAN()
                End If

                'SAVE CONFIG VARIABLES - WRITE TO FILE
                Call modFile_SaveObject_Serialized(varConfig_LANGUAGE, app_directory & "\" & str_CONFIG_FILE_NAME_Language)

                'GUI SET info
                Call InitCurrentConfig()

                'set strings
                Call SetAllStaticStrings()


                'Call all static forms strings
                memFrm_Artikli.SetAllStaticStrings()
                memFrm_Calculator.SetAllStaticStrings()
                memFrm_Calendar.SetAllStaticStrings()
                memFrm_Izvj_SelectDay.SetAllStaticStrings()
                memFrm_Izvj_SelectPeriod.SetAllStaticStrings()
                memFrm_Touch_Keyboard_NUMBER.SetAllStaticStrings()
                memFrm_Touch_Keyboard_FULL.SetAllStaticStrings()

                'BLUE POS SERVER
                If memFrm_BluePOSserver IsNot Nothing Then
                    memFrm_BluePOSserver.SetAllStaticStrings()
                End If

                ' PC mode refreshes UC_Konobar; any other mode refreshes UC_Konobar_TOUCH and also
                ' UC_Admin.
                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    parentFrm.UC_Konobar.SetAllStaticStrings()
                    parentFrm.UC_Login.SetAllStaticStrings()
                    parentFrm.UC_Stol.SetAllStaticStrings()
                Else
                    parentFrm.UC_Konobar_TOUCH.SetAllStaticStrings()
                    parentFrm.UC_Login.SetAllStaticStrings()
                    parentFrm.UC_Stol.SetAllStaticStrings()
                    parentFrm.UC_Admin.SetAllStaticStrings()
                End If

                ' Called last, so the main form's fiscalisation display is refreshed after the new
                ' language has been applied.
                parentFrm.DisplayFiskalizacijaInfo()

            End If
            End Using


        Catch ex As Exception
            ' Steps that finished before an exception stay done. For example, the config may
            ' already be saved while some forms still show the old language.
            Call mod_log_ErrorFileWrite("3006509" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

#End Region 'START OPTION - IZMJENA JEZIKA

End Class
