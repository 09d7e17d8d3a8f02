''' <summary>
''' Dialog that shows a QR code image generated from a string handed to SetData. The constructor
''' builds the designer controls, applies skin colours and control styles, and then sets the
''' localized texts. SetData fills a cls_rest_QRCODE_RACUN request and passes it to
''' mod_qrcode_Get_QR_CODE. The result goes into picbox_main. The dialog closes with Cancel, either
''' by the Escape key or by UltraButton_Cancel. Every method catches its own exceptions and logs
''' them under a distinct numeric code.
''' </summary>
Public Class frm_Service_Pod_ExtSus_CJENIK_QRKOD_Test

#Region "INITS"


#End Region

#Region "MAIN FORM LOAD"

    Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Display_GUI and SetAllStaticStrings both touch controls, so they must run after
            ' InitializeComponent; because they share one Try, an exception in Display_GUI also
            ' skips the text setup.
            Call Display_GUI()

            'set all static strings
            Call SetAllStaticStrings()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4506700" & vbCrLf & ex.ToString)

        End Try
    End Sub

#End Region

#Region "EVENT KEYDOWN FORM"

    Private Sub frm_Service_Pod_ExtSust_Cjenik_QRKod_Test_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            'Ako je pritisnuta tipka ESCAPE
            If e.KeyCode = Keys.Escape Then DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4506701" & vbCrLf & ex.ToString)

        End Try
    End Sub

#End Region

#Region "FUNCTIONS FORM BASIC"

    Sub SetAllStaticStrings()
        Try

            'PROMIJENI LANGUAGE
            Me.Text = frm_Service_Pod_ExtSust_Cjenik_QRKod_Test_LblMain
            ' The same string serves as both the window title and the headline label.
            lbl_main.Text = frm_Service_Pod_ExtSust_Cjenik_QRKod_Test_LblMain
            lbl_description_1.Text = frm_Service_Pod_ExtSust_Cjenik_QRKod_Test_LblDescription_1
            lbl_description_2.Text = frm_Service_Pod_ExtSust_Cjenik_QRKod_Test_LblDescription_2
            lbl_F_options.Text = frm_Service_Pod_ExtSust_Cjenik_QRKod_Test_Foptions

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4506702" & vbCrLf & ex.ToString)

        End Try
    End Sub

    Sub SetData(ByVal in_string As String)
        Try

            Dim objQR = New cls_rest_QRCODE_RACUN

            'Postavi vrijednost za generiranje
            objQR.var_value = in_string
            objQR.var_size = 5
            ' The QR colours come from the same skin values the form uses, so the code's
            ' background matches Me.BackColor set in Display_GUI.
            objQR.var_Color_Fore = ObjSkin_FORMS.Form_ForeColor_Main
            objQR.var_Color_Back = ObjSkin_FORMS.Form_BackColor
            objQR.var_Enum_Correction_Level = Enum_QrCode_CORRECTION_LEVEL.L
            objQR.var_Enum_QuietZoneModules = Enum_QrCode_QIUET_ZONE_MODULES.TWO
            ' The generator returns the request object with var_image filled in, which replaces
            ' objQR before the picture box is assigned.
            objQR.var_Enum_ImageFormat = Enum_QrCode_IMAGE_FORMAT.JPEG

            'Generiranje QR-KODA
            objQR = mod_qrcode_Get_QR_CODE(objQR)

            'Prikaz QR-CODE-a
            picbox_main.Image = objQR.var_image

        Catch ex As Exception
            ' If generation fails, picbox_main keeps whatever image it already had.
            Call mod_log_ErrorFileWrite("4506703" & vbCrLf & ex.ToString)

        End Try
    End Sub

#End Region

#Region "GUI DISPLAY FUNCTIONALITY DESIGNER region"

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'MAIN
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_description_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_description_2)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)


            'BUTTONS
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'PROGRAM TYPE
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                'SHOW LABELS
                UltraButton_Cancel.Visible = False
                ' On PC the F-options label replaces the Cancel button; on every other program
                ' type the button is shown and the label hidden.
                lbl_F_options.Visible = True

            Else

                'SHOW BUTTONS
                UltraButton_Cancel.Visible = True
                lbl_F_options.Visible = False

            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4506704" & vbCrLf & ex.ToString)

        End Try
    End Sub

#End Region

#Region "BUTTON DISPLAY EVENT click region"

    Private Sub UltraButton_ALL_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try

            ' A sender that is not an UltraButton makes CType throw, which lands in the Catch and
            ' is logged as 4506705.
            Dim ButtonControl As Infragistics.Win.Misc.UltraButton = (CType(sender, Infragistics.Win.Misc.UltraButton))
            Dim pName As String = ButtonControl.Name

            ' Dispatching on the control name lets other buttons share this handler; a name with
            ' no matching Case does nothing.
            Select Case pName

                Case "UltraButton_Cancel"
                    DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4506705" & vbCrLf & ex.ToString)

        End Try
    End Sub

#End Region

End Class
