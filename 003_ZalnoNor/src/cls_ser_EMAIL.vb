Imports System.Net.Mail

''' <summary>
''' Holds the SMTP settings. Subject, message, CC addresses and attachments stay on the instance
''' after sending, so a reused instance sends them again.
''' </summary>
Public Class cls_ser_EMAIL
    Public v_smtp_server As String
    Public v_From_Mail As String
    Public v_user_Name As String
    Public v_password As String
    Public v_smtp_enable_ssl As Boolean
    Public v_port As Integer


    Private v_Subject As String
    Private v_Message As String
    Private v_AttachmentFileList As String()
    Private v_CC_Addresses As String() 'CC
    ''' <summary>
    ''' constrcutor 
    ''' </summary>
    ''' <param name="in_SMTP_Server"></param>
    ''' <param name="in_From_Mail"></param>
    ''' <param name="in_user_Name"></param>
    ''' <param name="in_password"></param>
    ''' <param name="in_smtp_enable_ssl"></param>
    ''' <param name="in_port"></param>
    ''' <remarks></remarks>
    Sub New(ByVal in_SMTP_Server As String,
            ByVal in_From_Mail As String,
            ByVal in_user_Name As String,
            ByVal in_password As String,
            ByVal in_smtp_enable_ssl As Boolean,
            ByVal in_port As Integer)
        v_smtp_server = in_SMTP_Server
        v_From_Mail = in_From_Mail
        v_user_Name = in_user_Name
        v_password = in_password
        v_smtp_enable_ssl = in_smtp_enable_ssl
        v_port = in_port

        v_Subject = ""
        v_Message = ""
        v_AttachmentFileList = Nothing
        v_CC_Addresses = Nothing
    End Sub

    ''' <summary>
    ''' يطبع الموضوع
    ''' </summary>
    ''' <param name="inSubject">موضوع الايميل</param>
    ''' <remarks></remarks>
    Public Sub Set_Subject(ByVal inSubject As String)
        v_Subject = inSubject
    End Sub

    ''' <summary>
    ''' يطبع رسالة الايميل
    ''' </summary>
    ''' <param name="inMessage">السالة المراد ارسالها</param>
    ''' <remarks></remarks>
    Public Sub Set_Message(ByVal inMessage As String)
        v_Message = inMessage
    End Sub

    ''' <summary>
    ''' تضيف ملف ملحق برسالة الايميل
    ''' </summary>
    ''' <param name="in_path">مسار الملف المراد ارفاقه</param>
    ''' <remarks></remarks>
    Public Sub Add_Attachment(ByVal in_path As String)
        ' نقوم بنسخ المصفوفة في مصفوفة جديده بحجم يخزن أكثر من المصفوفة القديمة م. واحد
        If v_AttachmentFileList Is Nothing Then
            ReDim v_AttachmentFileList(0)
        Else
            ' The new upper bound equals the old length, so the array grows by one. For example,
            ' length 2 becomes indexes 0..2 and the new path goes into index 2. Every add copies
            ' the whole array.
            ReDim Preserve v_AttachmentFileList(v_AttachmentFileList.Length)
        End If
        v_AttachmentFileList(v_AttachmentFileList.Length - 1) = in_path

    End Sub
    ''' <summary>
    '''  يضيف عنوان إلكتروني إلى نسخة الرسالة
    ''' </summary>
    ''' <param name="in_address">(معنون إليه) عنوان نسخة الايميل</param>
    ''' <remarks></remarks>
    Public Sub Add_CC_Address(ByVal in_address As String)
        ' نقوم بنسخ المصفوفة في مصفوفة جديده بحجم يخزن أكثر من المصفوفة القديمة م. واحد
        If v_CC_Addresses Is Nothing Then
            ReDim v_CC_Addresses(0)
        Else
            ReDim Preserve v_CC_Addresses(v_CC_Addresses.Length)
        End If
        v_CC_Addresses(v_CC_Addresses.Length - 1) = in_address
    End Sub

    ''' <summary>
    ''' إرسال رساله بريد إلكتروني
    ''' </summary>
    ''' <param name="in_To_Mail">عنوان المرسل إليه</param>
    ''' <remarks></remarks>
    Public Sub SendEmailMessage(ByVal in_To_Mail As String)
        Dim Messagemail As System.Net.Mail.MailMessage = Nothing
        Dim SmtpPost As SmtpClient = Nothing

        Try
            ' This setting is process-wide and limits every later connection in the process to TLS
            ' 1.2, not just this SMTP session.
            System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
            Messagemail = New System.Net.Mail.MailMessage(v_From_Mail, in_To_Mail)

            ' التحقق من نسخة الايميل - (Null Address)Cc
            If Not (v_CC_Addresses Is Nothing) Then
                For Each Item As String In v_CC_Addresses
                    Messagemail.CC.Add(Item)
                Next
            End If

            
            ' Trim fails if Set_Subject or Set_Message was given Nothing. The constructor starts
            ' both as "", so leaving them unset is fine.
            Messagemail.Subject = v_Subject.Trim()
            Messagemail.Body = v_Message.Trim() & vbCrLf
            Messagemail.Priority = System.Net.Mail.MailPriority.Normal

            ' إذا كان هناك أكثر من ملحق بالبريد ، ثم نقوم بالتحقق من مجموعة الملفات و إرفاقها للرسالة
            If Not (v_AttachmentFileList Is Nothing) Then
                For Each Itempath As String In v_AttachmentFileList
                    ' In VB, Nothing compares equal to "", so both empty and Nothing entries are
                    ' skipped.
                    If Itempath <> "" Then
                        ' The Attachment constructor opens the file, so a missing or locked path
                        ' throws here and nothing is sent.
                        Dim Attachm As New Attachment(Itempath)
                        Messagemail.Attachments.Add(Attachm)
                    End If
                Next
            End If

            SmtpPost = New SmtpClient
            SmtpPost.Host = v_smtp_server

            ' -1 means keep the SmtpClient's default port.
            If v_port <> -1 Then
                SmtpPost.Port = v_port
            End If

            SmtpPost.EnableSsl = v_smtp_enable_ssl
            Messagemail.IsBodyHtml = False 'true if you message is in html format
            SmtpPost.UseDefaultCredentials = False

            ' Credentials are set only when both values are non-empty. Otherwise, with
            ' UseDefaultCredentials False, the message goes out without login.
            If v_user_Name <> "" And v_password <> "" Then
                SmtpPost.Credentials = New System.Net.NetworkCredential(v_user_Name, v_password)
            End If
            ' This is also process-wide and affects other web requests in the same application.
            Net.ServicePointManager.Expect100Continue = False

            ' ارسال البريد الاكتروني 
            SmtpPost.Send(Messagemail)
        Catch ex As Exception
            ' Only the outer message and one level of inner message survive. The caller gets a
            ' plain Exception, without the original type or stack trace.
            Dim i_message As String = ex.Message
            If Not (ex.InnerException Is Nothing) Then
                i_message = i_message & "  " & ex.InnerException.Message
            End If

            Throw New Exception(i_message)
        Finally
            If Not (SmtpPost Is Nothing) Then
                SmtpPost.Dispose()
            End If
            If Not (Messagemail Is Nothing) Then
                Messagemail.Dispose()
            End If
        End Try
    End Sub
 

End Class
