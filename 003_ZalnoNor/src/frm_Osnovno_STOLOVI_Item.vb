' Modal dialog that adds or edits one table record: a table number, a description and a shape
' index from 1 to 6. The caller hands the record and the mode to DisplayData before showing the
' form; Load then picks the caption from that mode, and the OK handler validates the input, writes
' it through var_DatabaseObject, copies the saved values into var_CurrentTable and closes with
' DialogResult.OK. On the PC program type the form is driven by keys (Enter and the arrows to
' move, F9 to confirm, Escape to cancel). Otherwise on-screen buttons are shown, and clicking a
' text box opens a touch keyboard. Numeric input is narrowed in three places: KeyPress, Validating
' and the OK handler.
Imports System.ComponentModel

Public Class frm_Osnovno_STOLOVI_Item

    ''' <summary>
    ''' Set only by DisplayData and read by SetAllStaticStrings and the OK handler, so it decides
    ''' both the caption and whether OK updates or inserts.
    ''' </summary>
    Dim enum_FormMode As Enum_DialogMode

    ''' <summary>
    ''' Holds the record being edited and receives the saved values, including the new ID after an
    ''' insert, so the caller can read the result once the dialog returns OK. DisplayData replaces
    ''' the default instance with the caller's object.
    ''' </summary>
    Public var_CurrentTable As New cls_osn_STOL_Item

    ''' <summary>
    ''' Styling and shape images are applied once, at construction. Any error is only logged, so the
    ''' form is still built even if the skin or configuration objects fail.
    ''' </summary>
    Sub New()
        Try
            InitializeComponent()
            Call Display_GUI()
            Call DisplayShapeImages()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Captions depend on enum_FormMode, so DisplayData must run before the form is shown.
    ''' Otherwise the default mode value picks the caption.
    ''' </summary>
    Private Sub frm_Osnovno_ListSmall_Stolovi_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F9 calls the OK handler directly, so saving still works on the PC program type, where the OK
    ''' button is hidden and lbl_F_options lists the keys instead.
    ''' </summary>
    Private Sub frm_admin_tables_details_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                Call UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The shape box resets to "1", the same fallback used everywhere an index falls outside 1 to
    ''' 6.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            txt_oznaka.Text = ""
            txt_description.Text = ""
            txt_shape.Text = "1"
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the captions and labels from the module's shared string variables. It is called from
    ''' Load.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'FORM STATIC TEXT
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                Me.Text = str_frmTable_Caption_Edit
            Else
                Me.Text = str_frmTable_Caption_New
            End If

            lbl_stat1.Text = str_PT_BROJ_STOLA
            lbl_stat2.Text = str_PT_OPIS_STOLA
            lbl_stat3.Text = str_PT_PRIKAZ_STOLA

            'BUTTON OPTIONS TEXT
            lbl_F_options.Text = str_frmTable_Foptions
            lbl_st_shape_1.Text = str_frmTable_ShpIndex_1
            lbl_st_shape_2.Text = str_frmTable_ShpIndex_2
            lbl_st_shape_3.Text = str_frmTable_ShpIndex_3
            lbl_st_shape_4.Text = str_frmTable_ShpIndex_4
            lbl_st_shape_5.Text = str_frmTable_ShpIndex_5
            lbl_st_shape_6.Text = str_frmTable_ShpIndex_6


            'FORM CAPTION TEXT
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmTable_Caption_Edit
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmTable_Caption_New
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Call this before ShowDialog. It records the mode first, so even a Nothing record still sets
    ''' edit or new mode for the caption and the OK handler.
    ''' </summary>
    Public Sub DisplayData(ByVal inData As cls_osn_STOL_Item, ByVal ViewInfo As Enum_DialogMode)
        Try
            enum_FormMode = ViewInfo

            ' With no record, the boxes are cleared, but var_CurrentTable keeps whatever object it
            ' already held. On OK in new mode that object receives the inserted ID.
            If inData Is Nothing Then
                Call ResetAllTextBoxesAndlabels()
                Exit Sub
            End If

            'update current data object
            var_CurrentTable = inData

            'update the gUI
            txt_oznaka.Text = inData.Naziv
            txt_description.Text = inData.Opis

            ' A stored index outside 1 to 6 is shown as 1. For example, ShapeIndex 0 or 9 both
            ' display "1", and saving then writes 1 back.
            If inData.ShapeIndex <> 1 And inData.ShapeIndex <> 2 And inData.ShapeIndex <> 3 And inData.ShapeIndex <> 4 And inData.ShapeIndex <> 5 And inData.ShapeIndex <> 6 Then
                txt_shape.Text = "1"
            Else
                txt_shape.Text = inData.ShapeIndex
            End If

        Catch ex As Exception
            Dim ErrString As String = "Code Error 40123005" & vbNewLine
            ErrString = ErrString & mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Call New frm_Pub_MESSAGEBOX(ErrString, Enum_MessageBox.MSG_ERROR).ShowDialog()
            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Picks blue, yellow or gray images from the configured colour value "1", "2" or "3". Any
    ''' other value leaves the images the designer set.
    ''' </summary>
    Public Sub DisplayShapeImages()
        Try
            Select Case varConfig_TABLES.var_CONFIG_Stolovi_BOJA
                Case "1"
                    Me.PictureBox_KOCKA.Image = My.Resources.bcimg_St_Kocka_Empty_Blue
                    Me.PictureBox_KRUG.Image = My.Resources.bcimg_St_Circ_Empty_Blue
                    Me.PictureBox_HOR.Image = My.Resources.bcimg_St_Hor_Empty_Blue
                    Me.PictureBox_VER.Image = My.Resources.bcimg_St_Ver_Empty_Blue
                    Me.PictureBox_HOR_ROUND.Image = My.Resources.bcimg_St_HorRound_Empty_Blue
                    Me.PictureBox_VER_ROUND.Image = My.Resources.bcimg_St_VerRound_Empty_Blue
                Case "2"
                    Me.PictureBox_KOCKA.Image = My.Resources.bcimg_St_Kocka_Empty_Yellow
                    Me.PictureBox_KRUG.Image = My.Resources.bcimg_St_Circ_Empty_Yellow
                    Me.PictureBox_HOR.Image = My.Resources.bcimg_St_Hor_Empty_Yellow
                    Me.PictureBox_VER.Image = My.Resources.bcimg_St_Ver_Empty_Yellow
                    Me.PictureBox_HOR_ROUND.Image = My.Resources.bcimg_St_HorRound_Empty_Yellow
                    Me.PictureBox_VER_ROUND.Image = My.Resources.bcimg_St_VerRound_Empty_Yellow
                Case "3"
                    Me.PictureBox_KOCKA.Image = My.Resources.bcimg_St_Kocka_Empty_Gray
                    Me.PictureBox_KRUG.Image = My.Resources.bcimg_St_Circ_Empty_Gray
                    Me.PictureBox_HOR.Image = My.Resources.bcimg_St_Hor_Empty_Gray
                    Me.PictureBox_VER.Image = My.Resources.bcimg_St_Ver_Empty_Gray
                    Me.PictureBox_HOR_ROUND.Image = My.Resources.bcimg_St_HorRound_Empty_Gray
                    Me.PictureBox_VER_ROUND.Image = My.Resources.bcimg_St_VerRound_Empty_Gray
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to every label, box and button. It then toggles between key-driven
    ''' use (PC) and touch use (other program types).
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_st_shape_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_st_shape_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_st_shape_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_st_shape_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_st_shape_5)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_st_shape_6)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_oznaka)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_description)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_shape)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On the PC program type, all five on-screen buttons are hidden and the function-key
            ' hint label is shown. Other program types get the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'posalicenca
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                Me.lbl_F_options.Visible = True
            Else
                'udostale licence
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                Me.lbl_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward, Up moves it back. This uses tab-stop controls only,
    ''' includes nested containers and wraps at the ends.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_description.KeyDown, txt_oznaka.KeyDown, txt_shape.KeyDown
        Try
            Dim ObjTxtBox As TextBox = DirectCast(sender, TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the touch keyboard for the clicked box. It also serves as the Keyboard button's
    ''' action, which passes the focused box as sender.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_description.Click, txt_oznaka.Click, txt_shape.Click
        Try
            ' On the PC program type, clicking only places the cursor and no touch keyboard
            ' appears.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim ObjTxtBox As TextBox = DirectCast(sender, TextBox)

            Select Case ObjTxtBox.Name
                Case "txt_oznaka"

                    ' -1 stands for an empty box on the numeric keyboard. A non-numeric text makes
                    ' CDbl throw, the empty catch swallows it, and the keyboard opens at -1.
                    Dim preVAL As Double = -1
                    Try
                        If txt_oznaka.Text <> "" Then preVAL = CDbl(txt_oznaka.Text)
                    Catch ex As Exception

                    End Try

                    'show custom numeric keyboard
                    memFrm_Touch_Keyboard_NUMBER.SetData(preVAL, str_frmTable_Keyboard_OZNAKA, False)
                    Call memFrm_Touch_Keyboard_NUMBER.ShowDialog()    'modal window

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = DialogResult.OK Then
                        Dim NewVAL As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value

                        ' The keyboard returns -1 when left empty, and that clears the box rather
                        ' than writing "-1".
                        If NewVAL = -1 Then
                            txt_oznaka.Text = ""
                        Else
                            txt_oznaka.Text = NewVAL
                        End If
                    End If

                    'set selection & focus
                    Call txt_oznaka.Select()
                    Call txt_oznaka.Focus()
                Case "txt_description"

                    'display form touch keyboard TEXT
                    Call memFrm_Touch_Keyboard_FULL.SetData(txt_description.Text, Me.txt_description.MaxLength, str_frmTable_Keyboard_OPIS)
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()    'modal window

                    If memFrm_Touch_Keyboard_FULL.DialogResult = DialogResult.OK Then
                        'update GUI
                        txt_description.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    'set selection & focus
                    Call txt_description.Select()
                    Call txt_description.Focus()
                Case "txt_shape"

                    ' As with the number, -1 marks an empty or unparsable current value.
                    Dim preVAL As Double = -1
                    Try
                        If txt_shape.Text <> "" Then preVAL = CDbl(txt_shape.Text)
                    Catch ex As Exception

                    End Try

                    'show custom numeric keyboard
                    memFrm_Touch_Keyboard_NUMBER.SetData(preVAL, str_frmTable_Keyboard_SHAPE, False)
                    Call memFrm_Touch_Keyboard_NUMBER.ShowDialog()    'modal window

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = DialogResult.OK Then
                        Dim NewVAL As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value

                        ' Any returned value outside the whole numbers 1 to 6 falls back to 1. For
                        ' example, -1 (empty), 7 and 2.5 all give "1".
                        If NewVAL <> 1 And NewVAL <> 2 And NewVAL <> 3 And NewVAL <> 4 And NewVAL <> 5 And NewVAL <> 6 Then
                            txt_shape.Text = 1
                        Else
                            txt_shape.Text = NewVAL
                        End If
                    End If

                    'set selection & focus
                    Call txt_shape.Select()
                    Call txt_shape.Focus()
            End Select


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_description.GotFocus, txt_oznaka.GotFocus, txt_shape.GotFocus
        Try
            Dim ObjTxtBox As TextBox = DirectCast(sender, TextBox)

            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(ObjTxtBox)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_description.LostFocus, txt_oznaka.LostFocus, txt_shape.LostFocus
        Try
            Dim ObjTxtBox As TextBox = DirectCast(sender, TextBox)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(ObjTxtBox)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only letters are blocked. Digits, signs, separators and spaces still get through, so
    ''' Validating and the OK handler do the real checks.
    ''' </summary>
    Private Sub txt_numbers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_oznaka.KeyPress, txt_shape.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then e.Handled = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Normalises the numeric boxes when focus leaves them. Cancel is never set, so focus always
    ''' moves on.
    ''' </summary>
    Private Sub txt_numbers_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_oznaka.Validating, txt_shape.Validating
        Try
            Dim ObjTxtBox As TextBox = DirectCast(sender, TextBox)

            Select Case ObjTxtBox.Name
                Case "txt_oznaka"

                    'check for empty
                    If txt_oznaka.Text.Trim() = "" Then
                        txt_oznaka.Text = ""
                        Exit Sub
                    End If

                    'check for numeric
                    Dim OZNAKA As Integer = 0
                    ' A non-numeric entry such as "1-2" is cleared rather than rejected. The OK
                    ' handler then reports the empty number.
                    If Not IsNumeric(txt_oznaka.Text) Then
                        txt_oznaka.Text = ""
                        Exit Sub
                    Else
                        ' CInt rounds a fractional entry to a whole number, so "12.7" becomes 13.
                        ' A negative entry is shown as "0", which the OK handler refuses. A number
                        ' too large for Integer throws, and the catch below clears the box.
                        OZNAKA = CInt(txt_oznaka.Text)
                        'check
                        If OZNAKA < 0 Then OZNAKA = 0
                        'display
                        txt_oznaka.Text = OZNAKA
                    End If

                Case "txt_shape"
                    ' This is a plain text comparison, so " 3" or "3.0" are also replaced by 1
                    ' even though they are numerically valid.
                    If ObjTxtBox.Text <> "1" And ObjTxtBox.Text <> "2" And ObjTxtBox.Text <> "3" And ObjTxtBox.Text <> "4" And ObjTxtBox.Text <> "5" And ObjTxtBox.Text <> "6" Then
                        ObjTxtBox.Text = 1
                    End If
            End Select

        Catch ex As Exception
            txt_oznaka.Text = ""
            Call mod_log_ErrorFileWrite("40123014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in this order: an empty or "0" number and an empty description first, then a
    ''' non-numeric number, then the clamping of number and shape, then the special-character test
    ''' on the description. Only after all of them is the database touched.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            'validate user text entry
            If txt_oznaka.Text.Trim() = "" Or txt_oznaka.Text.Trim() = "0" Or txt_description.Text.Trim() = "" Then
                'empty name or description
                Dim frmMSG As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_frmTable_MsgBox_Error_EmptyName, Enum_MessageBox.MSG_ERROR)
                Call frmMSG.ShowDialog()

                Exit Sub
            ElseIf Not IsNumeric(txt_oznaka.Text.Trim()) Then
                'naziv is not a number
                Dim frmMSG As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_frmTable_MsgBox_Error_NameNotNumber, Enum_MessageBox.MSG_ERROR)
                Call frmMSG.ShowDialog()

                Exit Sub
            End If

            'main data
            Dim inNaziv As Integer = mod_convert_data_STRING_To_INTEGER(txt_oznaka.Text.Trim())
            Dim inOpis As String = txt_description.Text.Trim()
            Dim inShapeIndex As Integer = mod_convert_data_STRING_To_INTEGER(txt_shape.Text.Trim())

            If inNaziv < 1 Then
                txt_oznaka.Text = "1"
                inNaziv = 1
            End If
            If inShapeIndex <> 1 And inShapeIndex <> 2 And inShapeIndex <> 3 And inShapeIndex <> 4 And inShapeIndex <> 5 And inShapeIndex <> 6 Then
                txt_shape.Text = "1"
                inShapeIndex = 1
            End If

            ' Only the description is checked for these characters. A match stops the save with an
            ' error, and the dialog stays open.
            Dim bolFLD As Boolean = mod_public_Check_Text_Contains_AndroidSpecialChars(txt_description.Text.Trim())
            If bolFLD = True Then
                Dim frmMSG As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_frmTable_Error_Naziv_AndroidCharError, Enum_MessageBox.MSG_ERROR)
                Call frmMSG.ShowDialog()

                Exit Sub
            End If
            ' In edit mode the existing ID is sent to the update. The in-memory record is changed
            ' only after the update call returns without throwing.
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                'edit record
                Call var_DatabaseObject.DBase_Update_STOLOVI(Me.var_CurrentTable.ID, inNaziv, inOpis, inShapeIndex)

                Me.var_CurrentTable.Naziv = inNaziv
                Me.var_CurrentTable.Opis = inOpis
                Me.var_CurrentTable.ShapeIndex = inShapeIndex

            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                'add new record
                Me.var_CurrentTable.ID = var_DatabaseObject.DBase_Insert_STOLOVI(inNaziv, inOpis, inShapeIndex)

                Me.var_CurrentTable.Naziv = inNaziv
                Me.var_CurrentTable.Opis = inOpis
                Me.var_CurrentTable.ShapeIndex = inShapeIndex
            End If

            ' Setting DialogResult closes the modal dialog. It is reached only when the database
            ' call succeeded, because any exception jumps to the catch and the form stays open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Dim ErrString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Call New frm_Pub_MESSAGEBOX(ErrString, Enum_MessageBox.MSG_ERROR).ShowDialog()
            Call mod_log_ErrorFileWrite("40123015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the click handler for whichever control has focus. If the focus is not on a TextBox,
    ''' DirectCast throws, and the exception is only logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try

            Dim temp_Control As Control = Me.ActiveControl
            Dim temp_TextBox As TextBox = DirectCast(temp_Control, TextBox)

            Call txt_ALL_Click(temp_TextBox, Nothing)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same focus movement as Enter or Down in a text box, for touch use.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same focus movement as the Up key, moving backwards and wrapping around.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40123019" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
