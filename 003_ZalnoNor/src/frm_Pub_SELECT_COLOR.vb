''' <summary>
''' Shows a modal color-picker dialog: the caller reads Sel_Enum_COLOR_INDEX once the form closes
''' with DialogResult OK. A color can be chosen by a letter key through the KeyDown handler or by
''' clicking a color button through the shared click handler. Both paths write the same field and
''' then set DialogResult, which closes a form shown modally. The constructor fills in the texts and
''' then applies skinning and the layout for the program type. Each method catches its own
''' exceptions and logs them with a distinct numeric code instead of rethrowing.
''' </summary>
Public Class frm_Pub_SELECT_COLOR


    ''' <summary>
    ''' Holds the picked color. It is written only on an OK path; on Cancel it keeps its earlier
    ''' value, which for a new form is the enum's default, so callers must check DialogResult first.
    ''' </summary>
    Public Sel_Enum_COLOR_INDEX As Enum_COLOR_INDEX

    ''' <summary>
    ''' InitializeComponent has to run first because the next two calls touch designer controls.
    ''' Each of those two has its own Try, so a failure in SetAllStaticStrings is logged there and
    ''' Display_GUI still runs.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            SetAllStaticStrings()
            Display_GUI()
        Catch ex As Exception
            ' Reached mainly when InitializeComponent throws; the later steps are skipped and the
            ' caller gets a form that may be only partly built.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3091000100" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps letters to colors in the same order as the button grid: A is DIMGRAY and P is
    ''' FORESTGREEN, then R to W, then Y and Z. Pressing C, for example, sets Color_RED and returns
    ''' OK. A key that is not listed leaves the dialog open.
    ''' </summary>
    Private Sub frm_COLOR_PICKER_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            Select Case e.KeyCode

                Case Keys.Escape
                    ' Cancel leaves Sel_Enum_COLOR_INDEX untouched.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Keys.A
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DIMGRAY
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.B
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_SILVER
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.C
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_RED
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.D
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_INDIANRED
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.E
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_ORANGERED
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.F
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_LIGHTSALMON
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.G
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_CHOCOLATE
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.H
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_TAN
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.I
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DARKGOLDENROD
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.J
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DARKKHAKI
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.K
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_GOLD
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.L
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_KHAKI
                    Me.DialogResult = Windows.Forms.DialogResult.OK


                Case Keys.M
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_PALEGREEN
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.N
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_SPRINGGREEN
                    Me.DialogResult = Windows.Forms.DialogResult.OK


                Case Keys.O
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_SEAGREEN
                    Me.DialogResult = Windows.Forms.DialogResult.OK


                Case Keys.P
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_FORESTGREEN
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.R
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_LIGHTSTEELBLUE
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.S
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_STEELBLUE
                    Me.DialogResult = Windows.Forms.DialogResult.OK


                Case Keys.T
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DEEPSKYBLUE
                    Me.DialogResult = Windows.Forms.DialogResult.OK


                Case Keys.U
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DODGERBLUE
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.V
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_SLATEBLUE
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.W
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_CRIMSON
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.Y
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_MEDIUMORCHID
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.Z
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_MAGENTA
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                ' Q and X have empty branches, so they act like any unmapped key and neither pick
                ' a color nor close the form.
                Case Keys.Q

                Case Keys.X

            End Select

        Catch ex As Exception
            ' An exception here leaves DialogResult unset, so the dialog stays open.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3091000101" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Pulls display texts from shared string variables. The window title and the headline label
    ''' use the same string.
    ''' </summary>
    Private Sub SetAllStaticStrings()
        Try


            Me.Text = str_frmColorPic_Headline
            lbl_headline.Text = str_frmColorPic_Headline

            lab_F_options.Text = str_frmColorPic_Foptions

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3091000102" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Styles the form through the shared skin object and the mod_GUI_MAIN helpers. It then chooses
    ''' between showing the Cancel button and showing the F-options label, based on the licensed
    ''' program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)


            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            ' On the PC type the Cancel button is hidden and the F-options label is shown, so the
            ' keyboard path with Escape is the visible way to cancel. On other types the button is
            ' shown and the label is hidden.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Cancel.Visible = False
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_Cancel.Visible = True
                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3091000103" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all 24 color buttons and the Cancel button. It identifies the sender by
    ''' its Name string, so renaming a button in the designer without changing the matching Case
    ''' stops it from setting a color.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_INDIANRED.Click, UltraButton_ORANGERED.Click, UltraButton_DIMGRAY.Click, UltraButton_SILVER.Click, UltraButton_RED.Click, UltraButton_LIGHTSALMON.Click, UltraButton_CHOCOLATE.Click, UltraButton_TAN.Click, UltraButton_DARKGOLDENROD.Click, UltraButton_DARKKHAKI.Click, UltraButton_GOLD.Click, UltraButton_KHAKI.Click, UltraButton_PALEGREEN.Click, UltraButton_SPRINGGREEN.Click, UltraButton_SEAGREEN.Click, UltraButton_FORESTGREEN.Click, UltraButton_LIGHTSTEELBLUE.Click, UltraButton_STEELBLUE.Click, UltraButton_DEEPSKYBLUE.Click, UltraButton_DODGERBLUE.Click, UltraButton_SLATEBLUE.Click, UltraButton_CRIMSON.Click, UltraButton_MEDIUMORCHID.Click, UltraButton_MAGENTA.Click, UltraButton_Cancel.Click
        Try

            Dim Sel_Button As Infragistics.Win.Misc.UltraButton
            ' CType throws if the sender is not an UltraButton. The exception is caught below, and
            ' the dialog stays open.
            Sel_Button = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' UltraButton_Cancel has no Case here, so cancelling leaves the field as it was.
            Select Case Sel_Button.Name

                Case "UltraButton_DIMGRAY"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DIMGRAY

                Case "UltraButton_SILVER"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_SILVER


                Case "UltraButton_RED"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_RED

                Case "UltraButton_INDIANRED"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_INDIANRED


                Case "UltraButton_ORANGERED"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_ORANGERED


                Case "UltraButton_LIGHTSALMON"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_LIGHTSALMON


                Case "UltraButton_CHOCOLATE"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_CHOCOLATE


                Case "UltraButton_TAN"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_TAN


                Case "UltraButton_DARKGOLDENROD"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DARKGOLDENROD


                Case "UltraButton_DARKKHAKI"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DARKKHAKI


                Case "UltraButton_GOLD"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_GOLD


                Case "UltraButton_KHAKI"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_KHAKI




                Case "UltraButton_PALEGREEN"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_PALEGREEN


                Case "UltraButton_SPRINGGREEN"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_SPRINGGREEN


                Case "UltraButton_SEAGREEN"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_SEAGREEN


                Case "UltraButton_FORESTGREEN"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_FORESTGREEN


                Case "UltraButton_LIGHTSTEELBLUE"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_LIGHTSTEELBLUE


                Case "UltraButton_STEELBLUE"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_STEELBLUE

                Case "UltraButton_DEEPSKYBLUE"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DEEPSKYBLUE

                Case "UltraButton_DODGERBLUE"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_DODGERBLUE


                Case "UltraButton_SLATEBLUE"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_SLATEBLUE


                Case "UltraButton_CRIMSON"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_CRIMSON


                Case "UltraButton_MEDIUMORCHID"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_MEDIUMORCHID

                Case "UltraButton_MAGENTA"
                    Me.Sel_Enum_COLOR_INDEX = Enum_COLOR_INDEX.Color_MAGENTA


            End Select
            ' The result is decided apart from the Select. Every name other than
            ' UltraButton_Cancel yields OK, including a renamed button that matched no Case, which
            ' would return OK with an unchanged color.
            If Sel_Button.Name = "UltraButton_Cancel" Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ' A logged failure here skips setting DialogResult, so the form remains open for
            ' another choice.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3091000104" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
