' Touch-screen text entry form: the constructor builds the on-screen keyboard in Croatian
' lowercase with caps lock off, and callers then supply the starting text, length limit and prompt
' through SetData. On load or activation, the caret moves to the end of the text and the box takes
' focus. Each method logs failures under its own numeric code rather than throwing.
Partial Public Class frm_Input_TEXT_Touch
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            SetAllStaticStrings()
            Set_Keyborard_Standard()
            ' Applied last so the keyboard opens in lowercase, matching the caps lock label set
            ' below.
            Set_Keyborard_CROATIAN_SmallLetters()

            btn_key_CAPSLOCK.Text = "CAPS LOCK OFF"
            btn_key_CAPSLOCK.Appearance.ForeColor = Color.Black

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030001" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub frm_keyboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Reuses the Activated handler so the first showing also puts the caret at the end;
            ' the handler ignores its arguments.
            Call frm_keyboard_Activated(Nothing, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("901030002" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub frm_keyboard_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            Dim pozicija As Integer = text_keyboard.Text.Length
            Dim pozicijaOLD As Integer = text_keyboard.SelectionStart
            ' The caret goes to the text length, so five characters put it at 5, whatever the
            ' earlier selection was.
            pozicijaOLD = pozicija
            text_keyboard.SelectionStart = pozicijaOLD

            text_keyboard.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("901030003" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Overloads Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE.frm_keyboard_caption
        Catch ex As Exception
            mod_log_ErrorFileWrite("901030004" + vbNewLine + ex.ToString)
        End Try
    End Sub


    Public Overloads Sub SetData(inText As String, MaxTextLength As Integer, MessageText As String)
        Try
            lbl_description.Text = MessageText
            text_keyboard.Text = inText
            text_keyboard.MaxLength = MaxTextLength
        Catch ex As Exception
            mod_log_ErrorFileWrite("901030005" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
