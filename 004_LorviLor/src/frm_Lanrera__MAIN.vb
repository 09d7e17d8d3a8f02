''' <summary>
''' A menu form that starts four actions against an external server, reachable both through buttons
''' and through the F3, F5, F9 and F12 keys, while Escape or the cancel button closes it with
''' Cancel. Except for the connection test, which first asks for confirmation, each action runs the
''' same way. A frm_Lanrera__WAIT form is set to an Enum_DB_Wait value and shown modally. Its
''' m_bw_ErrMess and ResObj are then read. An empty error message means the result is cast to its
''' data class and handed to a detail form through SetData before that form is shown modally. Every
''' handler catches its own exceptions and shows them in the shared error message box.
''' </summary>
Public Class frm_Lanrera__MAIN
    Public Sub New()

        ' Styling runs before the captions are set. A failure here shows the error and returns
        ' from the constructor, so the form can still be displayed partly set up.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            Call Display_GUI()
            ' Add any initialization after the InitializeComponent() call.
            Call SetAllStaticStrings()
        Catch ex As Exception
            Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call mymsg.ShowDialog()
            Exit Sub
        End Try


    End Sub

    Private Sub frm_Lanrera__MAIN_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' These keys match the hints that SetAllStaticStrings appends to the button captions.
            ' Any other key falls through and is ignored.
            Select Case e.KeyCode
                Case Keys.F3
                    Call StartOption_PARTNER_DOSTAVNA_MJESTA()
                Case Keys.F5
                    Call StartOption_PARTNER_FAKTURE()
                Case Keys.F9
                    Call StartOption_PARTNER_IOS()
                Case Keys.F12
                    Call StartOption_TEST_SERVER()
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it, and the
                    ' caller receives Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call mymsg.ShowDialog()
        End Try
    End Sub

    Private Sub SetAllStaticStrings()
        Try
            Me.Text = str_Lanrera_Headline_POVEZIVANJE_NA_EKSTERNI_SUSTAV
            Me.lbl_headline.Text = str_Lanrera_Headline_POVEZIVANJE_NA_EKSTERNI_SUSTAV

            ' The shortcut hint is built into the caption here. If a key is changed in KeyDown,
            ' this text has to be changed as well, or the two will no longer agree.
            Me.btn_PARTNER_DOSTAVNA_MJESTA.Text = str_Lanrera_Btn_PARTNER_DOSTAVNA_MJESTA & " (F3)"
            Me.btn_PARTNER_FAKTURE.Text = str_Lanrera_Btn_PARTNER_FAKTURE & " (F5)"
            Me.btn_PARTNER_IOS.Text = str_Lanrera_Btn_PARTNER_IOS & " (F9)"
            Me.btn_TEST_SERVER.Text = str_Lanrera_Btn_TEST_SERVER & " (F12)"
        Catch ex As Exception
            Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call mymsg.ShowDialog()
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = Color.Black

            Call mod_gui.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)

            Call mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_TEST_SERVER)

            Call mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_PARTNER_DOSTAVNA_MJESTA)
            Call mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_PARTNER_FAKTURE)
            Call mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_PARTNER_IOS)

            Call mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
        Catch ex As Exception
            Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call mymsg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five buttons.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles btn_TEST_SERVER.Click, btn_PARTNER_DOSTAVNA_MJESTA.Click, btn_PARTNER_FAKTURE.Click, btn_PARTNER_IOS.Click, UltraButton_Cancel.Click
        Try

            ' DirectCast throws if a control other than an UltraButton is wired to this handler,
            ' and the Catch below then reports it.
            Dim mybtn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch matches the control's designer Name as a string. If a button is renamed, no
            ' Case matches and its click silently does nothing.
            Select Case mybtn.Name
                Case "btn_TEST_SERVER"
                    Call StartOption_TEST_SERVER()
                Case "btn_PARTNER_DOSTAVNA_MJESTA"
                    Call StartOption_PARTNER_DOSTAVNA_MJESTA()
                Case "btn_PARTNER_FAKTURE"
                    Call StartOption_PARTNER_FAKTURE()
                Case "btn_PARTNER_IOS"
                    Call StartOption_PARTNER_IOS()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select


        Catch ex As Exception
            Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call mymsg.ShowDialog()
        End Try
    End Sub

    Public Sub StartOption_TEST_SERVER()
        Try
            Dim myQ As New frm_Lanrera__PUBLIC_messagebox("Testiranje veze sa ZalnoNor Lanrera serverom?", Enum_MessageBox.MSG_QUESTION)
            Call myQ.ShowDialog()
            ' Only OK continues. Any other answer leaves the method without contacting the server.
            If myQ.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The wait form carries out the action chosen by enum_IndexDBAction while it is
                ' shown modally. Its fields are read only after ShowDialog returns.
                Dim myWaitFormm As New frm_Lanrera__WAIT()
                myWaitFormm.enum_IndexDBAction = Enum_DB_Wait.TEST_SERVER
                Call myWaitFormm.ShowDialog()

                ' An empty m_bw_ErrMess is treated as success, and only then is ResObj used.
                If myWaitFormm.m_bw_ErrMess = "" Then

                    ' If ResObj is Nothing, CStr gives Nothing, which does not equal "ECHO_OK".
                    ' Any reply other than exactly "ECHO_OK" therefore takes the Else branch: the
                    ' connection counts as made, but the reply is reported as unknown.
                    Dim ServerEcho As String = CStr(myWaitFormm.ResObj)
                    If ServerEcho = "ECHO_OK" Then

                        Dim mess As New frm_Lanrera__PUBLIC_messagebox("Test veze na ZalnoNor Lanrera server uspješan.", Enum_MessageBox.MSG_INFO)
                        Call mess.ShowDialog()

                    Else
                        Dim mess As New frm_Lanrera__PUBLIC_messagebox("Test spajanja na ZalnoNor Lanrera server uspješan ali povratna poruka je nepoznata!", Enum_MessageBox.MSG_ERROR)
                        Call mess.ShowDialog()
                    End If

                Else

                    Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(myWaitFormm.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    mymsg.ShowDialog()

                End If

            End If
        Catch ex As Exception
            Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call mymsg.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the server test, this runs immediately with no confirmation question.
    ''' </summary>
    Public Sub StartOption_PARTNER_DOSTAVNA_MJESTA()
        Try

            Dim myWaitFormm As New frm_Lanrera__WAIT()
            myWaitFormm.enum_IndexDBAction = Enum_DB_Wait.PARTNER_DOSTAVNA_MJESTA
            Call myWaitFormm.ShowDialog()

            If myWaitFormm.m_bw_ErrMess = "" Then

                ' CType throws InvalidCastException if the wait form produced a different type for
                ' this action, and the outer Catch shows that message. The result must be set with
                ' SetData before ShowDialog so that the detail form has data when it opens.
                Dim new_cls As cls_lanrera_PARTNER_DOSTAVNA_MJESTA = CType(myWaitFormm.ResObj, cls_lanrera_PARTNER_DOSTAVNA_MJESTA)
                Dim newfrm_Lanrera_PARTNER_DOSTAVNA_MJESTA As New frm_Lanrera_PARTNER_DOSTAVNA_MJESTA()
                newfrm_Lanrera_PARTNER_DOSTAVNA_MJESTA.SetData(new_cls)
                Call newfrm_Lanrera_PARTNER_DOSTAVNA_MJESTA.ShowDialog()

            Else

                Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(myWaitFormm.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                Call mymsg.ShowDialog()

            End If


        Catch ex As Exception
            Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call mymsg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' This is the same wait, check, cast and show sequence, using the PARTNER_FAKTURE action and
    ''' its own data class and form.
    ''' </summary>
    Public Sub StartOption_PARTNER_FAKTURE()
        Try

            Dim myWaitFormm As New frm_Lanrera__WAIT()
            myWaitFormm.enum_IndexDBAction = Enum_DB_Wait.PARTNER_FAKTURE
            Call myWaitFormm.ShowDialog()

            If myWaitFormm.m_bw_ErrMess = "" Then

                ' The cast has to match the type the wait form returns for PARTNER_FAKTURE.
                Dim new_cls As cls_lanrera_PARTNER_FAKTURE = CType(myWaitFormm.ResObj, cls_lanrera_PARTNER_FAKTURE)
                Dim newfrm_Lanrera_PARTNER_FAKTURE As New frm_Lanrera_PARTNER_FAKTURE()
                newfrm_Lanrera_PARTNER_FAKTURE.SetData(new_cls)
                Call newfrm_Lanrera_PARTNER_FAKTURE.ShowDialog()

            Else
                Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(myWaitFormm.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                Call mymsg.ShowDialog()
            End If

        Catch ex As Exception
            Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call mymsg.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' This is the same sequence again, for the PARTNER_IOS action with its own data class and
    ''' detail form.
    ''' </summary>
    Public Sub StartOption_PARTNER_IOS()
        Try

            Dim myWaitFormm As New frm_Lanrera__WAIT()
            myWaitFormm.enum_IndexDBAction = Enum_DB_Wait.PARTNER_IOS
            Call myWaitFormm.ShowDialog()

            If myWaitFormm.m_bw_ErrMess = "" Then

                ' If ResObj is not a cls_lanrera_PARTNER_IOS, the cast fails and the error is
                ' shown instead of the detail form.
                Dim new_cls As cls_lanrera_PARTNER_IOS = CType(myWaitFormm.ResObj, cls_lanrera_PARTNER_IOS)
                Dim newfrm_Lanrera_PARTNER_IOS As New frm_Lanrera_PARTNER_IOS()
                newfrm_Lanrera_PARTNER_IOS.SetData(new_cls)
                Call newfrm_Lanrera_PARTNER_IOS.ShowDialog()

            Else
                Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(myWaitFormm.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                Call mymsg.ShowDialog()
            End If

        Catch ex As Exception
            Dim mymsg As New frm_Lanrera__PUBLIC_messagebox(ex.Message, Enum_MessageBox.MSG_ERROR)
            Call mymsg.ShowDialog()
        End Try
    End Sub
End Class
