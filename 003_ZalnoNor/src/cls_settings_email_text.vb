''' <summary>
''' Serializable subject and body parts, whose method joins the body, up to five lower lines and a
''' footer into one message.
''' </summary>
<Serializable()>
Public Class cls_settings_email_text
    Public Naslov As String
    Public Sadrzaj As String
    Public DonjiText_1 As String
    Public DonjiText_2 As String
    Public DonjiText_3 As String
    Public DonjiText_4 As String
    Public DonjiText_5 As String

    Public Function GetMailSadrzaj() As String
        Dim str_send As String = ""
        ' A Nothing field compares equal to "" in VB, so it is skipped like an empty one.
        If Sadrzaj <> "" Then str_send &= Sadrzaj & vbNewLine & vbNewLine
        If DonjiText_1 <> "" Then str_send &= DonjiText_1 & vbNewLine
        If DonjiText_2 <> "" Then str_send &= DonjiText_2 & vbNewLine
        If DonjiText_3 <> "" Then str_send &= DonjiText_3 & vbNewLine
        If DonjiText_4 <> "" Then str_send &= DonjiText_4 & vbNewLine
        If DonjiText_5 <> "" Then str_send &= DonjiText_5 & vbNewLine

        str_send &= vbNewLine & vbNewLine
        str_send &= str_EmailSend_FooterPlavoText
        Return str_send
    End Function
End Class
