''' <summary>
''' A modal message dialog that shows the given text in a bold label and shrinks the font until the
''' wrapped text fits inside the label's height. The font fitting runs once, from the constructor,
''' after InitializeComponent has created the label and the text has been assigned. The dialog
''' closes with an OK result when any key is pressed or the accept button is clicked. Every method
''' swallows its exceptions, so a failure while sizing still leaves the dialog shown with whatever
''' font was last set.
''' </summary>
Public Class frm_MessageBox

    '===========================================================
    '===========================================================
    Private MaxFontSize As Integer = 24
    ''' <summary>
    ''' Together with MaxFontSize this bounds the search in SetLabelFontToFit: sizes 24 down to 8
    ''' are tried in one-point steps, so at most 17 fonts are measured.
    ''' </summary>
    Private MinFontSize As Integer = 8


    '===========================================================
    '===========================================================
    Public Sub New(ByVal in_message As String)
        Try
            '================
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            '================
            Me.lbl_message.Text = in_message
            ' Must run after the text is assigned, because the fitting measures lbl_message.Text
            ' at each candidate size.
            Call SetLabelFontToFit()
            '================
            '================
        Catch ex As Exception
            '========
            '========
        End Try
    End Sub


    '===========================================================
    '===========================================================
    Private Sub frm_messagebox_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Any key ends the dialog, because setting DialogResult on a form shown with ShowDialog
        ' closes it and returns that result to the caller.
        Try
            '=========================================================== 
            Me.DialogResult = Windows.Forms.DialogResult.OK
            '===========================================================
            '===========================================================
        Catch ex As Exception
            '=====
            '=====
        End Try
    End Sub


    '===========================================================
    '===========================================================
    Private Sub SetLabelFontToFit()
        Try
            '===========================================================
            Dim charsFitted As Integer
            Dim linesFilled As Integer

            Dim str_text As String
            Dim strFormat As StringFormat
            Dim SizeF_message As SizeF
            Dim G_graphics As Graphics
            Dim fnt_created As Font = Nothing

            G_graphics = lbl_message.CreateGraphics

            ' Tries sizes from large to small and stops at the first whose measured height is
            ' below the label height. For example, with a 100-pixel label, 24pt measuring 130
            ' continues and 18pt measuring 90 exits with 18pt. If no size fits, the loop ends at
            ' 8pt.
            For i = MaxFontSize To MinFontSize Step -1

                '===================
                lbl_message.Font = New Font(lbl_message.Font.FontFamily, i, FontStyle.Bold)
                ' The previous iteration's font has just been replaced on the label, so it is
                ' released here; the label's original designer font is never held in fnt_created.
                If fnt_created IsNot Nothing Then fnt_created.Dispose()
                fnt_created = lbl_message.Font
                '===================
                strFormat = New StringFormat
                ' The width is the label's width and the height of 1000 is only a generous limit,
                ' so wrapping depends on width alone and the returned height is the wrapped text's
                ' full height.
                Dim labelSize As New SizeF(lbl_message.Width, 1000)
                strFormat.Trimming = StringTrimming.Character
                SizeF_message = G_graphics.MeasureString(lbl_message.Text, lbl_message.Font, labelSize, strFormat, charsFitted, linesFilled)
                strFormat.Dispose()
                str_text = lbl_message.Text.Substring(0, charsFitted)
                '===================
                '===================
                If (lbl_message.Height > SizeF_message.Height) Then
                    Exit For
                End If
                '===================
                '===================
            Next
            G_graphics.Dispose()

            ' The chosen size is reduced by two more points as a margin, so 18pt becomes 16pt, and
            ' a loop that ended at 8pt leaves 6pt.
            lbl_message.Font = New Font(lbl_message.Font.FontFamily, lbl_message.Font.Size - 2, FontStyle.Bold)
            ' The loop's last font is no longer on the label after the line above, so it is
            ' disposed here.
            If fnt_created IsNot Nothing Then fnt_created.Dispose()
            '===========================================================
            '===========================================================
        Catch ex As Exception
            '======
            '=====
        End Try
    End Sub


    '===========================================================
    '===========================================================
    Private Sub Button_Prihvati_Click(sender As Object, e As EventArgs) Handles Button_Prihvati.Click
        ' The accept button closes the dialog with the same OK result as a key press.
        Try
            '=========================================================== 
            Me.DialogResult = Windows.Forms.DialogResult.OK
            '===========================================================
            '===========================================================
        Catch ex As Exception
            '=====
            '=====
        End Try
    End Sub


End Class
