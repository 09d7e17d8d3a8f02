''' <summary>
''' Lets the user choose up to five nested levels (A, 00, 00x0, 00x00, 00x00x0). Each level's choice
''' is held as a public SIFRA/NAZIV string pair that the caller reads after the dialog closes. Each
''' level is picked from a frm_Pub_LIST_SELECT_MEDIUM list. For every level below A, that list is
''' filled by Var_KPD_Obj using the SIFRA of the level directly above, so levels must be chosen
''' top-down, and choosing or clearing a level wipes every level beneath it. Input arrives either
''' from F1–F10 in KeyDown or from touch buttons routed by UltraButton_Select_Click, and Display_GUI
''' shows only one of these two sets of controls depending on the program type. Enter/OK and
''' Escape/Cancel end the dialog by setting DialogResult.
''' </summary>
Public Class frm_Rest_KPD_KATEGORIJE
    '*************************************
    'THIS IS A LINK OBJECT TO OTHER OBJECT
    '*************************************
    Public Var_KPD_Obj As cls_rest_KPD_SIFRARNIK
    '****************
    'END OF LINK TO
    '****************

    Public var_filter_A_SIFRA As String = ""
    ''' <summary>
    ''' Only the SIFRA half of each pair decides whether a level counts as set and is passed to the
    ''' next level's lookup; the NAZIV half is only shown next to it in the label.
    ''' </summary>
    Public var_filter_A_NAZIV As String = ""

    ''' <summary>
    ''' The SELECT and CLEAR methods keep the rule that a level holds a value only while every level
    ''' above it does, because setting or clearing a level also empties all levels below it. Code
    ''' that writes these public fields directly should keep that order and then call
    ''' Redisplay_FilterData so the labels match.
    ''' </summary>
    Public var_filter_00_SIFRA As String = ""
    Public var_filter_00_NAZIV As String = ""

    Public var_filter_00x0_SIFRA As String = ""
    Public var_filter_00x0_NAZIV As String = ""

    Public var_filter_00x00_SIFRA As String = ""
    Public var_filter_00x00_NAZIV As String = ""

    ''' <summary>
    ''' Deepest level: changing it never clears any other pair.
    ''' </summary>
    Public var_filter_00x00x0_SIFRA As String = ""
    Public var_filter_00x00x0_NAZIV As String = ""

    '*****************
    'SET STATIC TEXTS
    '*****************
    Public str_frm_KPD_Kategorije_Caption As String = "KATEGORIJE KPD ŠIFRARNIKA"
    ''' <summary>
    ''' These texts are public but are copied to the controls only by SetAllStaticStrings, which the
    ''' constructor already runs, so a caller that replaces them after New must call
    ''' SetAllStaticStrings again.
    ''' </summary>
    Public str_frm_KPD_Kategorije_Description As String = "Odaberite osnovnu kategoriju te podkategorije KPD šifri za koje želite prikaz u listi za odabir."

    Public str_frm_KPD_Kategorije_LblStat_1 As String = "Kategorija 1:"
    Public str_frm_KPD_Kategorije_LblStat_2 As String = "Kategorija 2:"
    Public str_frm_KPD_Kategorije_LblStat_3 As String = "Kategorija 3:"
    Public str_frm_KPD_Kategorije_LblStat_4 As String = "Kategorija 4:"
    Public str_frm_KPD_Kategorije_LblStat_5 As String = "Kategorija 5:"

    ''' <summary>
    ''' The legend matches the KeyDown mapping: for each level the odd F-key selects and the
    ''' following even F-key clears.
    ''' </summary>
    Public str_frm_KPD_Kategorije_Foptions_1 As String = "F1/F2- Odabir kategorije 1    F3/F4 - Odabir kategorije 2"
    Public str_frm_KPD_Kategorije_Foptions_2 As String = "F5/F6 - Odabir kategorije 3    F7/F8 - Odabir kategorije 4"
    Public str_frm_KPD_Kategorije_Foptions_3 As String = "F9/F10 - Odabir kategorije 5    ENTER - Odaberi    ESC - Odustani"

    ''' <summary>
    ''' Shown by each SELECT method below level A when the SIFRA of the level above is still empty,
    ''' instead of opening the picker.
    ''' </summary>
    Public str_frm_KPD_Kategorije_MsgBox_STABLO_POVISE_PRAZNO As String = "Akcija nije dozvoljena! Definirajte potrebne nad-kategorije!"


    ''' <summary>
    ''' Styling and visibility come first, then the static texts, then the value labels. At this
    ''' point every filter field still holds its empty default, so the value labels start blank, and
    ''' a caller that fills the fields after New must call Redisplay_FilterData itself.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            Call Display_GUI()

            Call SetAllStaticStrings()

            '**************************************
            'SET FORM INPUT DATA FROM FORM VARIABLE
            '**************************************
            Call Redisplay_FilterData()
            '*****************
            'END OF INPUT DATA
            '*****************

        Catch ex As Exception

            ' Every method here catches its own exceptions and logs them through
            ' mod_log_ErrorFileWrite with a fixed numeric code, followed by the exception text.
            ' Nothing is rethrown, so a failure part-way leaves the form partly set up but still
            ' open.
            Call mod_log_ErrorFileWrite("" & "54967000" & vbNewLine & ex.ToString)

        End Try

    End Sub


    '**************************************
    'SET FOCUS ON FORM LOAD WITH KEY OPTION
    '**************************************

    Private Sub frm_Rest_KPD_KATEGORIJE_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try

            ' Keyboard path used when the touch buttons are hidden; it calls the same StartOption_
            ' methods as the buttons, so both paths share the same level rules.
            Select Case e.KeyCode


                ' F1/F2 act on level A, F3/F4 on 00, F5/F6 on 00x0, F7/F8 on 00x00, and F9/F10 on
                ' 00x00x0.
                Case Keys.F1

                    Call StartOption_FILTER_A_SELECT()


                Case Keys.F2

                    Call StartOption_FILTER_A_CLEAR()


                Case Keys.F3

                    Call StartOption_FILTER_00_SELECT()


                Case Keys.F4

                    Call StartOption_FILTER_00_CLEAR()


                Case Keys.F5

                    Call StartOption_FILTER_00x0_SELECT()


                Case Keys.F6

                    Call StartOption_FILTER_00x0_CLEAR()


                Case Keys.F7

                    Call StartOption_FILTER_00x00_SELECT()


                Case Keys.F8

                    Call StartOption_FILTER_00x00_CLEAR()


                Case Keys.F9

                    Call StartOption_FILTER_00x00x0_SELECT()


                Case Keys.F10

                    Call StartOption_FILTER_00x00x0_CLEAR()


                ' Setting DialogResult on a form shown with ShowDialog closes it. The caller then
                ' reads the var_filter_ fields as they stand, including any levels left empty.
                Case Keys.Enter

                    Me.DialogResult = Windows.Forms.DialogResult.OK


                ' Cancel closes the form the same way. The fields are not rolled back here, so a
                ' caller that keeps the form object would still see any choices made before
                ' Escape.
                Case Keys.Escape

                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967001" & vbNewLine & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds all five value labels from the filter fields. Every SELECT and CLEAR method calls
    ''' it after changing state, so the labels always follow the fields.
    ''' </summary>
    Public Sub Redisplay_FilterData()

        Try

            '******************************
            'SET FILTER A DATA TO FORM TEXT
            '******************************
            If var_filter_A_SIFRA <> "" Then
                ' A level with SIFRA "01" and NAZIV "Abc" is shown as "(01) Abc". A set SIFRA with
                ' an empty NAZIV still shows "(01) ".
                lbl_filter_A.Text = "(" & var_filter_A_SIFRA & ") " & var_filter_A_NAZIV
            Else
                ' An empty SIFRA blanks the label even if the NAZIV field still holds text.
                lbl_filter_A.Text = ""
            End If
            '********************************
            'END OF SET FILTER A DATA TO FORM
            '********************************


            '*******************************
            'SET FILTER 00 DATA TO FORM TEXT
            '*******************************
            If var_filter_00_SIFRA <> "" Then
                lbl_filter_00.Text = "(" & var_filter_00_SIFRA & ") " & var_filter_00_NAZIV
            Else
                lbl_filter_00.Text = ""
            End If
            '***************************************
            'END OF SET FILTER 00 DATA TO FORM
            '***************************************


            '*******************************
            'SET FILTER 00x0 DATA TO FORM TEXT
            '*******************************
            If var_filter_00x0_SIFRA <> "" Then
                lbl_filter_00x0.Text = "(" & var_filter_00x0_SIFRA & ") " & var_filter_00x0_NAZIV
            Else
                lbl_filter_00x0.Text = ""
            End If
            '***************************************
            'END OF SET FILTER 00x0 DATA TO FORM
            '***************************************


            '*******************************
            'SET FILTER 00x00 DATA TO FORM TEXT
            '*******************************
            If var_filter_00x00_SIFRA <> "" Then
                lbl_filter_00x00.Text = "(" & var_filter_00x00_SIFRA & ") " & var_filter_00x00_NAZIV
            Else
                lbl_filter_00x00.Text = ""
            End If
            '***************************************
            'END OF SET FILTER 00x00 DATA TO FORM
            '***************************************


            '*******************************
            'SET FILTER 00x00x0 DATA TO FORM TEXT
            '*******************************
            If var_filter_00x00x0_SIFRA <> "" Then
                lbl_filter_00x00x0.Text = "(" & var_filter_00x00x0_SIFRA & ") " & var_filter_00x00x0_NAZIV
            Else
                lbl_filter_00x00x0.Text = ""
            End If
            '***************************************
            'END OF SET FILTER 00x00x0 DATA TO FORM
            '***************************************


            If var_filter_00x00x0_SIFRA <> "" Then
                lbl_filter_00x00x0.Text = "(" & var_filter_00x00x0_SIFRA & ") " & var_filter_00x00x0_NAZIV
            Else
                lbl_filter_00x00x0.Text = ""
            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967002" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Copies the public text fields into the caption, headline, row labels and F-key legends. It
    ''' must run after InitializeComponent because it writes to designer controls.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            Me.Text = str_frm_KPD_Kategorije_Caption
            ' The caption text is reused as the headline, so one field controls both.
            lbl_main.Text = str_frm_KPD_Kategorije_Caption

            lbl_description.Text = str_frm_KPD_Kategorije_Description

            lbl_stat_1.Text = str_frm_KPD_Kategorije_LblStat_1
            lbl_stat_2.Text = str_frm_KPD_Kategorije_LblStat_2
            lbl_stat_3.Text = str_frm_KPD_Kategorije_LblStat_3
            lbl_stat_4.Text = str_frm_KPD_Kategorije_LblStat_4
            lbl_stat_5.Text = str_frm_KPD_Kategorije_LblStat_5

            lab_F_options_1.Text = str_frm_KPD_Kategorije_Foptions_1
            lab_F_options_2.Text = str_frm_KPD_Kategorije_Foptions_2
            lab_F_options_3.Text = str_frm_KPD_Kategorije_Foptions_3

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967003" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the shared skin to every control and chooses between touch buttons and F-key
    ''' legends. It runs before the texts are set and reads varConfig_LICENCE_WORK, which must
    ''' already be set up when the form is constructed.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            '*************
            'SET GUI DATA
            '*************
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '****************
            'SET GUI MAIN TAG
            '****************
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            ' Headline and description get their own styles, separate from the row labels and
            ' value labels below.
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            '*******************
            'END OF SET GUI MAIN TAG
            '*******************

            '******************
            'SET GUI STATIC TAG
            '******************
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            '*********************
            'END OF SET GUI STATIC TAG
            '*********************

            '****************
            'SET GUI OBJ TAG
            '****************
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_A)
            ' The value labels that Redisplay_FilterData fills all share one style.
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00x0)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00x00)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00x00x0)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00x00x0)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_3)
            '************************
            'END OF SET GUI OBJ TAG
            '************************

            '*********************************
            'SET GUI ULTRA-BUTTON-OK CANCEL TAG
            '*********************************
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_select_A)
            ' All twelve UltraButtons get the same styling whether or not they end up visible.
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_clear_A)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_select_00)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_clear_00)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_select_00x0)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_clear_00x0)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_select_00x00)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_clear_00x00)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_select_00x00x0)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_clear_00x00x0)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            '***************
            'SET GUI VISIBLITY
            '***************
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                'PC: hide touch buttons, show key options
                btn_select_A.Visible = False
                btn_clear_A.Visible = False

                btn_select_00.Visible = False
                btn_clear_00.Visible = False

                btn_select_00x0.Visible = False
                btn_clear_00x0.Visible = False

                btn_select_00x00.Visible = False
                btn_clear_00x00.Visible = False

                btn_select_00x00x0.Visible = False
                btn_clear_00x00x0.Visible = False


                ' OK and Cancel are hidden too, so in PC mode the dialog can only be confirmed or
                ' dismissed through Enter and Escape in KeyDown.
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
                lab_F_options_3.Visible = True

            Else

                ' For any other program type it is the reverse: every touch button is shown and
                ' the three legend labels are hidden. The KeyDown handler stays wired in both
                ' cases.
                btn_select_A.Visible = True
                btn_clear_A.Visible = True

                btn_select_00.Visible = True
                btn_clear_00.Visible = True

                btn_select_00x0.Visible = True
                btn_clear_00x0.Visible = True

                btn_select_00x00.Visible = True
                btn_clear_00x00.Visible = True

                btn_select_00x00x0.Visible = True
                btn_clear_00x00x0.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
                lab_F_options_3.Visible = False


            End If
            '******************
            'END OF SET GUI VISIBILITY
            '******************
            '************************************
            'END OF SET GUI ULTRA-BUTTON-OK CANCEL TAG
            '************************************


        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967004" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Touch equivalent of Enter: it closes the dialog with OK.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click

        Try

            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967005" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Touch equivalent of Escape: it closes the dialog with Cancel.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click

        Try

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967006" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all ten select/clear buttons and routes by the control's Name, so the
    ''' names in the Case list must match the designer names exactly. A renamed button would fall
    ''' through without any action, because there is no Case Else.
    ''' </summary>
    Private Sub UltraButton_Select_Click(sender As Object, e As EventArgs) Handles btn_clear_A.Click, btn_clear_00.Click, btn_clear_00x0.Click, btn_clear_00x00.Click, btn_clear_00x00x0.Click, btn_select_A.Click, btn_select_00.Click, btn_select_00x0.Click, btn_select_00x00.Click, btn_select_00x00x0.Click

        Try

            ' The sender is cast to UltraButton; a control of any other type wired to this handler
            ' would throw here and the exception would be logged.
            Dim sender_object As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case sender_object.Name

                Case "btn_select_A" : Call StartOption_FILTER_A_SELECT()

                Case "btn_clear_A" : Call StartOption_FILTER_A_CLEAR()

                Case "btn_select_00" : Call StartOption_FILTER_00_SELECT()

                Case "btn_clear_00" : Call StartOption_FILTER_00_CLEAR()

                Case "btn_select_00x0" : Call StartOption_FILTER_00x0_SELECT()

                Case "btn_clear_00x0" : Call StartOption_FILTER_00x0_CLEAR()

                Case "btn_select_00x00" : Call StartOption_FILTER_00x00_SELECT()

                Case "btn_clear_00x00" : Call StartOption_FILTER_00x00_CLEAR()

                Case "btn_select_00x00x0" : Call StartOption_FILTER_00x00x0_SELECT()

                Case "btn_clear_00x00x0" : Call StartOption_FILTER_00x00x0_CLEAR()

            End Select


        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967007" & vbNewLine & ex.ToString)

        End Try

    End Sub

    '**********************
    'START OPTIONS FILTER A
    '**********************
    Public Sub StartOption_FILTER_A_SELECT()

        ' Top level. It needs no parent, so it never shows the message box; it only needs
        ' Var_KPD_Obj to be assigned before it is called.
        Try

            ' A fresh picker is created on every call, so no selection carries over between
            ' openings.
            Dim frm As New frm_Pub_LIST_SELECT_MEDIUM

            ' The enum tells the picker which level's layout to use. It is set before SetData,
            ' matching the order used in every SELECT method here.
            frm.enum_FormSelectMedData = Enum_SelectListMedium.KPD_TREE_A


            ' Level A is filled from the ready-made var_A_DataView rather than from a lookup keyed
            ' by a parent SIFRA like the lower levels.
            frm.SetData(Var_KPD_Obj.var_A_DataView)


            frm.ShowDialog()
            ' After the modal picker closes, this form is repainted and pending messages are
            ' processed before the result is read, so the area behind the picker redraws at once.
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            ' Only OK changes state; cancelling the picker leaves all five levels as they were.
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Level A reads columns named A_SIFRA and A_NAZIV, while the lower levels use
                ' names with a col_ prefix. Each name must match the columns of the view given to
                ' SetData.
                var_filter_A_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("A_SIFRA").Value)
                var_filter_A_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("A_NAZIV").Value)

                'reset all obj afte an object has been selected
                var_filter_00_SIFRA = ""
                ' A new top choice makes every lower choice meaningless, so all four lower levels
                ' are emptied, even when the same A row is picked again.
                var_filter_00_NAZIV = ""

                var_filter_00x0_SIFRA = ""
                var_filter_00x0_NAZIV = ""

                var_filter_00x00_SIFRA = ""
                var_filter_00x00_NAZIV = ""

                var_filter_00x00x0_SIFRA = ""
                var_filter_00x00x0_NAZIV = ""

                Call Redisplay_FilterData()

            End If


        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967008" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Does nothing when level A is already empty. Otherwise it empties A and every level below it.
    ''' </summary>
    Public Sub StartOption_FILTER_A_CLEAR()

        Try


            If var_filter_A_SIFRA <> "" Then

                var_filter_A_SIFRA = ""
                var_filter_A_NAZIV = ""

                var_filter_00_SIFRA = ""
                var_filter_00_NAZIV = ""

                var_filter_00x0_SIFRA = ""
                var_filter_00x0_NAZIV = ""

                var_filter_00x00_SIFRA = ""
                var_filter_00x00_NAZIV = ""

                var_filter_00x00x0_SIFRA = ""
                var_filter_00x00x0_NAZIV = ""

                ' Labels are refreshed only when something was actually cleared.
                Call Redisplay_FilterData()

            End If


        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967009" & vbNewLine & ex.ToString)

        End Try

    End Sub
    '*************************
    'END OF START OPTIONS FILTER A
    '*************************

    '************************
    'START OPTIONS FILTER 00
    '************************
    Public Sub StartOption_FILTER_00_SELECT()

        Try

            ' Level 00 can be chosen only once level A is set, because its list is looked up by
            ' var_filter_A_SIFRA.
            If var_filter_A_SIFRA <> "" Then

                ' The table comes from Var_KPD_Obj for the current A SIFRA. Its DefaultView is
                ' what the picker shows, so any sort or filter already on that view carries
                ' through.
                Dim Data_OBJ As DataTable = Var_KPD_Obj.Get_Kategorije_Datatable_00_BySifra(var_filter_A_SIFRA)

                'display GUI list
                Dim frm As New frm_Pub_LIST_SELECT_MEDIUM

                ' KPD_TREE_00 must match the col_00_ column names read back below.
                frm.enum_FormSelectMedData = Enum_SelectListMedium.KPD_TREE_00

                frm.SetData(Data_OBJ.DefaultView)


                frm.ShowDialog()
                Me.Refresh()
                Windows.Forms.Application.DoEvents()

                If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' On OK the chosen row's SIFRA and NAZIV are converted to text through
                    ' mod_convert_data_DB_To_APP_Get_TEXT before being stored.
                    var_filter_00_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("col_00_SIFRA").Value)
                    var_filter_00_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("col_00_NAZIV").Value)

                    'reset all obj afte an object has been selected
                    var_filter_00x0_SIFRA = ""
                    ' Emptying 00x0 and below keeps deeper choices from pointing at a 00 value
                    ' that is no longer selected. Level A is left untouched.
                    var_filter_00x0_NAZIV = ""

                    var_filter_00x00_SIFRA = ""
                    var_filter_00x00_NAZIV = ""

                    var_filter_00x00x0_SIFRA = ""
                    var_filter_00x00x0_NAZIV = ""

                    Call Redisplay_FilterData()

                End If

            Else

                ' With no parent value the picker is not opened. The timed message box is shown
                ' modally and no state changes.
                Dim msg As New frm_Pub_MESSAGEBOX_TIMER(str_frm_KPD_Kategorije_MsgBox_STABLO_POVISE_PRAZNO, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967010" & vbNewLine & ex.ToString)

        End Try


    End Sub


    Public Sub StartOption_FILTER_00_CLEAR()

        Try

            ' When 00 is already empty, nothing changes. Otherwise it empties 00, 00x0, 00x00 and
            ' 00x00x0, and keeps A.
            If var_filter_00_SIFRA <> "" Then

                var_filter_00_SIFRA = ""
                var_filter_00_NAZIV = ""

                var_filter_00x0_SIFRA = ""
                var_filter_00x0_NAZIV = ""

                var_filter_00x00_SIFRA = ""
                var_filter_00x00_NAZIV = ""

                var_filter_00x00x0_SIFRA = ""
                var_filter_00x00x0_NAZIV = ""

                Call Redisplay_FilterData()

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967011" & vbNewLine & ex.ToString)

        End Try

    End Sub
    '******************************
    'END OF START OPTIONS FILTER 00
    '******************************

    '*************************
    'START OPTIONS FILTER 00x0
    '*************************
    Public Sub StartOption_FILTER_00x0_SELECT()

        Try

            ' Level 00x0 is gated on 00 and looked up by var_filter_00_SIFRA.
            If var_filter_00_SIFRA <> "" Then

                ' Here the lookup key is the 00 SIFRA, one level up. Level A is not passed.
                Dim Data_OBJ As DataTable = Var_KPD_Obj.Get_Kategorije_Datatable_00x0_BySifra(var_filter_00_SIFRA)

                'display GUI list
                Dim frm As New frm_Pub_LIST_SELECT_MEDIUM

                frm.enum_FormSelectMedData = Enum_SelectListMedium.KPD_TREE_00x0

                frm.SetData(Data_OBJ.DefaultView)


                frm.ShowDialog()
                Me.Refresh()
                Windows.Forms.Application.DoEvents()

                If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The stored values come from the col_00x0_ columns of the picked row.
                    var_filter_00x0_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("col_00x0_SIFRA").Value)
                    var_filter_00x0_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("col_00x0_NAZIV").Value)

                    'reset all obj afte an object has been selected

                    var_filter_00x00_SIFRA = ""
                    ' Only 00x00 and 00x00x0 are emptied. A and 00 stay as they are.
                    var_filter_00x00_NAZIV = ""

                    var_filter_00x00x0_SIFRA = ""
                    var_filter_00x00x0_NAZIV = ""

                    Call Redisplay_FilterData()

                End If

            Else

                ' Same blocked-action message as level 00, shown when 00 is empty.
                Dim msg As New frm_Pub_MESSAGEBOX_TIMER(str_frm_KPD_Kategorije_MsgBox_STABLO_POVISE_PRAZNO, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967012" & vbNewLine & ex.ToString)

        End Try


    End Sub


    Public Sub StartOption_FILTER_00x0_CLEAR()

        Try


            ' When 00x0 is already empty, nothing changes. Otherwise it empties 00x0 and both
            ' deeper levels.
            If var_filter_00x0_SIFRA <> "" Then

                var_filter_00x0_SIFRA = ""
                var_filter_00x0_NAZIV = ""

                var_filter_00x00_SIFRA = ""
                var_filter_00x00_NAZIV = ""

                var_filter_00x00x0_SIFRA = ""
                var_filter_00x00x0_NAZIV = ""

                Call Redisplay_FilterData()

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967013" & vbNewLine & ex.ToString)

        End Try

    End Sub
    '******************************
    'END OF START OPTIONS FILTER 00x0
    '******************************


    '*************************
    'START OPTIONS FILTER 00x00
    '*************************
    Public Sub StartOption_FILTER_00x00_SELECT()

        Try

            ' Level 00x00 is gated on 00x0 and looked up by var_filter_00x0_SIFRA.
            If var_filter_00x0_SIFRA <> "" Then

                ' The lookup key is the 00x0 SIFRA.
                Dim Data_OBJ As DataTable = Var_KPD_Obj.Get_Kategorije_Datatable_00x00_BySifra(var_filter_00x0_SIFRA)

                'display GUI list
                Dim frm As New frm_Pub_LIST_SELECT_MEDIUM

                frm.enum_FormSelectMedData = Enum_SelectListMedium.KPD_TREE_00x00

                frm.SetData(Data_OBJ.DefaultView)


                frm.ShowDialog()
                Me.Refresh()
                Windows.Forms.Application.DoEvents()

                If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The stored values come from the col_00x00_ columns of the picked row.
                    var_filter_00x00_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("col_00x00_SIFRA").Value)
                    var_filter_00x00_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("col_00x00_NAZIV").Value)

                    'reset all obj afte an object has been selected

                    var_filter_00x00x0_SIFRA = ""
                    ' Only the last level lies below 00x00, so it is the only one emptied.
                    var_filter_00x00x0_NAZIV = ""

                    Call Redisplay_FilterData()

                End If

            Else

                ' Shown when 00x0 is empty, for example right after 00 was changed or cleared.
                Dim msg As New frm_Pub_MESSAGEBOX_TIMER(str_frm_KPD_Kategorije_MsgBox_STABLO_POVISE_PRAZNO, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967014" & vbNewLine & ex.ToString)

        End Try


    End Sub


    Public Sub StartOption_FILTER_00x00_CLEAR()

        Try

            ' When 00x00 is already empty, nothing changes. Otherwise it empties 00x00 and
            ' 00x00x0.
            If var_filter_00x00_SIFRA <> "" Then

                var_filter_00x00_SIFRA = ""
                var_filter_00x00_NAZIV = ""

                var_filter_00x00x0_SIFRA = ""
                var_filter_00x00x0_NAZIV = ""

                Call Redisplay_FilterData()

            End If
        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967015" & vbNewLine & ex.ToString)

        End Try

    End Sub
    '******************************
    'END OF START OPTIONS FILTER 00x00
    '******************************

    '*************************
    'START OPTIONS FILTER 00x00x0
    '*************************
    Public Sub StartOption_FILTER_00x00x0_SELECT()

        Try

            ' The deepest level is gated on 00x00 and looked up by var_filter_00x00_SIFRA.
            If var_filter_00x00_SIFRA <> "" Then

                ' The lookup key is the 00x00 SIFRA.
                Dim Data_OBJ As DataTable = Var_KPD_Obj.Get_Kategorije_Datatable_00x00x0_BySifra(var_filter_00x00_SIFRA)

                'display GUI list
                Dim frm As New frm_Pub_LIST_SELECT_MEDIUM

                frm.enum_FormSelectMedData = Enum_SelectListMedium.KPD_TREE_00x00x0

                frm.SetData(Data_OBJ.DefaultView)


                frm.ShowDialog()
                Me.Refresh()
                Windows.Forms.Application.DoEvents()

                If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The stored values come from the col_00x00x0_ columns of the picked row.
                    var_filter_00x00x0_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("col_00x00x0_SIFRA").Value)
                    var_filter_00x00x0_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("col_00x00x0_NAZIV").Value)

                    ' No level lies below this one, so only the labels are refreshed.
                    Call Redisplay_FilterData()

                End If

            Else

                ' Shown when 00x00 is empty.
                Dim msg As New frm_Pub_MESSAGEBOX_TIMER(str_frm_KPD_Kategorije_MsgBox_STABLO_POVISE_PRAZNO, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967016" & vbNewLine & ex.ToString)

        End Try


    End Sub


    Public Sub StartOption_FILTER_00x00x0_CLEAR()

        Try

            ' When the deepest level is already empty, nothing changes. Otherwise only that level
            ' is emptied, because nothing depends on it.
            If var_filter_00x00x0_SIFRA <> "" Then

                var_filter_00x00x0_SIFRA = ""
                var_filter_00x00x0_NAZIV = ""

                Call Redisplay_FilterData()

            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite("" & "54967017" & vbNewLine & ex.ToString)

        End Try

    End Sub
    '******************************
    'END OF START OPTIONS FILTER 00x00x0
    '******************************

End Class
