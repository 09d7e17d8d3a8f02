Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' E-mail jobs of 003 (reports mailed as PDF through cls_ser_EMAIL, the e-mail settings tools, the
''' accountant reports), behind the licence, against the SMTP stand-in (stubs/Smtp) on 127.0.0.1: the
''' custom sender (choice 2) names it with SSL off; two recipients are set.
''' </summary>
Public Class EmailJobTests
    Implements IClassFixture(Of EmailJobTests.Program)

    ''' <summary>
    ''' Because xUnit's IClassFixture gives every test of this class the same Program instance,
    ''' saved messages and cnfg files carry over between tests; each test counts the mails before
    ''' its job and looks only at the new ones.
    ''' </summary>
    Public Class Program
        Inherits ZalnoNorProgram

        ''' <summary>
        ''' SmtpPort and MailFolder are Shared so that lambdas and Shared code can read them without
        ''' the instance, as the F6 handler does with Program.SmtpPort; they hold values only after
        ''' Prepare has run.
        ''' </summary>
        Public Shared SmtpPort As Integer
        Public Shared MailFolder As String
        ' Stops when the test process ends (its standard input closes).
        Private Shared Smtp As StandIn

        Public Sub New()
            MyBase.New("data_email")
        End Sub

        ''' <summary>A PC edition (unregistered), the SMTP stand-in started, the custom sender and two recipients.</summary>
        Protected Overrides Sub Prepare(ByVal dir As String)
            ' Port and DataFolder are read from the StandIn once it exists, so the sender settings
            ' below name the port it reports, and Mails looks in the folder it reports.
            Smtp = New StandIn("Smtp.exe", "{port} {data} {log} -stdin")
            SmtpPort = Smtp.Port
            MailFolder = Smtp.DataFolder
            Dim sender As New cls_settings_email_senders_prilagodeni With {.Email_Address = "blagajna@lokal.hr", .SMTP_Server = "127.0.0.1", .UserName = "blagajna", .Password = "tajna", .Use_SSL = False, .Port = SmtpPort}
            mod_FILESYSTEM.modFile_SaveObject_Serialized(sender, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Email_Sender_Prilagodeni)
            ' Index 2 selects the custom sender; the settings test picks the row with Index 2
            ' again and checks that 2 is read back.
            mod_FILESYSTEM.modFile_SaveObject_Serialized(New cls_settings_email_senders_settings With {.Email_Settings_Index_Enum = 2}, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Email_Sender_Settings)
            Dim rec = mod_CONFIGURATION.Init_Config_Default_EMAIL_RECIPIENTS()
            ' These two rows are the only recipients at the start; the report test expects exactly
            ' these two addresses to get mail.
            rec.Emails_DTable.Rows.Add("vlasnik@lokal.hr", 1)
            rec.Emails_DTable.Rows.Add("knjigovodja@ured.hr", 2)
            mod_FILESYSTEM.modFile_SaveObject_Serialized(rec, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Email_Recipients)
            Dim knjig = mod_CONFIGURATION.Init_Config_Default_IZVJESCA_KNJIGOVODJA()
            ' GetFields with no flags returns the public fields, and only those whose names start
            ' with UseReport_ are visited.
            For Each f In knjig.GetType().GetFields().Where(Function(x) x.Name.StartsWith("UseReport_"))
                ' Each such field is set to whether its name is UseReport_IZVJ_FIN_OSNOVNO, so
                ' exactly that one is True and every other report is off. With fields UseReport_X
                ' and UseReport_IZVJ_FIN_OSNOVNO this gives False and True, so the accountant job
                ' makes one PDF.
                f.SetValue(knjig, f.Name = "UseReport_IZVJ_FIN_OSNOVNO")
            Next
            mod_FILESYSTEM.modFile_SaveObject_Serialized(knjig, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_IzvjescaKnjigovodja)
        End Sub

        ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
        Protected Overrides Sub Licensed()
            ' The main and the work licence objects both get the PC program type, so the two agree
            ' on the edition.
            For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
                lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
            Next
        End Sub

        ''' <summary>
        ''' Mails returns an empty array while the folder does not exist yet, so a count taken
        ''' before the first message is 0 and not an exception.
        ''' </summary>
        Public Function Mails() As String()
            If Not IO.Directory.Exists(MailFolder) Then Return New String() {}
            ' The paths are sorted so that Skip(before) in the tests takes the messages written
            ' after the count; this holds only if new file names sort after the older ones.
            Return IO.Directory.GetFiles(MailFolder, "*.eml").OrderBy(Function(f) f).ToArray()
        End Function

    End Class

    ''' <summary>
    ''' P is the shared fixture instance that xUnit passes to the constructor.
    ''' </summary>
    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    ''' <summary>A key pressed on a form, as the keyboard gives it (the forms' KeyDown handlers).</summary>
    Friend Shared Sub PressKey(ByVal f As Form, ByVal key As Keys)
        ' OnKeyDown is protected on Control, so it is reached through reflection with Instance and
        ' NonPublic. It raises the form's own KeyDown event only; a focused child control and
        ' ProcessCmdKey never see the key.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>The PDF attached to a saved message (its base64 part).</summary>
    Private Shared Function AttachedPdf(ByVal eml As String) As Byte()
        ' The regex takes the part whose filename ends in .pdf, with or without quotes, expects
        ' the blank line right after that header line, and lazily captures the base64 lines up to
        ' the next blank line, so a later MIME part is not included.
        Dim m = Regex.Match(eml, "filename=""?[^\r\n""]+\.pdf""?\r\n\r\n([A-Za-z0-9+/=\r\n]+?)\r\n\r\n", RegexOptions.IgnoreCase)
        ' When nothing matches, the failure shows at most the first 400 characters; Math.Min keeps
        ' Substring in range for shorter messages.
        Assert.True(m.Success, "PDF attachment in " & eml.Substring(0, Math.Min(eml.Length, 400)))
        ' The CRLFs that wrap the base64 body are removed before it is decoded.
        Return Convert.FromBase64String(m.Groups(1).Value.Replace(vbCrLf, ""))
    End Function

    ' Settings tools: the custom sender (F6 edit, the fields, OK), the sending choice (F4, custom) and a
    ' new recipient (F5, the address typed) are saved in their cnfg files and read back by the program.
    <Fact>
    Public Sub Email_settings_are_saved_and_read_back()
        Dim dir = P.Dir
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_ser_pod_email_senders_prilagodeni"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rest_EMAIL_Sender_Prilagodeni)(Sub(f)
                                                                                             ' F6 comes before the fields are typed, and F9 comes
                                                                                             ' before Escape, so the typed values are confirmed
                                                                                             ' before the form closes.
                                                                                             PressKey(f, Keys.F6)
                                                                                             f.txt_email_posiljatelja.Text = "racuni@lokal.hr"
                                                                                             f.txt_SMTP_server.Text = "127.0.0.1"
                                                                                             f.txt_korisnicko_ime.Text = "blagajna"
                                                                                             f.txt_lozinka.Text = "tajna"
                                                                                             f.txt_port.Text = Program.SmtpPort.ToString()
                                                                                             ' The SSL "no" button sets the value that
                                                                                             ' Assert.False(sender.Use_SSL) checks below.
                                                                                             f.UltraButton_SSL_NE.PerformClick()
                                                                                             PressKey(f, Keys.F9)
                                                                                             PressKey(f, Keys.Escape)
                                                                                         End Sub))
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_ser_pod_email_senders_postavke_slanja"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rest_EMAIL_Sender_Slanje_Postavke)(Sub(f)
                                                                                                 ' F4 opens the sending-choice list, which the
                                                                                                 ' frm_Pub_LIST_SELECT_SMALL handler below answers.
                                                                                                 PressKey(f, Keys.F4)
                                                                                                 PressKey(f, Keys.Escape)
                                                                                             End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                                         ' First throws when no row has Index 2, so a missing
                                                                         ' choice fails the test instead of confirming
                                                                         ' another row.
                                                                         g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().First(Function(r) CInt(r.Cells("Index").Value) = 2)
                                                                         PressKey(f, Keys.Enter)
                                                                     End Sub))
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_ser_pod_email_recipients"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rest_EMAIL_Recipients_List)(Sub(f)
                                                                                          ' F5 opens the text input, which the frm_Input_TEXT
                                                                                          ' handler fills with the new address.
                                                                                          PressKey(f, Keys.F5)
                                                                                          PressKey(f, Keys.Escape)
                                                                                      End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Input_TEXT)(Sub(f)
                                                              f.txt_value.Text = "sef@lokal.hr"
                                                              f.btn_OK.PerformClick()
                                                          End Sub))
        ' None of the three jobs may show a message box, because any message would mean a step
        ' went wrong.
        Assert.Empty(P.Messages)
        ' Reading the files back from disk shows that the values were written, not just held by
        ' the open forms.
        Dim sender As cls_settings_email_senders_prilagodeni = mod_FILESYSTEM.modFile_GetObject_Deserialized(dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Email_Sender_Prilagodeni)
        Assert.Equal("racuni@lokal.hr", sender.Email_Address)
        Assert.Equal("127.0.0.1", sender.SMTP_Server)
        Assert.Equal(Program.SmtpPort, sender.Port)
        Assert.False(sender.Use_SSL)
        Dim choice As cls_settings_email_senders_settings = mod_FILESYSTEM.modFile_GetObject_Deserialized(dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Email_Sender_Settings)
        Assert.Equal(2, choice.Email_Settings_Index_Enum)
        Dim rec As cls_settings_email_recipients = mod_FILESYSTEM.modFile_GetObject_Deserialized(dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Email_Recipients)
        Assert.Contains(rec.Emails_DTable.Rows.Cast(Of DataRow)(), Function(r) CStr(r("Email_Address")) = "sef@lokal.hr")
        ' The in-memory configuration must match too: the address directly, and the recipients by
        ' their row count against the saved file.
        Assert.Equal("racuni@lokal.hr", mod_CONFIGURATION.varConfig_EMAIL_SENDER_PRILAGODENI.Email_Address)
        Assert.Equal(rec.Emails_DTable.Rows.Count, mod_CONFIGURATION.varConfig_EMAIL_RECIPIENTS.Emails_DTable.Rows.Count)
    End Sub

    ' A report mailed (Tisak > E-mail (F5)): the daily turnover rendered to PDF, two recipients chosen,
    ' one message each through the SMTP stand-in, each with the PDF; the program's "sent" message.
    <Fact>
    Public Sub Report_is_mailed_to_two_recipients_with_its_pdf()
        ' Other tests of the shared fixture may already have mailed, so only messages past this
        ' count belong to this job.
        Dim before = P.Mails().Length
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_fin_dnev_Osnovno"),
                 ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                                                   f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(New Date(2024, 3, 15))
                                                                   f.UltraButton_OK.PerformClick()
                                                               End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_OSNOVNO)(Sub(f)
                                                                     ' Tisak opens the print choice, where the e-mail
                                                                     ' button leads to the recipient multiselect.
                                                                     f.UltraButton_Tisak.PerformClick()
                                                                     f.UltraButton_Cancel.PerformClick()
                                                                 End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_email.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_MULTISELECT)(Sub(f)
                                                                               Dim g = ZalnoNorProgram.Grid(f)
                                                                               For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In g.Rows
                                                                                   If CStr(r.Cells("Email_Address").Value) <> "sef@lokal.hr" Then r.Cells("IsSelected").Value = ">"
                                                                               Next
                                                                               ' Start_Foption_CONTINUE carries on with the ticked
                                                                               ' rows, as the form's continue option does.
                                                                               f.Start_Foption_CONTINUE()
                                                                           End Sub))
        ' The sent confirmation must be the only message of this job.
        Assert.Equal({str_EmailSend_MsgBox_SENDED_OK}, P.Messages.ToArray())
        ' With 3 files before the job and 5 after, Skip(3) reads the last two.
        Dim mails = P.Mails().Skip(before).Select(Function(f) File.ReadAllText(f)).ToArray()
        Assert.Equal(2, mails.Length)
        ' Each message's X-Envelope-To must name one recipient, so the two messages go one to each
        ' address and not both to the same one.
        Assert.Contains(mails, Function(m) m.Contains("X-Envelope-To: vlasnik@lokal.hr" & vbCrLf))
        Assert.Contains(mails, Function(m) m.Contains("X-Envelope-To: knjigovodja@ured.hr" & vbCrLf))
        For Each m In mails
            ' Either sender address is accepted because the settings test, whose order against
            ' this one is not fixed, changes the custom sender's address.
            Assert.Matches("X-Envelope-From: (blagajna|racuni)@lokal\.hr", m)
            ' The decoded attachment must start with the four ASCII bytes "%PDF" of a PDF header.
            Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(AttachedPdf(m), 0, 4))
        Next
    End Sub

    ' Accountant reports (Servis > Knjigovodstvo > Izvještaji, "Slanje e-maila"): the period, the
    ' recipient; the ticked report (daily turnover) made as PDF and mailed in one message.
    <Fact>
    Public Sub Accountant_reports_are_mailed()
        Dim before = P.Mails().Length
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_knjigovodstvo_izvjestaji"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_MAIN)(Sub(f)
                                                                                            f.UltraButton_Slanje_Emaila.PerformClick()
                                                                                            f.UltraButton_Cancel.PerformClick()
                                                                                        End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f)
                                                                      ' Start and end cover all of March 2024; the log
                                                                      ' check and the subject check below look for these
                                                                      ' same dates.
                                                                      f.UltraCalendar_Start.CalendarInfo.ActiveDay = f.UltraCalendar_Start.CalendarInfo.GetDay(New Date(2024, 3, 1))
                                                                      f.UltraCalendar_End.CalendarInfo.ActiveDay = f.UltraCalendar_End.CalendarInfo.GetDay(New Date(2024, 3, 31))
                                                                      f.UltraButton_OK.PerformClick()
                                                                  End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                                         ' Only the accountant's row is confirmed, so exactly
                                                                         ' one message is expected.
                                                                         g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().First(Function(r) CStr(r.Cells("Email_Address").Value) = "knjigovodja@ured.hr")
                                                                         PressKey(f, Keys.Enter)
                                                                     End Sub))
        Assert.Equal({str_IzvjKnjig_MsgBox_ACTION_DONE_OK}, P.Messages.ToArray())
        ' The period must reach the SQL call in yyyy-MM-dd form, while the subject carries it as
        ' dd.MM.yyyy-dd.MM.yyyy.
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Izvjesca_Get_FINANCIJSKO") AndAlso l.Contains("2024-03-01") AndAlso l.Contains("2024-03-31"))
        Dim mails = P.Mails().Skip(before).Select(Function(f) File.ReadAllText(f)).ToArray()
        Assert.Equal(1, mails.Length)
        Assert.Contains("X-Envelope-To: knjigovodja@ured.hr" & vbCrLf, mails(0))
        ' The subject is decoded first because the program may send it as RFC 2047 encoded words.
        Assert.Contains("01.03.2024-31.03.2024", Smtp_Subject(mails(0)))
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(AttachedPdf(mails(0)), 0, 4))
    End Sub

    ' No recipients: the report's e-mail choice stops with the program's own message, nothing is sent.
    <Fact>
    Public Sub Empty_recipient_list_gives_the_programs_message()
        Dim before = P.Mails().Length
        ' Only the in-memory recipients are replaced, and the saved file stays unchanged; the
        ' Finally block restores them even if the job throws, so later tests still find their
        ' recipients.
        Dim saved = mod_CONFIGURATION.varConfig_EMAIL_RECIPIENTS
        mod_CONFIGURATION.varConfig_EMAIL_RECIPIENTS = mod_CONFIGURATION.Init_Config_Default_EMAIL_RECIPIENTS()
        Try
            P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_izv_fin_dnev_Osnovno"),
                     ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                                                       f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(New Date(2024, 3, 15))
                                                                       f.UltraButton_OK.PerformClick()
                                                                   End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Izvj_Fin_OSNOVNO)(Sub(f)
                                                                         f.UltraButton_Tisak.PerformClick()
                                                                         f.UltraButton_Cancel.PerformClick()
                                                                     End Sub),
                     ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_email.PerformClick()))
        Finally
            mod_CONFIGURATION.varConfig_EMAIL_RECIPIENTS = saved
        End Try
        Assert.Equal({str_EmailSend_MsgBox_EMPTY_RECIPIENTS_LIST}, P.Messages.ToArray())
        ' An unchanged count shows that no message reached the SMTP process.
        Assert.Equal(before, P.Mails().Length)
    End Sub

    ''' <summary>The decoded Subject of a saved message (RFC 2047 words).</summary>
    Private Shared Function Smtp_Subject(ByVal eml As String) As String
        ' Multiline lets ^ match the Subject header anywhere in the message. The capture also
        ' takes folded continuation lines that start with a space or tab; with no Subject header,
        ' the captured value is empty and so is the result.
        Dim m = Regex.Match(eml, "^Subject: (.*(?:\r\n[ \t].*)*)", RegexOptions.Multiline)
        ' Unfolding turns each CRLF plus one space or tab into a single space, so "Subject: X",
        ' CRLF, " Y" becomes "X Y".
        Dim v = Regex.Replace(m.Groups(1).Value, "\r\n[ \t]", " ")
        ' Whitespace between two adjacent encoded words is dropped, as RFC 2047 requires, so their
        ' decoded texts join without a space.
        v = Regex.Replace(v, "\?=\s+=\?", "?==?")
        ' B words are decoded as base64. In Q words, underscores become spaces, each =XX pair
        ' becomes one byte and any other character becomes its UTF-8 bytes, and all the bytes are
        ' then decoded together so that a character split over several =XX pairs comes out whole.
        ' Words in any charset other than utf-8 are left as they are.
        Return Regex.Replace(v, "=\?utf-8\?([BQ])\?([^?]*)\?=", Function(x) If(x.Groups(1).Value = "B", Text.Encoding.UTF8.GetString(Convert.FromBase64String(x.Groups(2).Value)), Text.Encoding.UTF8.GetString(Regex.Matches(x.Groups(2).Value.Replace("_", " "), "=([0-9A-F]{2})|.").Cast(Of Match)().SelectMany(Function(c) If(c.Groups(1).Success, {Convert.ToByte(c.Groups(1).Value, 16)}, Text.Encoding.UTF8.GetBytes(c.Value))).ToArray())), RegexOptions.IgnoreCase)
    End Function

End Class
