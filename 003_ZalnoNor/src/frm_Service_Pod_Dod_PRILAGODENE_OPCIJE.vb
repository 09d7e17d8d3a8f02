' Shows which actions are assigned to four quick-option slots and lets the user reassign each one.
' The constructor styles the controls and sets the captions, but the caller must then call SetData
' with a cls_settings_custom_options before any slot is changed, because every StartOption method
' writes into the object SetData stored. A slot is changed with F6 to F9 or with its button.
' Either way, a list picker opens over a lazily built option list; the chosen Index goes into that
' slot's enum, the labels are redrawn through SetData, and the object becomes the global
' varConfig_CUSTOM_OPTIONS and is serialized to a file in app_directory. Every method catches its
' own exceptions and logs them through mod_log_ErrorFileWrite with a numeric prefix instead of
' showing them.
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Imports System.Data.SqlClient


Public Class frm_Service_Pod_Dod_PRILAGODENE_OPCIJE
    ''' <summary>
    ''' Holds the settings object given to SetData. The four StartOption methods change one of its
    ''' slot enums in place, then assign it to varConfig_CUSTOM_OPTIONS. It is Nothing until SetData
    ''' runs, so a slot picked before that throws on assignment and the error is only logged.
    ''' </summary>
    Dim CurObj As cls_settings_custom_options
    ''' <summary>
    ''' Option list shared by all four slots. Whichever StartOption runs first creates it, and it is
    ''' reused for every later pick while this form instance lives; nothing here reloads it.
    ''' </summary>
    Dim CustomOption_List As cls_osn__LIST

#Region "FORM OPTIONS"

    ''' <summary>
    ''' InitializeComponent must run before Display_GUI and SetAllStaticStrings, because both touch
    ''' designer-created controls. No slot data is loaded here; SetData supplies it afterwards.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()

        Catch ex As Exception
            ' Each method logs with its own code prefix followed by the full exception text, so a
            ' log entry can be traced back to the method that failed.
            Call mod_log_ErrorFileWrite("14452500" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard route to the same actions as the buttons, so it works in both layouts chosen by
    ''' Display_GUI. ESC cancels, and F6, F7, F8 and F9 open the picker for slots 1 to 4 in that
    ''' order. A form-level KeyDown only sees keys pressed while a child control has focus when the
    ''' form's KeyPreview is on.
    ''' </summary>
    Private Sub frm_Service_Pod_Rada_Custom_Options_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' 27 is the numeric value of Keys.Escape, compared directly against KeyCode.
            If e.KeyCode = 27 Then  'ESC

                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller. Slot changes already saved by a StartOption method are not
                ' undone.
                Me.DialogResult = DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F6 Then
                Call StartOption_OPCIJA_1()
            ElseIf e.KeyCode = Keys.F7 Then
                Call StartOption_OPCIJA_2()
            ElseIf e.KeyCode = Keys.F8 Then
                Call StartOption_OPCIJA_3()
            ElseIf e.KeyCode = Keys.F9 Then
                Call StartOption_OPCIJA_4()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("14452501" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills every fixed caption from global string variables; SetData sets the per-slot option
    ''' names separately.
    ''' </summary>
    Sub SetAllStaticStrings()

        Try
            Me.Text = str_Podes_CustOptions_Headline
            Me.lbl_main.Text = str_Podes_CustOptions_Headline
            Me.lbl_description.Text = str_Podes_CustOptions_Description
            Me.lab_F_options_1.Text = str_Podes_CustOptions_F_Options_1
            Me.lab_F_options_2.Text = str_Podes_CustOptions_F_Options_2

            ' Four static labels name the slots, but only slots 1 and 2 have description labels.
            Me.lab_stat_opcija_1.Text = str_PT_OPCIJA_1
            Me.lab_stat_opcija_2.Text = str_PT_OPCIJA_2
            Me.lab_stat_opcija_3.Text = str_PT_OPCIJA_3
            Me.lab_stat_opcija_4.Text = str_PT_OPCIJA_4

            Me.lab_stat_opcija_1_desc.Text = str_Podes_CustOptions_Opcija_1_Description
            Me.lab_stat_opcija_2_desc.Text = str_Podes_CustOptions_Opcija_2_Description

            Me.UltraButton_Opcija_1.Text = str_Btn_OPCIJA_1
            Me.UltraButton_Opcija_2.Text = str_Btn_OPCIJA_2
            Me.UltraButton_Opcija_3.Text = str_Btn_OPCIJA_3
            Me.UltraButton_Opcija_4.Text = str_Btn_OPCIJA_4


        Catch ex As Exception
            mod_log_ErrorFileWrite("14452502" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Stores the object and turns each of its four slot enums into a caption on lab_opcija_1 to
    ''' lab_opcija_4. The same mapping appears four times, once per slot. Adding an
    ''' Enum_CUSTOM_OPTIONS member therefore needs a Case in all four blocks, or that slot shows an
    ''' empty label. Example: if CustomOption_3_Enum is FISKALIZACIJA, lab_opcija_3 shows
    ''' str_CAP_FISKALIZACIJA. Each StartOption method calls this again after changing a slot to
    ''' redraw the labels.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_settings_custom_options)

        Try
            CurObj = InObj

            ' Slot 1 caption.
            Select Case CurObj.CustomOption_1_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    Me.lab_opcija_1.Text = str_CAP_KALKULATOR

                Case Enum_CUSTOM_OPTIONS.LADICA
                    Me.lab_opcija_1.Text = str_CAP_LADICA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    Me.lab_opcija_1.Text = str_CAP_ZAKLJUCAK_NACINI_PLACANJA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    Me.lab_opcija_1.Text = str_ZAKLJUCAK_GOTOVINA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    Me.lab_opcija_1.Text = str_ZAKLJUCAK_KARTICA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    Me.lab_opcija_1.Text = str_CAP_ZAKLJUCAK_KONZUMACIJE

                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    Me.lab_opcija_1.Text = str_CAP_POPUST_NA_RACUN

                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    Me.lab_opcija_1.Text = str_POPUST_NA_STAVKU

                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    Me.lab_opcija_1.Text = str_NAP_STAVKE

                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    Me.lab_opcija_1.Text = str_CAP_RACUN_NAPOMENA

                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    Me.lab_opcija_1.Text = str_CAP_CIJENA_ARTIKLA

                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    Me.lab_opcija_1.Text = str_CAP_POPUSTNE_CIJENE

                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    Me.lab_opcija_1.Text = str_CAP_IZVJESTAJI

                Case Enum_CUSTOM_OPTIONS.PONUDE
                    Me.lab_opcija_1.Text = str_CAP_PONUDE

                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    Me.lab_opcija_1.Text = str_CAP_TVRTKE

                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    Me.lab_opcija_1.Text = str_CAP_FISKALIZACIJA

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    Me.lab_opcija_1.Text = str_KOLICINA_SA_VAGE

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    Me.lab_opcija_1.Text = str_CAP_SLIJEDOVI

                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    Me.lab_opcija_1.Text = str_CAP_UKUPNA_NARUDZBA

                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    Me.lab_opcija_1.Text = str_CAP_NARUDZBA_PONISTAVANJE_ALL

                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    Me.lab_opcija_1.Text = str_CAP_LISTA_STOLOVA

                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    Me.lab_opcija_1.Text = str_CAP_OSTATAK_ZA_VRACANJE

                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    Me.lab_opcija_1.Text = str_CAP_NAPOJNICE

                ' Any value without a Case gives a blank label rather than an error. This includes
                ' an Index returned by the picker that matches none of the members listed.
                Case Else
                    Me.lab_opcija_1.Text = ""

            End Select

            ' Slot 2 caption, same mapping as slot 1.
            Select Case CurObj.CustomOption_2_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    Me.lab_opcija_2.Text = str_CAP_KALKULATOR

                Case Enum_CUSTOM_OPTIONS.LADICA
                    Me.lab_opcija_2.Text = str_CAP_LADICA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    Me.lab_opcija_2.Text = str_CAP_ZAKLJUCAK_NACINI_PLACANJA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    Me.lab_opcija_2.Text = str_ZAKLJUCAK_GOTOVINA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    Me.lab_opcija_2.Text = str_ZAKLJUCAK_KARTICA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    Me.lab_opcija_2.Text = str_CAP_ZAKLJUCAK_KONZUMACIJE

                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    Me.lab_opcija_2.Text = str_CAP_POPUST_NA_RACUN

                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    Me.lab_opcija_2.Text = str_POPUST_NA_STAVKU

                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    Me.lab_opcija_2.Text = str_NAP_STAVKE

                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    Me.lab_opcija_2.Text = str_CAP_RACUN_NAPOMENA

                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    Me.lab_opcija_2.Text = str_CAP_CIJENA_ARTIKLA

                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    Me.lab_opcija_2.Text = str_CAP_POPUSTNE_CIJENE

                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    Me.lab_opcija_2.Text = str_CAP_IZVJESTAJI

                Case Enum_CUSTOM_OPTIONS.PONUDE
                    Me.lab_opcija_2.Text = str_CAP_PONUDE

                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    Me.lab_opcija_2.Text = str_CAP_TVRTKE

                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    Me.lab_opcija_2.Text = str_CAP_FISKALIZACIJA

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    Me.lab_opcija_2.Text = str_KOLICINA_SA_VAGE

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    Me.lab_opcija_2.Text = str_CAP_SLIJEDOVI

                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    Me.lab_opcija_2.Text = str_CAP_UKUPNA_NARUDZBA

                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    Me.lab_opcija_2.Text = str_CAP_NARUDZBA_PONISTAVANJE_ALL

                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    Me.lab_opcija_2.Text = str_CAP_LISTA_STOLOVA

                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    Me.lab_opcija_2.Text = str_CAP_OSTATAK_ZA_VRACANJE

                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    Me.lab_opcija_2.Text = str_CAP_NAPOJNICE

                Case Else
                    Me.lab_opcija_2.Text = ""

            End Select

            ' Slot 3 caption, same mapping.
            Select Case CurObj.CustomOption_3_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    Me.lab_opcija_3.Text = str_CAP_KALKULATOR

                Case Enum_CUSTOM_OPTIONS.LADICA
                    Me.lab_opcija_3.Text = str_CAP_LADICA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    Me.lab_opcija_3.Text = str_CAP_ZAKLJUCAK_NACINI_PLACANJA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    Me.lab_opcija_3.Text = str_ZAKLJUCAK_GOTOVINA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    Me.lab_opcija_3.Text = str_ZAKLJUCAK_KARTICA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    Me.lab_opcija_3.Text = str_CAP_ZAKLJUCAK_KONZUMACIJE

                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    Me.lab_opcija_3.Text = str_CAP_POPUST_NA_RACUN

                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    Me.lab_opcija_3.Text = str_POPUST_NA_STAVKU

                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    Me.lab_opcija_3.Text = str_NAP_STAVKE

                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    Me.lab_opcija_3.Text = str_CAP_RACUN_NAPOMENA

                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    Me.lab_opcija_3.Text = str_CAP_CIJENA_ARTIKLA

                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    Me.lab_opcija_3.Text = str_CAP_POPUSTNE_CIJENE

                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    Me.lab_opcija_3.Text = str_CAP_IZVJESTAJI

                Case Enum_CUSTOM_OPTIONS.PONUDE
                    Me.lab_opcija_3.Text = str_CAP_PONUDE

                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    Me.lab_opcija_3.Text = str_CAP_TVRTKE

                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    Me.lab_opcija_3.Text = str_CAP_FISKALIZACIJA

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    Me.lab_opcija_3.Text = str_KOLICINA_SA_VAGE

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    Me.lab_opcija_3.Text = str_CAP_SLIJEDOVI

                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    Me.lab_opcija_3.Text = str_CAP_UKUPNA_NARUDZBA

                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    Me.lab_opcija_3.Text = str_CAP_NARUDZBA_PONISTAVANJE_ALL

                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    Me.lab_opcija_3.Text = str_CAP_LISTA_STOLOVA

                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    Me.lab_opcija_3.Text = str_CAP_OSTATAK_ZA_VRACANJE

                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    Me.lab_opcija_3.Text = str_CAP_NAPOJNICE

                Case Else
                    Me.lab_opcija_3.Text = ""

            End Select

            ' Slot 4 caption, same mapping.
            Select Case CurObj.CustomOption_4_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    Me.lab_opcija_4.Text = str_CAP_KALKULATOR

                Case Enum_CUSTOM_OPTIONS.LADICA
                    Me.lab_opcija_4.Text = str_CAP_LADICA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    Me.lab_opcija_4.Text = str_CAP_ZAKLJUCAK_NACINI_PLACANJA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    Me.lab_opcija_4.Text = str_ZAKLJUCAK_GOTOVINA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    Me.lab_opcija_4.Text = str_ZAKLJUCAK_KARTICA

                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    Me.lab_opcija_4.Text = str_CAP_ZAKLJUCAK_KONZUMACIJE

                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    Me.lab_opcija_4.Text = str_CAP_POPUST_NA_RACUN

                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    Me.lab_opcija_4.Text = str_POPUST_NA_STAVKU

                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    Me.lab_opcija_4.Text = str_NAP_STAVKE

                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    Me.lab_opcija_4.Text = str_CAP_RACUN_NAPOMENA

                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    Me.lab_opcija_4.Text = str_CAP_CIJENA_ARTIKLA

                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    Me.lab_opcija_4.Text = str_CAP_POPUSTNE_CIJENE

                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    Me.lab_opcija_4.Text = str_CAP_IZVJESTAJI

                Case Enum_CUSTOM_OPTIONS.PONUDE
                    Me.lab_opcija_4.Text = str_CAP_PONUDE

                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    Me.lab_opcija_4.Text = str_CAP_TVRTKE

                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    Me.lab_opcija_4.Text = str_CAP_FISKALIZACIJA

                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    Me.lab_opcija_4.Text = str_KOLICINA_SA_VAGE

                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    Me.lab_opcija_4.Text = str_CAP_SLIJEDOVI

                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    Me.lab_opcija_4.Text = str_CAP_UKUPNA_NARUDZBA

                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    Me.lab_opcija_4.Text = str_CAP_NARUDZBA_PONISTAVANJE_ALL

                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    Me.lab_opcija_4.Text = str_CAP_LISTA_STOLOVA

                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    Me.lab_opcija_4.Text = str_CAP_OSTATAK_ZA_VRACANJE

                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    Me.lab_opcija_4.Text = str_CAP_NAPOJNICE

                Case Else
                    Me.lab_opcija_4.Text = ""

            End Select
        Catch ex As Exception
            ' If InObj is Nothing, CurObj is still replaced before the first Select throws. The
            ' exception is logged, and labels not yet reached keep their previous text.
            mod_log_ErrorFileWrite("14452503" & vbCrLf & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Applies the shared skin helpers to each control group, then picks a layout from the program
    ''' type. In PC mode all five buttons, including Cancel, are hidden and the F-key hint labels
    ''' are shown, so ESC and F6 to F9 are the only controls. In any other mode the buttons are
    ''' shown and the hints hidden.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)

            Call SET_GUI_FORMS_LABEL_STATIC(Me.lab_stat_opcija_1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lab_stat_opcija_2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lab_stat_opcija_3)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lab_stat_opcija_4)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lab_stat_opcija_1_desc)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lab_stat_opcija_2_desc)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lab_opcija_1)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lab_opcija_2)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lab_opcija_3)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lab_opcija_4)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Opcija_1)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Opcija_2)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Opcija_3)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Opcija_4)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)


            ' This test is made once, from the constructor, so a later change to the program type
            ' does not re-layout an open form.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Opcija_1.Visible = False
                Me.UltraButton_Opcija_2.Visible = False
                Me.UltraButton_Opcija_3.Visible = False
                Me.UltraButton_Opcija_4.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else
                Me.UltraButton_Opcija_1.Visible = True
                Me.UltraButton_Opcija_2.Visible = True
                Me.UltraButton_Opcija_3.Visible = True
                Me.UltraButton_Opcija_4.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("14452504" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' One handler for all five buttons. It dispatches on the control's Name string, so renaming a
    ''' button in the designer makes its click do nothing, because there is no Case Else. DirectCast
    ''' throws if a non-UltraButton is ever wired to this handler; the catch only logs it.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Opcija_1.Click, UltraButton_Opcija_2.Click, UltraButton_Opcija_3.Click, UltraButton_Opcija_4.Click, UltraButton_Cancel.Click

        Try
            Dim btn_sender As UltraButton = DirectCast(sender, UltraButton)
            Select Case btn_sender.Name

                Case Is = "UltraButton_Opcija_1"
                    Call StartOption_OPCIJA_1()

                Case Is = "UltraButton_Opcija_2"
                    Call StartOption_OPCIJA_2()

                Case Is = "UltraButton_Opcija_3"
                    Call StartOption_OPCIJA_3()

                Case Is = "UltraButton_Opcija_4"
                    Call StartOption_OPCIJA_4()

                ' Closes the dialog with Cancel, the same as the ESC key.
                Case Is = "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("14452505" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the picker for slot 1 and commits the choice. The steps are: build the option list if
    ''' needed, show it modally, and on OK store the chosen Index, redraw, publish globally and save
    ''' to disk. The Using block disposes the picker once it has closed and its result has been
    ''' read.
    ''' </summary>
    Sub StartOption_OPCIJA_1()

        Try

            ' Lazy build: the table is fetched once and its DefaultView is kept, so the same
            ' DataView object is handed to every picker opened from this form.
            If CustomOption_List Is Nothing Then
                CustomOption_List = New cls_osn__LIST
                CustomOption_List.Lista_DTable = mod_datatables_get_CUSTOM_OPTION()
                CustomOption_List.Lista_DView = CustomOption_List.Lista_DTable.DefaultView
            End If

            Using CustomForm As New frm_Pub_LIST_SELECT_MEDIUM
            ' Tells the shared picker form which kind of list it is showing.
            CustomForm.enum_FormSelectMedData = Enum_SelectListMedium.CUSTOM_OPTIONS_ACTION
            CustomForm.SetData(CustomOption_List.Lista_DView)
            CustomForm.ShowDialog()

            ' Only OK commits. Any other result leaves CurObj, the global setting and the saved
            ' file unchanged.
            If CustomForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The selected grid row's "Index" cell is converted with CInt and stored as the
                ' slot's enum value. Example: picking a row whose Index is 5 sets slot 1 to the
                ' Enum_CUSTOM_OPTIONS member with value 5. SetData then shows that member's
                ' caption, or a blank label if no Case matches it. A non-numeric cell makes CInt
                ' throw, and the slot keeps its old value.
                CurObj.CustomOption_1_Enum = CInt(CustomForm.sel_Row.Cells("Index").Value)
                ' Redraws all four slot labels so the new choice appears immediately.
                Call SetData(CurObj)


                ' The global is assigned before the file is written, so the running program uses
                ' the new slot right away. If the save throws, the catch logs it and the in-memory
                ' change remains. The path is app_directory joined with the configured file name
                ' by a backslash.
                varConfig_CUSTOM_OPTIONS = CurObj
                Call modFile_SaveObject_Serialized(varConfig_CUSTOM_OPTIONS, app_directory & "\" & str_CONFIG_FILE_NAME_CustomOptions)
            End If
            End Using
        Catch ex As Exception
            ' Catches failures in list loading, the picker, the conversion and the save.
            mod_log_ErrorFileWrite("14452506" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as slot 1, but writes CustomOption_2_Enum. The picker is created with Dim, not
    ''' Using, so it is not disposed in this method.
    ''' </summary>
    Sub StartOption_OPCIJA_2()

        Try

            If CustomOption_List Is Nothing Then
                CustomOption_List = New cls_osn__LIST
                CustomOption_List.Lista_DTable = mod_datatables_get_CUSTOM_OPTION()
                CustomOption_List.Lista_DView = CustomOption_List.Lista_DTable.DefaultView
            End If

            Dim CustomForm As New frm_Pub_LIST_SELECT_MEDIUM
            CustomForm.enum_FormSelectMedData = Enum_SelectListMedium.CUSTOM_OPTIONS_ACTION
            CustomForm.SetData(CustomOption_List.Lista_DView)
            CustomForm.ShowDialog()

            If CustomForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Stores the picked Index in slot 2. Conversion and blank-caption behaviour are
                ' the same as for slot 1.
                CurObj.CustomOption_2_Enum = CInt(CustomForm.sel_Row.Cells("Index").Value)
                Call SetData(CurObj)


                ' Publishes to the global first, then serializes the whole settings object, so the
                ' file always holds all four slots.
                varConfig_CUSTOM_OPTIONS = CurObj
                Call modFile_SaveObject_Serialized(varConfig_CUSTOM_OPTIONS, app_directory & "\" & str_CONFIG_FILE_NAME_CustomOptions)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("14452507" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as slot 1, writing CustomOption_3_Enum. The picker is created with Dim rather than
    ''' Using.
    ''' </summary>
    Sub StartOption_OPCIJA_3()

        Try

            If CustomOption_List Is Nothing Then
                CustomOption_List = New cls_osn__LIST
                CustomOption_List.Lista_DTable = mod_datatables_get_CUSTOM_OPTION()
                CustomOption_List.Lista_DView = CustomOption_List.Lista_DTable.DefaultView
            End If

            Dim CustomForm As New frm_Pub_LIST_SELECT_MEDIUM
            CustomForm.enum_FormSelectMedData = Enum_SelectListMedium.CUSTOM_OPTIONS_ACTION
            CustomForm.SetData(CustomOption_List.Lista_DView)
            CustomForm.ShowDialog()

            If CustomForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Stores the picked Index in slot 3.
                CurObj.CustomOption_3_Enum = CInt(CustomForm.sel_Row.Cells("Index").Value)
                Call SetData(CurObj)


                ' Publishes the updated object to the global, then writes the whole object to the
                ' config file.
                varConfig_CUSTOM_OPTIONS = CurObj
                Call modFile_SaveObject_Serialized(varConfig_CUSTOM_OPTIONS, app_directory & "\" & str_CONFIG_FILE_NAME_CustomOptions)
            End If
        Catch ex As Exception
            ' Uses the same log code as slot 4, so only the stack trace in ex.ToString shows which
            ' of the two slots failed.
            mod_log_ErrorFileWrite("14452512" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as slot 1, writing CustomOption_4_Enum. The picker is created with Dim rather than
    ''' Using.
    ''' </summary>
    Sub StartOption_OPCIJA_4()

        Try

            If CustomOption_List Is Nothing Then
                CustomOption_List = New cls_osn__LIST
                CustomOption_List.Lista_DTable = mod_datatables_get_CUSTOM_OPTION()
                CustomOption_List.Lista_DView = CustomOption_List.Lista_DTable.DefaultView
            End If

            Dim CustomForm As New frm_Pub_LIST_SELECT_MEDIUM
            CustomForm.enum_FormSelectMedData = Enum_SelectListMedium.CUSTOM_OPTIONS_ACTION
            CustomForm.SetData(CustomOption_List.Lista_DView)
            CustomForm.ShowDialog()

            If CustomForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Stores the picked Index in slot 4.
                CurObj.CustomOption_4_Enum = CInt(CustomForm.sel_Row.Cells("Index").Value)
                Call SetData(CurObj)


                ' Publishes to the global and saves, the same as the other slots.
                varConfig_CUSTOM_OPTIONS = CurObj
                Call modFile_SaveObject_Serialized(varConfig_CUSTOM_OPTIONS, app_directory & "\" & str_CONFIG_FILE_NAME_CustomOptions)
            End If
        Catch ex As Exception
            ' Shares its code with slot 3, so the logged stack trace is what tells the two apart.
            mod_log_ErrorFileWrite("14452512" & vbCrLf & ex.ToString)
        End Try
    End Sub


End Class
