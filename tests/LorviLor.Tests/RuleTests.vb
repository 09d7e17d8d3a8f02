' The rules the jobs rest on: the wait form's reading of the server's error answers, and the
' import's duplicate check.
Public Class RuleTests

    ' A refused login and an error of the Lanrera side end the wait form with Abort and the text
    ' the user is shown; nothing is handed on as a result.
    <Fact>
    Public Sub Server_errors_reach_the_user_as_their_texts()
        Using lanrera = LanreraStandIn.Start(JobTests.DataFolder("lanrera_empty"))
            JobTests.Configure(lanrera, "kriva")
            Dim refused = JobTests.Load(Enum_DB_Wait.PARTNER_IOS)
            Assert.Equal(DialogResult.Abort, refused.DialogResult)
            Assert.Equal("SLANJE PORUKE NIJE DOZVOLJENO. NEPOZNATI KORISNIK!", refused.m_bw_ErrMess)
            Assert.Null(refused.ResObj)

            JobTests.Configure(lanrera)
            Dim failed = JobTests.Load(Enum_DB_Wait.PARTNER_FAKTURE)
            Assert.Equal(DialogResult.Abort, failed.DialogResult)
            Assert.Equal("SLANJE PORUKE NIJE DOZVOLJENO. GREŠKA NA LANRERA SERVERU!" & vbNewLine & "NEMA PODATAKA ZA AKCIJU FAKTURE", failed.m_bw_ErrMess)
        End Using
    End Sub

    ' A receipt the database already holds under that number and supplier is counted and left
    ' alone: no insert is sent.
    <Fact>
    Public Sub Receipt_already_in_the_database_is_not_written_again()
        Dim invoices = JobTests.Invoices()
        Using sql = SqlStandIn.Start(JobTests.DataFolder("sql_existing"))
            PubVar_DB_CONNECTION_STRING = sql.ConnectionString("BluePOS_2019")
            Dim result = JobTests.Import(invoices)
            Assert.Equal(1, result.Main_Counter_DUPLICATED1)
            Assert.Equal(0, result.Main_Counter_INSERTED)
            Assert.Equal(0, result.Main_Counter_ERROR)
            Assert.DoesNotContain(sql.LogLines(), Function(l) l.Contains("Skladiste_Insert_PRIMKA_EXTERNAL_ALL"))
        End Using
    End Sub

    ' A database that can't be reached counts each business-year receipt as an error, and the
    ' import goes on to the end.
    <Fact>
    Public Sub Unreachable_database_counts_errors()
        Dim invoices = JobTests.Invoices()
        PubVar_DB_CONNECTION_STRING = "Data Source=127.0.0.1,1;Initial Catalog=BluePOS_2019;User ID=sa;Password=x;Connect Timeout=2"
        Dim result = JobTests.Import(invoices)
        Assert.Equal(1, result.Main_Counter_ERROR)
        Assert.Equal(1, result.Main_Counter_IZVAN_POSL_GODINE)
        Assert.Equal(2, result.Main_Counter_CURRENT)
    End Sub

End Class
