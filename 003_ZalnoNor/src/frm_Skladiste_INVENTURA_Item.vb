' Dialog form that shows and edits one cls_sklad_INVENTURA_Item: its header labels, a grid bound
' to the item's SirovineList_DView, and four totals recomputed through Recalculate_TOTAL. Callers
' set enum_FormMode and enum_ExitPoruka first and then call SetData, because SetData reads the
' mode to choose the button layout before it applies the default sort. In read-only mode only
' sorting, printing and closing can be reached. Buttons and function keys both lead to the
' StartOption_ methods, which open helper dialogs or background progress forms and set IsFormDirty
' when rows or the header change. Closing goes through FormClosing, which may prompt and call
' StartOption_EXIT to insert or update the record through var_DatabaseObject.
' StartOption_KNJIZENJE and StartOption_PONISTI_INVENTURU write or delete directly and then close
' without any prompt.
Imports ZalnoNor.mod_CONSTANTS

Public Class frm_Skladiste_INVENTURA_Item

    ''' <summary>
    ''' The record being edited. SetData assigns it, and it is replaced by the object returned from
    ''' an insert when ID is -1, so later saves update that stored record instead of inserting
    ''' again.
    ''' </summary>
    Public Current_Obj As cls_sklad_INVENTURA_Item
    ''' <summary>
    ''' Item list loaded from the database on first use by either add option and then kept for the
    ''' life of the form, so later adds reuse it without another query.
    ''' </summary>
    Private SIROVINElist As cls_osn_SIROVINA_List
    ''' <summary>
    ''' Result of the background calculation step in StartOption_ADD_SIROVINA; its Lista_DView is
    ''' what the multi-select dialog offers.
    ''' </summary>
    Private SIROVINElist_ToShow As cls_osn_SIROVINA_List
    ''' <summary>
    ''' Category table loaded on first use by StartOption_ADD_SIROVINA_GRUPNO and reused on later
    ''' calls.
    ''' </summary>
    Private KAT_SIROVINAdtable As Data.DataTable

    ''' <summary>
    ''' Must be set by the caller before SetData. It picks the key map in KeyDown, the bottom button
    ''' layout on resize, the F-key labels, and whether FormClosing prompts at all.
    ''' </summary>
    Public enum_FormMode As Enum_DialogMode

    ''' <summary>
    ''' Read only by StartOption_EXIT. It starts True, is forced True again by Escape in edit mode,
    ''' and is cleared once the record has been posted or deleted, so closing does not save a second
    ''' time.
    ''' </summary>
    Private NeedToSaveOnExit As Boolean = True
    ''' <summary>
    ''' Checked by FormClosing. When False the form closes with no prompt and no save; the posting
    ''' and delete options clear it just before they set DialogResult.
    ''' </summary>
    Private NeedMsgBoxOnExit As Boolean = True

    ''' <summary>
    ''' Chooses which question FormClosing shows. StartOption_EXIT also checks it, and skips saving
    ''' when it is EXIT_BEZ_SNIMANJA_PROMJENA.
    ''' </summary>
    Public enum_ExitPoruka As Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA
    ''' <summary>
    ''' Set to True by every option that changes the header or the rows, and to False on Load.
    ''' FormClosing prompts only while it is True.
    ''' </summary>
    Private IsFormDirty As Object = False

    ''' <summary>
    ''' Styles the controls and fills the static texts before any data exists; SetData fills in the
    ''' record later.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            ' Runs after InitializeComponent because it styles and hides designer-created
            ' controls, which must already exist.
            Display_GUI()
            ' Runs inside the constructor, before a caller can assign enum_FormMode, so the F-key
            ' hint text it picks reflects the field's default value. SetView_READ_ONLY or
            ' SetView_EDIT, called from SetData, overwrite both hints for the real mode.
            SetAllStaticStrings()

            ' The configuration flag chooses between a fixed single border and no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217000" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region " FORM EVENTS "


    ''' <summary>
    ''' Clears IsFormDirty when the form is first shown, so loading the data through SetData does
    ''' not count as a change.
    ''' </summary>
    Private Sub frm_skladiste_inventura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            IsFormDirty = False

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps function keys to the same StartOption_ methods the buttons call. Read-only mode offers
    ''' only sort, print, empty print, calculator, calendar and Escape, so editing keys do nothing
    ''' there.
    ''' </summary>
    Private Sub frm_skladiste_inventura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                Select Case e.KeyCode
                    Case Keys.F2 : StartOption_REDOSLIJED()
                    Case Keys.F7 : StartOption_PRINT()
                    Case Keys.F9 : StartOption_PRINT_EMPTY()
                    Case Keys.F10 : memFrm_Calculator.ShowDialog()
                    Case Keys.F11 : memFrm_Calendar.ShowDialog()
                    ' In a dialog shown with ShowDialog, setting DialogResult closes it, which
                    ' raises FormClosing; in read-only mode that handler returns at once without
                    ' prompting.
                    Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.OK
                    ' F8 is an explicit no-op in read-only mode, because in edit mode the same key
                    ' deletes a row.
                    Case Keys.F8 : Exit Sub
                End Select
            Else


                ' Edit mode adds header edit, single and group row entry, row edit, row delete,
                ' posting on F9 and delete on F12. F7 is deliberately inert here.
                Select Case e.KeyCode
                    Case Keys.F2 : StartOption_REDOSLIJED()
                    Case Keys.F3 : StartOption_ADD_SIROVINA_GRUPNO()
                    Case Keys.F4 : StartOption_IZMJENA_ZAGLAVLJA()
                    Case Keys.F5 : StartOption_ADD_SIROVINA()
                    Case Keys.F6 : StartOption_IZMJENA_SIROVINA()
                    Case Keys.F8 : StartOption_BRISI_SIROVINU()
                    Case Keys.F12 : StartOption_PONISTI_INVENTURU()
                    Case Keys.F10 : memFrm_Calculator.ShowDialog()
                    Case Keys.F11 : memFrm_Calendar.ShowDialog()
                    Case Keys.F9 : StartOption_KNJIZENJE()
                    ' Escape sets NeedToSaveOnExit to True before closing, so that
                    ' StartOption_EXIT, when FormClosing calls it, goes on to its dirty and
                    ' exit-message checks.
                    Case Keys.Escape : NeedToSaveOnExit = True : Me.DialogResult = Windows.Forms.DialogResult.OK
                    Case Keys.F7 : Exit Sub
                End Select

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether closing may go ahead. Read-only forms and forms with NeedMsgBoxOnExit
    ''' cleared close silently. A dirty form asks a question: OK saves through StartOption_EXIT, and
    ''' any other answer cancels the close. A form that is not dirty closes without saving.
    ''' </summary>
    Private Sub frm_skladiste_inventura_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            'If this dialog is opened only to view, just allow it to be closed

            If Me.enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                Exit Sub
            End If

            ' Cleared by StartOption_KNJIZENJE and StartOption_PONISTI_INVENTURU, which have
            ' already written or deleted the record, so asking again here would be redundant.
            If Not NeedMsgBoxOnExit Then
                Exit Sub
            End If

            'If form is dirty, ask for saving
            If IsFormDirty = True Then
                ' The two branches differ only in the question text. StartOption_EXIT also reads
                ' enum_ExitPoruka, and with EXIT_BEZ_SNIMANJA_PROMJENA it returns without saving
                ' even after OK.
                If Me.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO Then
                    Dim memMsgDial As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_Inventura_AskToExit_PORUKA_SNIMANJE_ALI_NIJE_PROKNJIZENO, Enum_MessageBox.MSG_QUESTION)
                    memMsgDial.ShowDialog()

                    ' StartOption_EXIT catches and shows its own errors, so a failed save here
                    ' does not set e.Cancel and the close continues.
                    If memMsgDial.DialogResult = Windows.Forms.DialogResult.OK Then
                        StartOption_EXIT()
                    Else
                        ' Setting e.Cancel keeps the dialog open with its unsaved changes, so the
                        ' user can go on editing.
                        e.Cancel = True
                        Exit Sub
                    End If

                Else
                    ' Any exit message other than EXIT_SNIMANJA_PROMJENA_NEPROKNJIZENO uses this
                    ' question.
                    Dim memMsgDial As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_Inventura_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA, Enum_MessageBox.MSG_QUESTION)
                    memMsgDial.ShowDialog()

                    If memMsgDial.DialogResult = Windows.Forms.DialogResult.OK Then
                        StartOption_EXIT()
                    Else
                        e.Cancel = True
                        Exit Sub
                    End If
                End If

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217003" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#Region " SET GUI functions "

    ''' <summary>
    ''' Sets the caption, the static labels and the button texts from language strings. Called from
    ''' the constructor, so it runs before SetData.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE.frm_inventura_LblMain
            Me.lbl_main.Text = mod_LANGUAGE.frm_inventura_LblMain

            Me.lbl_Stat_1.Text = str_PT_NADNEVAK_INVENTURE
            Me.lbl_Stat_2.Text = str_PT_KNJIZENJE_INVENTURE
            Me.lbl_Stat_3.Text = str_PT_NAPOMENA


            Me.lbl_Stat_4.Text = str_PT_UKUPNA_FINANCIJSKA_RAZLIKA
            Me.lbl_Stat_5.Text = str_PT_UKUPNO_FIN_PO_BLAGAJNI
            Me.lbl_Stat_6.Text = str_PT_UKUPNO_FIN_ZATECENO
            Me.lbl_Stat_7.Text = str_PT_RAZLIKA_POV_NAK
            Me.lbl_Stat_8.Text = str_PT_BROJ

            Me.UltraButton_PonistiInventuru.Text = str_Btn_PONISTI_INVENTURU
            Me.UltraButton_KnjizenjeInventure.Text = str_Btn_KNJIZENJE_INVENTURE

            Me.UltraButton_IzmjenaZaglavlja.Text = str_Btn_IZMJENA_ZAGLAVLJA

            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            Me.UltraButton_BrisanjeStavke.Text = str_Btn_BRISANJE_STAVKE
            Me.UltraButton_IzmjenaStavke.Text = str_Btn_IZMJENA_STAVKE
            Me.UltraButton_UpisStavke.Text = str_Btn_UNOS_STAVKE

            Me.UltraButton_GrupniUpisStavke.Text = str_Btn_GRUPNI_UNOS_STAVKI
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            Me.UltraButton_Tisak_Prazna.Text = str_Btn_PRAZAN_ISPIS
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

            ' This choice depends on enum_FormMode at the moment of the call; when called from the
            ' constructor that is still the field's default.
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                Me.lbl_F_opt_1.Text = mod_LANGUAGE.frm_inventura_F_opt_ReadOnly_1
                Me.lbl_F_opt_2.Text = mod_LANGUAGE.frm_inventura_F_opt_ReadOnly_2

            Else
                Me.lbl_F_opt_1.Text = frm_inventura_F_opt_Edit_1
                Me.lbl_F_opt_2.Text = frm_inventura_F_opt_Edit_2

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds a record to the form and rebuilds everything that depends on it. It is called once by
    ''' the caller and again by both add options with the record returned by the background step,
    ''' which replaces Current_Obj. The order matters: binding first, then the mode layout, then
    ''' totals, caption and the default sort by SortBy_Index 1, which resets any sort the user chose
    ''' earlier.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_sklad_INVENTURA_Item)
        Try
            ' From here on, every other method reads the record through Current_Obj.
            Current_Obj = InObj
            lbl_broj.Text = Current_Obj.Broj.ToString
            Me.lbl_nadnevak.Text = Current_Obj.Nadnevak.ToString("dd.MM.yyyy")
            Me.lbl_napomena.Text = Current_Obj.Napomena

            ' The format gives thousands grouping and two decimals: for example 1234.5 becomes
            ' 1,234.50 under a culture with comma grouping and point decimals, and 0 becomes 0.00.
            lbl_UK_FIN_RAZLIKA.Text = Current_Obj.Total_Fin_Razlika.ToString("####,##0.00")

            If Current_Obj.Knjizenje = True Then
                Me.lbl_knjizenje.Text = mod_LANGUAGE.str_DA
                lbl_knjizenje.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

            Else
                Me.lbl_knjizenje.Text = mod_LANGUAGE.str_NE
                lbl_knjizenje.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            ' The grid is bound to the record's DataView, so cell edits and row deletes made in
            ' the grid change the record's rows directly. Sorting is done by setting that view's
            ' Sort.
            Me.UltraGrid_Main.DataSource = Current_Obj.SirovineList_DView

            ' Any mode other than VIEW_READONLY is treated as edit.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    SetView_READ_ONLY()
                Case Else
                    SetView_EDIT()
            End Select

            ' Totals are recomputed from the newly bound rows rather than trusted as they arrive.
            ' Total_Fin_Razlika is written again by this call as well.
            RecalculateAndRedisplay_Count_Data()
            Redisplay_GridHeader()

            ' Index 1 corresponds to the first entry in CreateSortByList, and Apply_GridListSort
            ' turns it into a sort on si_ime.
            Current_Obj.SortBy_Index = 1

            Apply_GridListSort()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the record to recompute its totals, then formats the four total labels with the same
    ''' pattern used in SetData. Called after any row change so the labels match the grid.
    ''' </summary>
    Public Sub RecalculateAndRedisplay_Count_Data()
        Try

            Current_Obj.Recalculate_TOTAL()

            Me.lbl_UK_FIN_ZATECENO.Text = Current_Obj.Total_Fin_Zateceno.ToString("####,##0.00")
            Me.lbl_UK_FIN_BLAGAJNA.Text = Current_Obj.Total_Fin_Blagajna.ToString("####,##0.00")
            Me.lbl_UK_RAZLIKA_POV_NAK.Text = Current_Obj.Total_Fin_PovNak.ToString("####,##0.00")
            Me.lbl_UK_FIN_RAZLIKA.Text = Current_Obj.Total_Fin_Razlika.ToString("####,##0.00")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The grid caption shows the row count on the first line and the current SortBy_Description on
    ''' the second. It reads the description as Apply_GridListSort last stored it, so it has to be
    ''' called again after any change to rows or sort.
    ''' </summary>
    Public Sub Redisplay_GridHeader()
        Try
            Me.UltraGrid_Main.Text = mod_LANGUAGE.frmSirovineNr_GridCaption & ":  " & CStr(UltraGrid_Main.Rows.Count) & vbNewLine & Current_Obj.SortBy_Description

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the two-column table offered by the sort dialog. The SortIndex values 1 to 6 must
    ''' match the Case values in Apply_GridListSort, because StartOption_REDOSLIJED stores the
    ''' chosen SortIndex and passes it straight on.
    ''' </summary>
    Public Function CreateSortByList() As System.Data.DataTable
        Dim memDT As New System.Data.DataTable

        memDT.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        memDT.Columns.Add("SortByName", System.Type.GetType("System.String"))

        memDT.Rows.Add(1, str_SortBy_NAZIV_SIROVINE)
        memDT.Rows.Add(2, str_SortBy_ZATECENO_STANJE)
        memDT.Rows.Add(3, str_SortBy_FIN_STANJE)
        memDT.Rows.Add(4, str_SortBy_STANJE_KASA)
        memDT.Rows.Add(5, str_SortBy_RAZLIKA_STANJA)
        memDT.Rows.Add(6, str_SortBy_FIN_RAZLIKA)

        Return memDT
    End Function

    ''' <summary>
    ''' Turns SortBy_Index into a DataView sort column, which is ascending because no direction is
    ''' given, and stores matching text in both the record and lbl_sortBy. An index outside 1 to 6
    ''' matches no Case, so the previous sort and text stay as they were.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try
            Select Case Current_Obj.SortBy_Index
                Case 1
                    Current_Obj.SirovineList_DView.Sort = "si_ime"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                Case 2
                    Current_Obj.SirovineList_DView.Sort = "ins_sir_stanje_zateceno"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_ZATECENO_STANJE
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_ZATECENO_STANJE
                Case 3
                    Current_Obj.SirovineList_DView.Sort = "ins_fin_stanje_kasa"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_FIN_STANJE
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_FIN_STANJE
                Case 4
                    Current_Obj.SirovineList_DView.Sort = "ins_sir_stanje_kasa"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_STANJE_KASA
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_STANJE_KASA
                Case 5
                    Current_Obj.SirovineList_DView.Sort = "ins_sir_stanje_razlika"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_RAZLIKA_STANJA
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_RAZLIKA_STANJA
                Case 6
                    Current_Obj.SirovineList_DView.Sort = "ins_fin_stanje_razlika"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_FIN_RAZLIKA
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_FIN_RAZLIKA

            End Select

            ' After the view reorders, the active row may have moved off screen, so the first
            ' scroll region scrolls it back into view; with no active row nothing is scrolled.
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217010" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the skin colours and the shared styling helpers to each control, then chooses the
    ''' layout by program type. Each control goes through a local variable and is assigned back to
    ''' its field.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Me.PanelLine.BackColor = ObjSkin_FORMS.Form_ForeColor_Headline

            Dim memLBL As System.Windows.Forms.Label
            Dim memUltraGrid As Infragistics.Win.UltraWinGrid.UltraGrid
            Dim memUltraButton As Infragistics.Win.Misc.UltraButton

            ' This pattern of helper call and assignment back repeats for every styled label, grid
            ' and button below.
            memLBL = Me.lbl_main
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(memLBL)
            Me.lbl_main = memLBL


            memLBL = Me.lbl_sortBy
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_SORTBY(memLBL)
            Me.lbl_sortBy = memLBL

            memLBL = Me.lbl_Stat_1
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(memLBL)
            Me.lbl_Stat_1 = memLBL


            memLBL = Me.lbl_Stat_2
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(memLBL)
            Me.lbl_Stat_2 = memLBL

            memLBL = Me.lbl_Stat_3
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(memLBL)
            Me.lbl_Stat_3 = memLBL

            memLBL = Me.lbl_Stat_4
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(memLBL)
            Me.lbl_Stat_4 = memLBL
            memLBL = Me.lbl_Stat_5
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(memLBL)
            Me.lbl_Stat_5 = memLBL
            memLBL = Me.lbl_Stat_6
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(memLBL)
            Me.lbl_Stat_6 = memLBL
            memLBL = Me.lbl_Stat_7
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(memLBL)
            Me.lbl_Stat_7 = memLBL

            memLBL = Me.lbl_Stat_8
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(memLBL)
            Me.lbl_Stat_8 = memLBL

            memLBL = Me.lbl_broj
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(memLBL)
            Me.lbl_broj = memLBL


            memLBL = Me.lbl_nadnevak
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(memLBL)
            Me.lbl_nadnevak = memLBL


            memLBL = Me.lbl_knjizenje
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(memLBL)
            Me.lbl_knjizenje = memLBL

            memLBL = Me.lbl_napomena
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(memLBL)
            Me.lbl_napomena = memLBL

            memLBL = Me.lbl_UK_FIN_RAZLIKA
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(memLBL)
            Me.lbl_UK_FIN_RAZLIKA = memLBL
            memLBL = Me.lbl_UK_FIN_ZATECENO
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(memLBL)
            Me.lbl_UK_FIN_ZATECENO = memLBL
            memLBL = Me.lbl_UK_FIN_BLAGAJNA
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(memLBL)
            Me.lbl_UK_FIN_BLAGAJNA = memLBL
            memLBL = Me.lbl_UK_RAZLIKA_POV_NAK
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(memLBL)
            Me.lbl_UK_RAZLIKA_POV_NAK = memLBL


            memLBL = Me.lbl_F_opt_1
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(memLBL)
            Me.lbl_F_opt_1 = memLBL
            memLBL = Me.lbl_F_opt_2
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(memLBL)
            Me.lbl_F_opt_2 = memLBL

            memUltraGrid = Me.UltraGrid_Main
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(memUltraGrid)
            Me.UltraGrid_Main = memUltraGrid

            memUltraButton = Me.UltraButton_PonistiInventuru
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_PonistiInventuru = memUltraButton
            memUltraButton = Me.UltraButton_KnjizenjeInventure
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_KnjizenjeInventure = memUltraButton
            memUltraButton = Me.UltraButton_IzmjenaZaglavlja
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_IzmjenaZaglavlja = memUltraButton

            memUltraButton = Me.UltraButton_Redoslijed
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_Redoslijed = memUltraButton
            memUltraButton = Me.UltraButton_BrisanjeStavke
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_BrisanjeStavke = memUltraButton
            memUltraButton = Me.UltraButton_IzmjenaStavke
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_IzmjenaStavke = memUltraButton
            memUltraButton = Me.UltraButton_UpisStavke
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_UpisStavke = memUltraButton
            memUltraButton = Me.UltraButton_GrupniUpisStavke
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_GrupniUpisStavke = memUltraButton


            memUltraButton = Me.UltraButton_Tisak_Prazna
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_Tisak_Prazna = memUltraButton
            memUltraButton = Me.UltraButton_Tisak
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_Tisak = memUltraButton
            memUltraButton = Me.UltraButton_Cancel
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_Cancel = memUltraButton


            memUltraButton = Me.UltraButton_Redoslijed
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_Redoslijed = memUltraButton

            memUltraButton = Me.UltraButton_page_up
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_page_up = memUltraButton
            memUltraButton = Me.UltraButton_up
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_up = memUltraButton
            memUltraButton = Me.UltraButton_down
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_down = memUltraButton
            memUltraButton = Me.UltraButton_page_down
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(memUltraButton)
            Me.UltraButton_page_down = memUltraButton

            ' On the PC program type both button panels and every on-screen button are hidden, the
            ' grid fills the form, and the two F-key hint labels are shown instead. Otherwise the
            ' buttons are shown and the hints hidden. SetView_READ_ONLY and SetView_EDIT later
            ' adjust visibility only when the type is not PC.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                Me.PanelMain2.Dock = Windows.Forms.DockStyle.Fill

                Me.UltraGrid_Main.Dock = Windows.Forms.DockStyle.Fill

                Me.UltraButton_PonistiInventuru.Visible = False
                Me.UltraButton_KnjizenjeInventure.Visible = False
                Me.UltraButton_IzmjenaZaglavlja.Visible = False

                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_BrisanjeStavke.Visible = False
                Me.UltraButton_IzmjenaStavke.Visible = False
                Me.UltraButton_UpisStavke.Visible = False
                Me.UltraButton_GrupniUpisStavke.Visible = False

                Me.UltraButton_Tisak_Prazna.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lbl_F_opt_1.Visible = True
                Me.lbl_F_opt_2.Visible = True

            Else

                Me.UltraButton_PonistiInventuru.Visible = True
                Me.UltraButton_KnjizenjeInventure.Visible = True
                Me.UltraButton_IzmjenaZaglavlja.Visible = True

                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_BrisanjeStavke.Visible = True
                Me.UltraButton_IzmjenaStavke.Visible = True
                Me.UltraButton_UpisStavke.Visible = True
                Me.UltraButton_GrupniUpisStavke.Visible = True

                Me.UltraButton_Tisak_Prazna.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lbl_F_opt_1.Visible = False
                Me.lbl_F_opt_2.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons vertically, each with an equal share of the panel height
    ''' and var_RazmakIzmedjuBotuna between them.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            Dim mem_Num_of_buttons As Integer = 4
            Dim mem_Panel_Height As Integer = Me.Panel_Buttons_UpDown.Height
            ' Example with a height of 400 and a gap of 5: (400 - 15) / 4 = 96.25, which CInt
            ' rounds to 96.
            Dim mem_Button_Hight As Integer = CInt((mem_Panel_Height - ((mem_Num_of_buttons - 1) * var_RazmakIzmedjuBotuna)) / mem_Num_of_buttons)

            Me.UltraButton_page_up.Height = mem_Button_Hight
            Me.UltraButton_up.Height = mem_Button_Hight
            Me.UltraButton_down.Height = mem_Button_Hight
            Me.UltraButton_page_down.Height = mem_Button_Hight

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, mem_Button_Hight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * mem_Button_Hight) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * mem_Button_Hight) + (3 * var_RazmakIzmedjuBotuna))
            ' In that example the tops are 0, 101, 202 and 303, and the last button is stretched
            ' to 400 - 303 = 97, so it takes up whatever the rounding left over and ends exactly
            ' at the panel edge.
            Me.UltraButton_page_down.Height = mem_Panel_Height - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses whichever mode is current when the resize happens. A resize raised before the caller
    ''' sets enum_FormMode lays out for the default value, and a later resize corrects it.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try

            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Panel_Bottom_Buttons_Resize_READ_ONLY()
                Case Else
                    Panel_Bottom_Buttons_Resize_EDIT()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Read-only layout: the panel width is split into five equal slots. Redoslijed, Tisak_Prazna,
    ''' Tisak and Cancel take slots 1 to 4 in that order.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize_READ_ONLY()
        Try

            Dim mem_Num_of_buttons As Integer = 5
            Dim mem_Panel_Width As Integer = Me.Panel_Bottom_Buttons.Width
            ' Example with a width of 500 and a gap of 5: (500 - 20) / 5 = 96 exactly.
            Dim mem_Button_Width As Integer = CInt((mem_Panel_Width - ((mem_Num_of_buttons - 1) * var_RazmakIzmedjuBotuna)) / mem_Num_of_buttons)

            Me.UltraButton_Redoslijed.Width = mem_Button_Width
            Me.UltraButton_Tisak.Width = mem_Button_Width
            Me.UltraButton_Tisak_Prazna.Width = mem_Button_Width
            Me.UltraButton_Cancel.Width = mem_Button_Width


            ' Each button's left edge is its slot number times the button width plus the gap. The
            ' vertical position is kept as the designer set it.
            Me.UltraButton_Redoslijed.Location = New Point(mem_Button_Width + var_RazmakIzmedjuBotuna, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Tisak_Prazna.Location = New Point((2 * mem_Button_Width) + (2 * var_RazmakIzmedjuBotuna), Me.UltraButton_Tisak_Prazna.Location.Y)
            Me.UltraButton_Tisak.Location = New Point((3 * mem_Button_Width) + (3 * var_RazmakIzmedjuBotuna), Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Point((4 * mem_Button_Width) + (4 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)
            ' Cancel is stretched to the panel's right edge. In the example it starts at 4 * 96 +
            ' 20 = 404 and gets a width of 96.
            Me.UltraButton_Cancel.Width = mem_Panel_Width - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Edit layout: nine equal slots, in order Redoslijed, UpisStavke, GrupniUpisStavke,
    ''' IzmjenaStavke, BrisanjeStavke, IzmjenaZaglavlja, KnjizenjeInventure, PonistiInventuru and
    ''' Cancel.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize_EDIT()
        Try

            Dim mem_Num_of_buttons As Integer = 9
            Dim mem_Panel_Width As Integer = Me.Panel_Bottom_Buttons.Width
            ' Example with a width of 900 and a gap of 5: (900 - 40) / 9 = 95.56, which CInt
            ' rounds up to 96.
            Dim mem_Button_Width As Integer = CInt((mem_Panel_Width - ((mem_Num_of_buttons - 1) * var_RazmakIzmedjuBotuna)) / mem_Num_of_buttons)

            Me.UltraButton_PonistiInventuru.Width = mem_Button_Width
            Me.UltraButton_KnjizenjeInventure.Width = mem_Button_Width

            Me.UltraButton_UpisStavke.Width = mem_Button_Width
            Me.UltraButton_GrupniUpisStavke.Width = mem_Button_Width
            Me.UltraButton_IzmjenaStavke.Width = mem_Button_Width
            Me.UltraButton_BrisanjeStavke.Width = mem_Button_Width
            Me.UltraButton_IzmjenaZaglavlja.Width = mem_Button_Width

            Me.UltraButton_Redoslijed.Width = mem_Button_Width


            Me.UltraButton_Cancel.Width = mem_Button_Width


            ' Positions follow the order above. A button added to the panel needs a new slot here
            ' and a higher mem_Num_of_buttons, or the buttons will overlap.
            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_UpisStavke.Location = New Point(mem_Button_Width + var_RazmakIzmedjuBotuna, Me.UltraButton_UpisStavke.Location.Y)
            Me.UltraButton_GrupniUpisStavke.Location = New Point((2 * mem_Button_Width) + (2 * var_RazmakIzmedjuBotuna), Me.UltraButton_GrupniUpisStavke.Location.Y)



            Me.UltraButton_IzmjenaStavke.Location = New Point((3 * mem_Button_Width) + (3 * var_RazmakIzmedjuBotuna), Me.UltraButton_IzmjenaStavke.Location.Y)
            Me.UltraButton_BrisanjeStavke.Location = New Point((4 * mem_Button_Width) + (4 * var_RazmakIzmedjuBotuna), Me.UltraButton_BrisanjeStavke.Location.Y)
            Me.UltraButton_IzmjenaZaglavlja.Location = New Point((5 * mem_Button_Width) + (5 * var_RazmakIzmedjuBotuna), Me.UltraButton_IzmjenaZaglavlja.Location.Y)
            Me.UltraButton_KnjizenjeInventure.Location = New Point((6 * mem_Button_Width) + (6 * var_RazmakIzmedjuBotuna), Me.UltraButton_KnjizenjeInventure.Location.Y)
            Me.UltraButton_PonistiInventuru.Location = New Point((7 * mem_Button_Width) + (7 * var_RazmakIzmedjuBotuna), Me.UltraButton_PonistiInventuru.Location.Y)

            Me.UltraButton_Cancel.Location = New Point((8 * mem_Button_Width) + (8 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)
            ' In the 900 example Cancel starts at 8 * 96 + 40 = 808 and is narrowed to 92, so the
            ' upward rounding does not push it past the panel edge.
            Me.UltraButton_Cancel.Width = mem_Panel_Width - Me.UltraButton_Cancel.Location.X


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Read-only button set: sort, both print buttons and Cancel stay visible, and every editing
    ''' button is hidden. The F-key hints are set in every program type.
    ''' </summary>
    Public Sub SetView_READ_ONLY()
        Try
            ' On PC, Display_GUI has already hidden every button, so visibility is left alone here
            ' and only the hint texts change.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_PonistiInventuru.Visible = False
                Me.UltraButton_KnjizenjeInventure.Visible = False
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_BrisanjeStavke.Visible = False
                Me.UltraButton_IzmjenaStavke.Visible = False
                Me.UltraButton_UpisStavke.Visible = False
                Me.UltraButton_GrupniUpisStavke.Visible = False
                Me.UltraButton_Tisak_Prazna.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True
            End If

            Me.lbl_F_opt_1.Text = mod_LANGUAGE.frm_inventura_F_opt_ReadOnly_1
            Me.lbl_F_opt_2.Text = mod_LANGUAGE.frm_inventura_F_opt_ReadOnly_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217016" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Edit button set: the editing, posting and delete buttons are shown and the two print buttons
    ''' hidden. As in the read-only variant, visibility is only touched when the program type is not
    ''' PC.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_PonistiInventuru.Visible = True
                Me.UltraButton_KnjizenjeInventure.Visible = True
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_BrisanjeStavke.Visible = True
                Me.UltraButton_IzmjenaStavke.Visible = True
                Me.UltraButton_UpisStavke.Visible = True
                Me.UltraButton_GrupniUpisStavke.Visible = True
                Me.UltraButton_Tisak_Prazna.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = True
            End If

            Me.lbl_F_opt_1.Text = frm_inventura_F_opt_Edit_1
            Me.lbl_F_opt_2.Text = frm_inventura_F_opt_Edit_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217017" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GRID functions"

    ''' <summary>
    ''' Typing a letter or digit in the grid jumps to a row by matching that character against
    ''' si_ime. Other keys are ignored.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            If IsNumeric(e.KeyChar) = True Or Char.IsLetter(e.KeyChar) Then
                mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "si_ime", CStr(e.KeyChar))
            Else : Exit Sub
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the newly activated row as selected, so the highlighted row is always the one the edit
    ''' and delete options act on.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for a new data source. Every column is first passed to
    ''' the hide and no-edit helper, then the ten listed columns get their header text, format,
    ''' width, alignments and position 0 to 9.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' This must come before the per-column calls, because they set the final look of the
            ' listed columns.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Three header lines fit the headers built from three text parts joined with
            ' vbNewLine.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 3
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 3

            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI


            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            ' N2 shows money columns with two decimals and N4 shows quantity columns with four, so
            ' 2.5 is shown as 2.5000 in a quantity column.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ins_sir_prosj_nab_cijena", str_GridHeader_PROSJECNA_NABAVNA_CIJENA_1 & vbNewLine & str_GridHeader_PROSJECNA_NABAVNA_CIJENA_2 & vbNewLine & str_GridHeader_PROSJECNA_NABAVNA_CIJENA_3, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ins_pov_nak_razlika", str_GridHeader_RAZLIKA_POV_NAK_1 & vbNewLine & str_GridHeader_RAZLIKA_POV_NAK_2 & vbNewLine & str_GridHeader_RAZLIKA_POV_NAK_3, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ins_sir_stanje_zateceno", str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_1 & vbNewLine & str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_2 & vbNewLine & str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_3, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ins_sir_stanje_kasa", str_GridHeader_STANJE_PREMA_BLAGAJNI_1 & vbNewLine & str_GridHeader_STANJE_PREMA_BLAGAJNI_2 & vbNewLine & str_GridHeader_STANJE_PREMA_BLAGAJNI_3, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ins_sir_stanje_razlika", str_GridHeader_RAZLIKA_U_STANJU_NA_SKLADISTU_1 & vbNewLine & str_GridHeader_RAZLIKA_U_STANJU_NA_SKLADISTU_2, "N4", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ins_fin_stanje_zateceno", str_GridHeader_ZATECENO_FIN_STANJE_1 & vbNewLine & str_GridHeader_ZATECENO_FIN_STANJE_2 & vbNewLine & str_GridHeader_ZATECENO_FIN_STANJE_3, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ins_fin_stanje_kasa", str_GridHeader_FIN_STANJE_BLAGAJNA_1 & vbNewLine & str_GridHeader_FIN_STANJE_BLAGAJNA_2 & vbNewLine & str_GridHeader_FIN_STANJE_BLAGAJNA_3, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ins_fin_stanje_razlika", str_GridHeader_RAZLIKA_FIN_STANJA_1 & vbNewLine & str_GridHeader_RAZLIKA_FIN_STANJA_2 & vbNewLine & str_GridHeader_RAZLIKA_FIN_STANJA_3, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217020" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "BUTTON functions"


    ''' <summary>
    ''' All four navigation buttons share this handler. The clicked button's Name is passed to the
    ''' helper, which decides the direction, so renaming these buttons in the designer changes their
    ''' behaviour.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim myButton As Infragistics.Win.Misc.UltraButton
            myButton = CType(sender, Infragistics.Win.Misc.UltraButton)


            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, myButton.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217021" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' One handler for every command button. It dispatches on the control's Name string, so a
    ''' renamed button stops doing anything without any error.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                      UltraButton_UpisStavke.Click, _
                                      UltraButton_BrisanjeStavke.Click, _
                                      UltraButton_IzmjenaStavke.Click, _
                                      UltraButton_Tisak.Click, _
                                      UltraButton_Cancel.Click, _
                                      UltraButton_Redoslijed.Click, _
                                      UltraButton_GrupniUpisStavke.Click, _
                                      UltraButton_IzmjenaZaglavlja.Click, _
                                      UltraButton_PonistiInventuru.Click, _
                                      UltraButton_KnjizenjeInventure.Click, _
                                      UltraButton_Tisak_Prazna.Click

        Try
            Dim myButton As Infragistics.Win.Misc.UltraButton
            myButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Cancel only sets DialogResult, so the normal FormClosing checks and prompts still
            ' run.
            Select Case myButton.Name

                Case "UltraButton_PonistiInventuru" : StartOption_PONISTI_INVENTURU()
                Case "UltraButton_KnjizenjeInventure" : StartOption_KNJIZENJE()
                Case "UltraButton_IzmjenaZaglavlja" : StartOption_IZMJENA_ZAGLAVLJA()

                Case "UltraButton_BrisanjeStavke" : StartOption_BRISI_SIROVINU()
                Case "UltraButton_IzmjenaStavke" : StartOption_IZMJENA_SIROVINA()
                Case "UltraButton_UpisStavke" : StartOption_ADD_SIROVINA()
                Case "UltraButton_GrupniUpisStavke" : StartOption_ADD_SIROVINA_GRUPNO()

                Case "UltraButton_Tisak_Prazna" : Call StartOption_PRINT_EMPTY()
                Case "UltraButton_Tisak" : Call StartOption_PRINT()
                Case "UltraButton_Redoslijed" : StartOption_REDOSLIJED()
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.OK

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the sort list built by CreateSortByList and, on OK, stores the chosen SortIndex in the
    ''' record and re-sorts the view. Cancelling leaves the sort unchanged.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim memSelectListForm As New frm_Pub_LIST_SELECT_SORTBY
            memSelectListForm.SetData(CreateSortByList())
            memSelectListForm.ShowDialog()

            If memSelectListForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The value is read from the SortIndex column of the selected row, which is why
                ' the indexes in CreateSortByList and in Apply_GridListSort must stay in step.
                Current_Obj.SortBy_Index = CInt(memSelectListForm.sel_SortByRow.Cells("SortIndex").Value)
                Apply_GridListSort()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the header dialog on Current_Obj and, on OK, copies back four header fields, redraws
    ''' their labels and marks the form dirty. Cancelling changes nothing.
    ''' </summary>
    Public Sub StartOption_IZMJENA_ZAGLAVLJA()
        Try
            Dim mem_Dlg As New frm_Skladiste_INVENTURA_Zaglavlje
            ' The dialog gets the live record, but only the four fields copied below are taken
            ' from the dialog's CurObj.
            mem_Dlg.SetData(Current_Obj, Enum_DialogMode.VIEW_EDIT)
            mem_Dlg.ShowDialog()

            If mem_Dlg.DialogResult = Windows.Forms.DialogResult.OK Then


                ' Only Broj, Nadnevak, Knjizenje and Napomena are copied back. Rows, totals and ID
                ' are left as they are.
                Current_Obj.Broj = mem_Dlg.CurObj.Broj
                Current_Obj.Nadnevak = mem_Dlg.CurObj.Nadnevak
                Current_Obj.Knjizenje = mem_Dlg.CurObj.Knjizenje
                Current_Obj.Napomena = mem_Dlg.CurObj.Napomena

                Me.lbl_broj.Text = Current_Obj.Broj.ToString
                Me.lbl_nadnevak.Text = Current_Obj.Nadnevak.ToString("dd.MM.yyyy")
                Me.lbl_napomena.Text = Current_Obj.Napomena


                If Current_Obj.Knjizenje = True Then
                    Me.lbl_knjizenje.Text = mod_LANGUAGE.str_DA
                    lbl_knjizenje.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

                Else
                    Me.lbl_knjizenje.Text = mod_LANGUAGE.str_NE
                    lbl_knjizenje.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                End If

                ' A header change alone is enough for FormClosing to ask about saving.
                IsFormDirty = True

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217024" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Adds items by category. After the date check it makes sure the item list and the category
    ''' table are loaded, lets the user choose one category, and runs the
    ''' INVENTURA_UNOS_SIROVINA_GRUPA background step. The record it returns replaces the current
    ''' one through SetData.
    ''' </summary>
    Public Sub StartOption_ADD_SIROVINA_GRUPNO()
        Try
            ' Year 1 is the year of a Date left at its default value, so a header whose date was
            ' never set is refused before any loading starts.
            If Current_Obj.Nadnevak.Year = 1 Then
                Dim msgBox As New frm_Pub_MESSAGEBOX(frm_Inventura_DodavanjeStavki_Error_NemaNadnevka, Enum_MessageBox.MSG_ERROR)
                msgBox.ShowDialog()
                Exit Sub
            End If

            ' The list is queried once with the active-only and ONLY_ROBA filters set on the query
            ' object, then kept in the field for later calls.
            If SIROVINElist Is Nothing Then
                SIROVINElist = New cls_osn_SIROVINA_List
                SIROVINElist.Query_IS_ACTIVE = 1
                SIROVINElist.Query_ONLY_ROBA = True
                SIROVINElist = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SIROVINElist)
            End If

            If KAT_SIROVINAdtable Is Nothing Then
                'sysk_id_pk, sysk_name
                KAT_SIROVINAdtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA
            End If

            'SELECT FROM CAT LIST 
            Dim memSelList As New frm_Pub_LIST_SELECT_SMALL
            ' The small list form is told it is showing the category table, and its selected row
            ' is read below through sel_SortByRow.
            memSelList.enum_CurFormSelectListSmall = Enum_SelectListSmall.SYSTEM_KATEGORIJE_SIROVINA
            memSelList.SetData(KAT_SIROVINAdtable)
            memSelList.ShowDialog()


            If memSelList.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim memParam As New cls_sklad_INVENTURA_LISTA_SIROVINA_Param
                ' The background step receives the object returned by
                ' mod_object_to_object_Get_INVENTURA_From_INVENTURA for Current_Obj, along with
                ' the full item list and the chosen category's ID and name.
                memParam.Var_sklad_INVENTURA_Item = mod_OBJECT_TO_OBJECT.mod_object_to_object_Get_INVENTURA_From_INVENTURA(Current_Obj)
                memParam.Var_SIROVINE_List_Full = SIROVINElist
                memParam.sel_SirKategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(memSelList.sel_SortByRow.Cells("sysk_id_pk").Value)
                memParam.sel_SirKategorija_NAME = mod_convert_data_DB_To_APP_Get_TEXT(memSelList.sel_SortByRow.Cells("sysk_name").Value)

                Dim memFrmW As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.INVENTURA_UNOS_SIROVINA_GRUPA, var_DatabaseObject, str_UC_Admin_WaitMsg_INVENTURA_UNOS_SIROVINA_GRUPA)
                memFrmW.ArgumentObj_1 = memParam
                memFrmW.ShowDialog()

                ' An empty Var_ErrorDescription is the only success test. A non-empty one is shown
                ' to the user and the form stays as it was.
                If memFrmW.Var_ErrorDescription = "" Then
                    Dim memStInvOBj As cls_sklad_INVENTURA_Item = CType(memFrmW.ResObj, cls_sklad_INVENTURA_Item)
                    ' ResObj must be a cls_sklad_INVENTURA_Item for this cast. SetData then
                    ' rebinds the grid, recomputes totals and resets the sort to index 1.
                    Me.SetData(memStInvOBj)
                    IsFormDirty = True

                Else
                    Dim msgBox As New frm_Pub_MESSAGEBOX(memFrmW.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    msgBox.ShowDialog()
                End If

            End If

        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds chosen items in two background steps. The first calculates which items to offer from
    ''' the full list, the user picks from those in a multi-select list, and the second inserts the
    ''' picked rows. Either step's error text is shown instead of going on, and cancelling the
    ''' selection ends the option with no change.
    ''' </summary>
    Public Sub StartOption_ADD_SIROVINA()
        Try

            If Current_Obj.Nadnevak.Year = 1 Then
                Dim msgBox As New frm_Pub_MESSAGEBOX(frm_Inventura_DodavanjeStavki_Error_NemaNadnevka, Enum_MessageBox.MSG_ERROR)
                msgBox.ShowDialog()
                Exit Sub
            End If

            ' The same lazy load as in the group option, with the same filters. Whichever option
            ' runs first fills the shared field.
            If SIROVINElist Is Nothing Then
                SIROVINElist = New cls_osn_SIROVINA_List
                SIROVINElist.Query_IS_ACTIVE = 1
                SIROVINElist.Query_ONLY_ROBA = True
                SIROVINElist = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SIROVINElist)
            End If

            'SITUACIJA gdje je inventura vec dodana, ali nema stavki:
            'prvi put se treba kalkulirati stanje

            Dim memObj As New cls_sklad_INVENTURA_LISTA_SIROVINA_Param
            memObj.Var_sklad_INVENTURA_Item = mod_OBJECT_TO_OBJECT.mod_object_to_object_Get_INVENTURA_From_INVENTURA(Current_Obj)
            memObj.Var_SIROVINE_List_Full = SIROVINElist

            ' First step, INVENTURA_KALKULACIJA_SIROVINA: its ResObj must be a
            ' cls_osn_SIROVINA_List, which is cast below.
            Dim memFormWaitBW_1 As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.INVENTURA_KALKULACIJA_SIROVINA, var_DatabaseObject, str_UC_Admin_WaitMsg_INVENTURA_KAKLUKACIJA_SIROVINA)
            memFormWaitBW_1.ArgumentObj_1 = memObj
            memFormWaitBW_1.ShowDialog()

            If memFormWaitBW_1.Var_ErrorDescription = "" Then
                ' Kept in a field, but each call replaces it with a fresh result.
                SIROVINElist_ToShow = CType(memFormWaitBW_1.ResObj, cls_osn_SIROVINA_List)

                Dim memSelectListForm As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.SIROVINE)
                memSelectListForm.SetData(SIROVINElist_ToShow.Lista_DView)
                memSelectListForm.ShowDialog()

                ' Only the rows chosen in the multi-select form, taken from its sel_DTable, go
                ' into the insert step.
                If memSelectListForm.DialogResult = Windows.Forms.DialogResult.OK Then

                    'Prepare for BWprogress
                    Dim memParam As New cls_sklad_INVENTURA_LISTA_SIROVINA_Param
                    memParam.Var_sklad_INVENTURA_Item = mod_OBJECT_TO_OBJECT.mod_object_to_object_Get_INVENTURA_From_INVENTURA(Current_Obj)
                    ' The record passed in is produced again from Current_Obj rather than reusing
                    ' memObj's, so the insert step works from the record as it stands after the
                    ' selection dialog.
                    memParam.Var_SIROVINE_DataTable_Za_Unos = memSelectListForm.sel_DTable

                    Dim memFrmW As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.INVENTURA_UNOS_SIROVINA_GRUPNO, var_DatabaseObject, str_UC_Admin_WaitMsg_INVENTURA_UNOS_SIROVINA_GRUPNO)
                    memFrmW.ArgumentObj_1 = memParam
                    memFrmW.ShowDialog()

                    If memFrmW.Var_ErrorDescription = "" Then
                        Dim memStInvOBj As cls_sklad_INVENTURA_Item = CType(memFrmW.ResObj, cls_sklad_INVENTURA_Item)
                        ' The returned record replaces Current_Obj through SetData, as in the
                        ' group option, and the form becomes dirty.
                        Me.SetData(memStInvOBj)
                        IsFormDirty = True

                    Else
                        Dim msgBox As New frm_Pub_MESSAGEBOX(memFrmW.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                        msgBox.ShowDialog()
                    End If

                End If

            Else
                Dim msgBox As New frm_Pub_MESSAGEBOX(memFormWaitBW_1.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                msgBox.ShowDialog()
            End If
        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the active row: its cells are copied into a cls_sklad_INVENTURA_Stavka, shown in the
    ''' item dialog in edit mode, and on OK the quantity, price and money values are written back
    ''' into the same row. Without an active row it does nothing.
    ''' </summary>
    Public Sub StartOption_IZMJENA_SIROVINA()
        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                ' Cell values go through the mod_convert helpers so that database-typed cell
                ' values become the object's integer, double or text fields.
                Dim mem_NewRow As New cls_sklad_INVENTURA_Stavka
                mem_NewRow.Inventura_Stavka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ins_id_pk").Value)
                mem_NewRow.Inventura_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ins_in_id_fk").Value)

                mem_NewRow.SirObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("ins_sir_id_fk").Value)
                mem_NewRow.SirObj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("si_sifra").Value)
                mem_NewRow.SirObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("si_ime").Value)
                mem_NewRow.SirObj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("si_jmj").Value)
                mem_NewRow.SirObj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("sysk_name").Value)
                mem_NewRow.SirObj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("si_kategorija_fk").Value)
                mem_NewRow.SirObj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("gs_name").Value)
                mem_NewRow.SirObj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("si_grupa_fk").Value)

                mem_NewRow.SirObj.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("si_povratna_naknada").Value)

                mem_NewRow.Kolicina_Zatecena = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("ins_sir_stanje_zateceno").Value)
                mem_NewRow.Kolicina_Blagajna = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("ins_sir_stanje_kasa").Value)
                mem_NewRow.Kolicina_Razlika = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("ins_sir_stanje_razlika").Value)

                mem_NewRow.ProsNabCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("ins_sir_prosj_nab_cijena").Value)
                mem_NewRow.Fin_Stanje_Zateceno = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("ins_fin_stanje_zateceno").Value)
                mem_NewRow.Fin_Stanje_Kasa = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("ins_fin_stanje_kasa").Value)
                mem_NewRow.Fin_Stanje_Razlika = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("ins_fin_stanje_razlika").Value)

                mem_NewRow.Razlika_PovNak = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("ins_pov_nak_razlika").Value)

                ' The dialog receives the built object and exposes the edited result as
                ' CurrentObj, which is read back below.
                Dim memSelectListForm As New frm_Skladiste_INVENTURA_Stavka
                memSelectListForm.enum_FormMode = Enum_DialogMode.VIEW_EDIT
                memSelectListForm.SetData(mem_NewRow)
                memSelectListForm.ShowDialog()

                ' Repaints the form after the dialog closes, before the grid is updated.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If memSelectListForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Only the eight value columns are written back. ID, foreign-key and item
                    ' description cells keep their values. Because the grid is bound to the
                    ' record's DataView, these writes change the record's rows.
                    UltraGrid_Main.ActiveRow.Cells("ins_sir_stanje_zateceno").Value = memSelectListForm.CurrentObj.Kolicina_Zatecena
                    UltraGrid_Main.ActiveRow.Cells("ins_sir_stanje_kasa").Value = memSelectListForm.CurrentObj.Kolicina_Blagajna
                    UltraGrid_Main.ActiveRow.Cells("ins_sir_stanje_razlika").Value = memSelectListForm.CurrentObj.Kolicina_Razlika

                    UltraGrid_Main.ActiveRow.Cells("ins_sir_prosj_nab_cijena").Value = memSelectListForm.CurrentObj.ProsNabCijena
                    UltraGrid_Main.ActiveRow.Cells("ins_fin_stanje_zateceno").Value = memSelectListForm.CurrentObj.Fin_Stanje_Zateceno
                    UltraGrid_Main.ActiveRow.Cells("ins_fin_stanje_kasa").Value = memSelectListForm.CurrentObj.Fin_Stanje_Kasa
                    UltraGrid_Main.ActiveRow.Cells("ins_fin_stanje_razlika").Value = memSelectListForm.CurrentObj.Fin_Stanje_Razlika

                    UltraGrid_Main.ActiveRow.Cells("ins_pov_nak_razlika").Value = memSelectListForm.CurrentObj.Razlika_PovNak

                    IsFormDirty = True

                    ' Totals and caption are redone because the changed row feeds every total.
                    RecalculateAndRedisplay_Count_Data()
                    Redisplay_GridHeader()

                End If

            End If

        Catch ex As Exception

            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()


            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active row after a confirmation, then recomputes totals, refreshes the caption
    ''' and reselects by position. Without an active row, or when the answer is not OK, nothing
    ''' changes.
    ''' </summary>
    Public Sub StartOption_BRISI_SIROVINU()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                Dim msgBoxDial As New frm_Pub_MESSAGEBOX(frm_inventura_msgBox_DelSirovina_ASK, Enum_MessageBox.MSG_QUESTION)
                msgBoxDial.ShowDialog()

                ' Repaints the form after the question closes, so the grid is redrawn before the
                ' row is removed.
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If msgBoxDial.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The index is saved before the delete because ActiveRow no longer refers to
                    ' the removed row afterwards.
                    Dim mem_ix As Integer = UltraGrid_Main.ActiveRow.Index

                    ' False stops the grid from asking its own delete question, since the form
                    ' already asked. The row is removed from the bound view and so from the
                    ' record.
                    UltraGrid_Main.ActiveRow.Delete(False)
                    RecalculateAndRedisplay_Count_Data()
                    Redisplay_GridHeader()
                    ' After the delete the saved index points at the row that followed the removed
                    ' one, if there is such a row.
                    mod_ultra_grid_SelectRow(UltraGrid_Main, mem_ix)
                    IsFormDirty = True

                End If
            End If

        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Posts the record: it refuses an empty grid, asks for confirmation, saves with the posted
    ''' flag set, writes an activity entry and closes the form without the exit prompt. Any
    ''' exception, including one rethrown from the save, is shown and logged and the form stays
    ''' open.
    ''' </summary>
    Public Sub StartOption_KNJIZENJE()
        Try
            ' An empty grid is refused before the question is asked, so a record with no rows is
            ' never posted.
            If UltraGrid_Main.Rows.Count = 0 Then
                Dim msgBoxError As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_Inventura_Knjizenje_NemaStavki, Enum_MessageBox.MSG_ERROR)
                msgBoxError.ShowDialog()
                Exit Sub
            End If

            Dim msgBoxDial As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_Inventura_KnjiziInventuru_ASK, Enum_MessageBox.MSG_QUESTION)
            msgBoxDial.ShowDialog()

            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If msgBoxDial.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The posted flag is set before saving so that the stored record is marked as
                ' posted. If the save throws, the error is shown, the form stays open and the
                ' flag is set back to its earlier value.
                Dim memOldFlag As Boolean = Current_Obj.Proknjizeno
                Current_Obj.Proknjizeno = True

                Try
                    ' ID -1 marks a record not yet stored. The insert returns the stored record,
                    ' which replaces Current_Obj, so the activity text below uses that record's
                    ' Broj.
                    If Current_Obj.ID = -1 Then
                        Current_Obj = var_DatabaseObject.DBase_Skladiste_Insert_INVENTURA_ALL(Current_Obj)
                    Else
                        Dim rowAffect As Integer = var_DatabaseObject.DBase_Skladiste_Update_INVENTURA_ALL(Current_Obj)
                    End If
                Catch
                    Current_Obj.Proknjizeno = memOldFlag
                    ' A bare Throw passes the same exception to the outer Catch, which shows and
                    ' logs it. The activity entry and the close below are skipped.
                    Throw
                End Try

                ' The activity entry records the header number and the money difference, formatted
                ' as in the labels.
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_INVENTURA_KNJIZENJE, "Knjiženje inventure", "Broj: " & Current_Obj.Broj.ToString & ", Fin.razlika iznos: " & Current_Obj.Total_Fin_Razlika.ToString("####,##0.00"))

                ' Both flags are cleared so FormClosing neither asks again nor calls
                ' StartOption_EXIT for a record that was just written.
                NeedToSaveOnExit = False
                NeedMsgBoxOnExit = False

                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217029" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the record after a confirmation and closes without the exit prompt. A record never
    ''' stored, with ID -1, is only discarded, with no database call and no activity entry.
    ''' </summary>
    Public Sub StartOption_PONISTI_INVENTURU()
        Try

            Dim msgBoxDial As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_Inventura_PonistiInventuru_ASK, Enum_MessageBox.MSG_QUESTION)
            msgBoxDial.ShowDialog()

            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If msgBoxDial.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Only stored records are deleted by ID, and only those get the activity entry.
                If Not Current_Obj.ID = -1 Then
                    Dim rowAffect As Integer = var_DatabaseObject.DBase_Skladiste_Delete_INVENTURA_ALL(Current_Obj.ID)
                    mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_INVENTURA_BRISANJE, "Brisanje inventure", "Broj: " & Current_Obj.Broj.ToString & ", Fin.razlika iznos: " & Current_Obj.Total_Fin_Razlika.ToString("####,##0.00"))
                End If

                ' Cleared so closing does not save the record back after it was deleted.
                NeedToSaveOnExit = False
                NeedMsgBoxOnExit = False

                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception

            ' Errors here are only logged, not shown. Because DialogResult is then never set, the
            ' form stays open.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217030" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves on close, called only from FormClosing after the user answered OK. It returns without
    ''' saving when NeedToSaveOnExit is False, when the form is not dirty, or when the exit message
    ''' is EXIT_BEZ_SNIMANJA_PROMJENA.
    ''' </summary>
    Public Sub StartOption_EXIT()
        Try
            ' False only after posting or deleting, which already wrote to the database.
            If NeedToSaveOnExit = False Then Exit Sub

            If IsFormDirty = False Then Exit Sub


            ' With this exit message the question in FormClosing only confirms leaving, so nothing
            ' is written.
            If Me.enum_ExitPoruka = Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA.EXIT_BEZ_SNIMANJA_PROMJENA Then Exit Sub


            ' As in posting, ID -1 means insert and the returned record replaces Current_Obj. Any
            ' other ID is updated in place.
            If Current_Obj.ID = -1 Then
                Current_Obj = var_DatabaseObject.DBase_Skladiste_Insert_INVENTURA_ALL(Current_Obj)
            Else
                Dim rowAffect As Integer = var_DatabaseObject.DBase_Skladiste_Update_INVENTURA_ALL(Current_Obj)

            End If


        Catch ex As Exception
            ' Errors are shown and logged here instead of being thrown, so FormClosing does not
            ' cancel and the form still closes after a failed save.
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217031" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Print and Mail  "

    ''' <summary>
    ''' Lets the user choose an output for the empty form. Index 1 is POS, 2 is A4, 3 is PDF, 4 is
    ''' Excel and 5 is e-mail; any other value, such as closing the chooser without a choice, does
    ''' nothing.
    ''' </summary>
    Public Sub StartOption_PRINT_EMPTY()
        Try
            Dim memFrmSelectPrintMode As New frm_Pub_PRINT_SELECT
            memFrmSelectPrintMode.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' These indexes must match the order of choices in frm_Pub_PRINT_SELECT.
            Select Case memFrmSelectPrintMode.v_Selected_Index
                Case 1 : StartOption_PRINT_EMPTY_POS()
                Case 2 : StartOption_PRINT_EMPTY_A4()
                Case 3 : StartOption_CREATE_EMPTY_PDF()
                Case 4 : StartOption_CREATE_EMPTY_EXCEL()
                Case 5 : StartOption_EMAIL_EMPTY_SEND()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217050" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the empty form layout on the configured POS printer. The total money difference is
    ''' passed to the print form's constructor as well as the record.
    ''' </summary>
    Public Sub StartOption_PRINT_EMPTY_POS()
        Try
            Dim memPos As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Current_Obj.Total_Fin_Razlika)
            memPos.SetPrintObjectAndIndex(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA_EMPTY)
            memPos.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217051" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the same empty layout in A4 form through the shared A4 print dialog.
    ''' </summary>
    Public Sub StartOption_PRINT_EMPTY_A4()
        Try
            Dim memPrintA4 As New frm_Pub_PRINT_A4
            memPrintA4.StartPrint_A4_SetData(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA_EMPTY)
            memPrintA4.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217052" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the empty layout to a PDF under a name built from configuration and the record.
    ''' Errors show only ex.Message to the user, while the full text goes to the log.
    ''' </summary>
    Public Sub StartOption_CREATE_EMPTY_PDF()
        Try
            ' The name is the trimmed PoslProstor, an underscore, the trimmed NapUredaj, a space,
            ' the report title, a space, then the ID followed at once by the date as eight digits
            ' in ddMMyyyy order. An unsaved record puts -1 there.
            Dim mem_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_INVENTURA & " " & Current_Obj.ID.ToString & Current_Obj.Nadnevak.ToString("ddMMyyyy")
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA_EMPTY, mem_FileName, Current_Obj)

        Catch ex As Exception
            Dim msgError As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgError.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217053" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the empty layout to Excel, using the same file name rule as the PDF. The grid is
    ''' passed along with the record.
    ''' </summary>
    Public Sub StartOption_CREATE_EMPTY_EXCEL()
        Try
            Dim mem_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_INVENTURA & " " & Current_Obj.ID.ToString & Current_Obj.Nadnevak.ToString("ddMMyyyy")
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA_EMPTY, mem_FileName, Current_Obj, UltraGrid_Main)

        Catch ex As Exception

            Dim msgError As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgError.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217054" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the empty layout by e-mail under the same file name rule. Errors are handled as in the
    ''' PDF option.
    ''' </summary>
    Public Sub StartOption_EMAIL_EMPTY_SEND()
        Try
            Dim mem_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_INVENTURA & " " & Current_Obj.ID.ToString & Current_Obj.Nadnevak.ToString("ddMMyyyy")
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA_EMPTY, mem_FileName, Current_Obj)

        Catch ex As Exception
            Dim msgError As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgError.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217055" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same chooser and index order as StartOption_PRINT_EMPTY, but every output uses the filled
    ''' layout, PRINT_SKLADISTE_INVENTURA, instead of the empty one.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try
            Dim memFrmSelectPrintMode As New frm_Pub_PRINT_SELECT
            memFrmSelectPrintMode.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            Select Case memFrmSelectPrintMode.v_Selected_Index
                Case 1 : StartOption_PRINT_POS()
                Case 2 : StartOption_PRINT_A4()
                Case 3 : StartOption_CREATE_PDF()
                Case 4 : StartOption_CREATE_EXCEL()
                Case 5 : StartOption_EMAIL_SEND()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217032" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Prints the filled layout on the configured POS printer and passes the total money difference
    ''' to the print form as well.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try
            Dim memPos As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Current_Obj.Total_Fin_Razlika)
            memPos.SetPrintObjectAndIndex(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA)
            memPos.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217033" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the filled layout through the shared A4 print dialog.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try
            Dim memPrintA4 As New frm_Pub_PRINT_A4
            memPrintA4.StartPrint_A4_SetData(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA)
            memPrintA4.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217034" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the filled layout to PDF. The file name is built exactly as in the empty variant, so
    ''' both outputs for one record get the same name.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try
            Dim mem_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_INVENTURA & " " & Current_Obj.ID.ToString & Current_Obj.Nadnevak.ToString("ddMMyyyy")
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA, mem_FileName, Current_Obj)

        Catch ex As Exception
            Dim msgError As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgError.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217035" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the filled layout to Excel, passing the grid as well, under the shared file name
    ''' rule.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim mem_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_INVENTURA & " " & Current_Obj.ID.ToString & Current_Obj.Nadnevak.ToString("ddMMyyyy")
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA, mem_FileName, Current_Obj, UltraGrid_Main)

        Catch ex As Exception
            Dim msgError As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgError.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217036" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Sends the filled layout by e-mail under the shared file name rule. Only ex.Message is shown
    ''' on failure.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim mem_FileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_INVENTURA & " " & Current_Obj.ID.ToString & Current_Obj.Nadnevak.ToString("ddMMyyyy")
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_INVENTURA, mem_FileName, Current_Obj)

        Catch ex As Exception
            Dim msgError As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgError.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("44217037" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region
End Class
