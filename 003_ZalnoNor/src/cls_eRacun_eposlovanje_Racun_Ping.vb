' Parses a JSON object and copies its status and message values into the two public fields, which
' stay Nothing until Fill_With_JSON runs.
Imports Newtonsoft.Json.Linq


Public Class cls_eracun_eposlovanje_Racun_Ping


    'response status and message
    Public var_status As String
    Public var_message As String


    Sub New()

    End Sub

    Public Sub Fill_With_JSON(in_Json_Text As String)

        'prepare json
        Dim json_object As JObject = JObject.Parse(in_Json_Text)

        'load to object
        var_status = json_object.GetValue("status")
        var_message = json_object.GetValue("message")


    End Sub


End Class
