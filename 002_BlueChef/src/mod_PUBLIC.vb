''' <summary>
''' Two string helpers live here: one builds a database connection string from host, database, user
''' and password with a fixed 10-second timeout, and the other masks a string with the same number
''' of asterisks for display.
''' </summary>
Public Module mod_PUBLIC

#Region "mod_public_Get_SQL_CONNECTION_STRING() >> FUNCTION: String "
    Function mod_public_Get_SQL_CONNECTION_STRING(ByVal in_Host As String, ByVal in_baza As String, ByVal in_user As String, ByVal in_password As String) As String


        Try

            Dim sSql As String = ""
                sSql &= "server="
                sSql &= in_Host
                sSql &= ";database="
                sSql &= in_baza
                sSql &= ";uid="
                sSql &= in_user
                sSql &= ";pwd="
                sSql &= in_password
                ' Example: host h, database d, user u and password p give
                ' server=h;database=d;uid=u;pwd=p;timeout=10;
                sSql &= ";timeout="
                sSql &= "10"
                sSql &= ";"

                Return sSql


        Catch ex As Exception

            Return ""

        End Try

    End Function
#End Region


#Region "mod_public_Get_STARS_PASSWORD_STRING() >> FUNCTION: String "
    Function mod_public_Get_STARS_PASSWORD_STRING(ByVal inString As String) As String

        Try

            If Not inString Is Nothing Then

                Dim starString As String = ""

                ' Adds one star per character, so "abc" becomes "***"; an empty string gives an
                ' empty result, as Nothing does.
                For i As Integer = 0 To inString.Length - 1
                    starString &= "*"
                Next

                Return starString

            Else
                Return ""
            End If

        Catch ex As Exception

            Return ""

        End Try

    End Function
#End Region


End Module
