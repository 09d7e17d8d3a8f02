' Reads a text file and parses it as JSON, then takes its "Invoice" token. The second routine
' shows the ar_sifra cell of the article grid's first row in a message box.
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Module mod_eracun_JSON

    Public Sub mod_eracun_ERAIN_Process_SYNC_File(strFullPath As String)

        Dim strResult As String
        strResult = mod_FILESYSTEM.modFile_OpenTextFileAndRead(strFullPath)

        Dim obcZaglavlja(-1) As clsERacun_glava
        Dim jo As Newtonsoft.Json.Linq.JObject = JObject.Parse(strResult)
        Dim ja As JToken = jo.SelectToken("Invoice")
        ' SelectToken returns Nothing when there is no "Invoice" key, and reading Count then
        ' throws.
        Dim iCount = ja.Count

    End Sub

    Public Sub mod_eracun_SET_ERAIN()

        MsgBox(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(mod_datagrid_util_get_value_of_cell_object(0, "ar_sifra", mod_main.Datagrid_Read_Article_Tijekom_Racuna)))

    End Sub


End Module
