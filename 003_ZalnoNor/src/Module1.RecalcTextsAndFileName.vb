' Holds the texts for recalculating all warehouse documents and a helper that makes a string
' usable as a file name. The helper replaces six characters with a hyphen and, on failure, logs
' the error and returns an empty string.
Imports System.IO


Partial Module Module1

    Public frm_Sklad_Rekalkulacija_all_LblMain As String = "REKALKULACIJA SVIH SKLADIŠNIH DOKUMENATA"
    Public frm_Sklad_Rekalkulacija_all_Fopt As String = "F5 - Rekalkuliraj sve skladišne dokumente    ENTER - Detalji dokumenta    ESC - Izlaz"
    Public frm_Sklad_Rekalkulacija_Msg_Empty As String = "Akcija nije dozvoljena! Nije odabrana ni jedna stavka u listi!"
    Public frm_Sklad_Rekalkulacija_StartAsk As String = "Pokretanje postupka rekalkulacije stavki u svim skladišnim dokumentima?"
    Public frm_Sklad_Rekalkulacija_Msg_Finished As String = "Postupak rekalkulacije stavki u svim skladišnim dokumentima završen."

    Public str_GridHeader_DATUM_DOSPIJECA As String = "Datum dospijeća"
    Public str_Btn_REKALKULIRAJ_SVE_SKLAD_DOK As String = "Rekalkuliraj sve skladišne dokumente"

    ''' <summary>
    ''' Returns the file name correct format
    ''' </summary>
    ''' <remarks>the following characters are replaced with "-": \,/,<,>,#,'</remarks>
    Public Function mod_text_format_Get_FILE_NAME_CORRECTED(ByVal in_string As String) As String
        Try
            Dim temp_string As String = in_string
            ' Each Replace works on the result of the previous one, so "A/B#1" becomes "A-B-1";
            ' only these six characters change, and a colon, asterisk or question mark passes
            ' through as is.
            temp_string = temp_string.Replace("\", "-")
            temp_string = temp_string.Replace("/", "-")
            temp_string = temp_string.Replace("<", "-")
            temp_string = temp_string.Replace(">", "-")
            temp_string = temp_string.Replace("#", "-")
            temp_string = temp_string.Replace("'", "-")

            Return temp_string
        Catch ex As Exception
            ' A null input makes the first Replace throw and lands here; the error is logged with
            ' its code text and callers get an empty string, not Nothing.
            mod_log_ErrorFileWrite("55019034" + Chr(13) + Chr(10) + ex.ToString)
            Return ""
        End Try
    End Function


End Module
