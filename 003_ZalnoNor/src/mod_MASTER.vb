Imports System.Xml
Imports System.Text

''' <summary>
''' The module-level fields carry the ping state between calls.
''' mod_master_Get_Server_Response_MASTER produces a reply object. mod_master_MASTER_OBJECT_READ
''' merges that reply, read back through v_master_Result_Obj, into the persistent varConfig_MASTER.
''' mod_master_MASTER_OBJECT_APPLY_PING and mod_master_MASTER_OBJECT_APPLY_UPDATE then act only on
''' varConfig_MASTER. The licence request runs separately through
''' mod_master_Get_Server_Response_LICENCA and shares only the endpoint and the text formatter with
''' the ping path.
''' </summary>
Public Module mod_MASTER

    ''' <summary>
    ''' Paired with v_master_Timer_SubTotal, which mod_master_MASTER_OBJECT_APPLY_PING sets from the
    ''' ping index stored in varConfig_MASTER.
    ''' </summary>
    Public v_master_Timer_SubCounter As Integer = 0
    ''' <summary>
    ''' Ping interval value. The start value 480 equals what APPLY_PING picks for the undefined,
    ''' default and unrecognised ping indexes, so the value stays the same when the server never
    ''' sends an interval. The cases there label 1, 15, 60 and 240 as minutes.
    ''' </summary>
    Public v_master_Timer_SubTotal As Integer = 480

    ''' <summary>
    ''' Reset to 10 each time APPLY_PING switches the debt timer on or applies debt level 1. It is
    ''' set to 0 when the debt state is cleared.
    ''' </summary>
    Public v_master_DugovanjeTimer_Counter As Integer = 10
    Public v_master_DugovanjeTimer_In_Progress As Boolean = False

    ''' <summary>
    ''' Upper bound in days for the time since the last successfully parsed ping. APPLY_PING
    ''' compares elapsed days strictly against it, so 30.2 days ends the program and exactly 30.0
    ''' does not.
    ''' </summary>
    Public v_master_Ping_Offline_Days_Max As Integer = 30

    ''' <summary>
    ''' Holds the latest server reply. mod_master_MASTER_OBJECT_READ reads this field instead of
    ''' taking a parameter, so the result of mod_master_Get_Server_Response_MASTER has to be stored
    ''' here before READ is called.
    ''' </summary>
    Public v_master_Result_Obj As New cls_settings_master

    Public v_master_SEND_PING_TO_SERVER As Boolean = True
    Public v_master_DEBUG_ACTIVE As Boolean = False

    ''' <summary>
    ''' Single endpoint for both the ping and the licence requests. mod_public_Send_Soap_Message
    ''' receives it together with one of the SoapAction values below.
    ''' </summary>
    Public v_master_WEB_SERVICE_HOST As String = "http://pinghost.example/bpos_ping/BPOS_Master_WS_V7.asmx"
    ''' <summary>
    ''' Written as the default XML namespace on the operation element of every request body built in
    ''' this module.
    ''' </summary>
    Public v_master_WEB_SERVICE_Namespace As String = "http://pinghost.example/bpos_ping/"

    ''' <summary>
    ''' Each SoapAction value is the namespace followed by the matching operation name further down.
    ''' The XML builders use that operation name as the wrapper element of the body, so an action
    ''' and its operation name have to be changed as a pair.
    ''' </summary>
    Public v_master_SoapAction_LICENCE As String = "http://pinghost.example/bpos_ping/WS_BPOS_Insert_Licence_V7"
    Public v_master_SoapAction_PING As String = "http://pinghost.example/bpos_ping/WS_BPOS_Insert_Ping_V7"
    Public v_master_SoapAction_TEST As String = "http://pinghost.example/bpos_ping/WS_BPOS_TEST_V7"

    ''' <summary>
    ''' Opening and closing wrapper element name in mod_master_Get_XML_Master_LICENCE.
    ''' </summary>
    Public v_master_WEB_SERVICE_FUNCTION_Get_Licence As String = "WS_BPOS_Insert_Licence_V7"
    ''' <summary>
    ''' Opening and closing wrapper element name in mod_master_Get_XML_Master_PING.
    ''' </summary>
    Public v_master_WEB_SERVICE_FUNCTION_Insert_Ping As String = "WS_BPOS_Insert_Ping_V7"
    Public v_master_WEB_SERVICE_FUNCTION_Test As String = "WS_BPOS_TEST_V7"

    Public v_master_COMMAND_TEST As String = "BPOS_SERVICE_TEST"

    ''' <summary>
    ''' Performs one ping round trip: it snapshots the local state, builds the SOAP envelope, sends
    ''' it, then reads each reply field by tag name. No exception escapes. Any failure is turned
    ''' into v_Add_Error on the returned object, whether it comes from building the XML, from the
    ''' transport, from a tag missing in the reply (Item(0) is Nothing, so InnerText throws) or from
    ''' a CInt/CDate conversion. Fields assigned before the failing line keep their parsed values;
    ''' later fields keep what cls_settings_master starts with.
    ''' </summary>
    Public Function mod_master_Get_Server_Response_MASTER() As cls_settings_master

        Dim rezult As New cls_settings_master

        Try

            'Pripremam objekt
            Dim v_Current_MASTER_PING_Obj As cls_master_PING = mod_master_GetCurrent_MASTER_PING_Obj()

            ' The ping object carries the currently applied master indexes next to the local
            ' configuration. The server therefore sees what the client last merged through READ.
            Dim MasterXmlToSend As XmlDocument = mod_master_Get_XML_Master_PING(v_Current_MASTER_PING_Obj)

            ' GetElementsByTagName matches the qualified tag name anywhere in the document, so
            ' only the tag names of the reply matter, not its nesting.
            Dim myResponse As XmlDocument = mod_PUBLIC_FUNCTIONS.mod_public_Send_Soap_Message(MasterXmlToSend, v_master_WEB_SERVICE_HOST, v_master_SoapAction_PING)

            ' Every numeric field goes through CInt. Empty or non-numeric element text throws, and
            ' control jumps to the Catch with the remaining fields unread.
            rezult.v_Ping_ID = CInt(myResponse.GetElementsByTagName("v_Ping_ID").Item(0).InnerText)

            rezult.v_master_Index_PING = CInt(myResponse.GetElementsByTagName("v_master_Index_PING").Item(0).InnerText)
            rezult.v_master_Index_HELENA = CInt(myResponse.GetElementsByTagName("v_master_Index_HELENA").Item(0).InnerText)
            rezult.v_master_Index_MESSAGE = CInt(myResponse.GetElementsByTagName("v_master_Index_MESSAGE").Item(0).InnerText)
            rezult.v_master_Index_UPDATE = CInt(myResponse.GetElementsByTagName("v_master_Index_UPDATE").Item(0).InnerText)
            rezult.v_master_Index_DUGOVANJE = CInt(myResponse.GetElementsByTagName("v_master_Index_DUGOVANJE").Item(0).InnerText)
            rezult.v_master_Index_LICENCA = CInt(myResponse.GetElementsByTagName("v_master_Index_LICENCA").Item(0).InnerText)
            ' Message text is kept as received. READ stores it only when the message index is
            ' neither -1 nor 0.
            rezult.v_master_Var_MESSAGE = myResponse.GetElementsByTagName("v_master_Var_MESSAGE").Item(0).InnerText
            ' CDate parses with the current culture of the client machine, so the server's date
            ' text must be in a form that culture accepts, or the whole reply is treated as
            ' failed.
            rezult.v_master_Var_DATE_UPDATE = CDate(myResponse.GetElementsByTagName("v_master_Var_DATE_UPDATE").Item(0).InnerText)
            rezult.v_master_Var_DATE_LIC_START = CDate(myResponse.GetElementsByTagName("v_master_Var_DATE_LIC_START").Item(0).InnerText)
            rezult.v_master_Var_DATE_LIC_END = CDate(myResponse.GetElementsByTagName("v_master_Var_DATE_LIC_END").Item(0).InnerText)
            rezult.v_master_Var_DATE_DUGOVANJE_EXPIRE = CDate(myResponse.GetElementsByTagName("v_master_Var_DATE_DUGOVANJE_EXPIRE").Item(0).InnerText)

            ' Version is kept as raw text. READ compares it as a string, and APPLY_UPDATE parses
            ' it into a version object for the real comparison.
            rezult.v_master_Var_ACTUAL_VERSION = myResponse.GetElementsByTagName("v_master_Var_ACTUAL_VERSION").Item(0).InnerText

            ' Set only when every field above parsed. READ copies it into varConfig_MASTER and
            ' APPLY_PING measures the offline limit from it, so failed pings never extend the
            ' allowed offline period.
            rezult.v_master_Var_CLIENT_PING_TIME = Now

            Return rezult

        Catch ex As Exception
            ' Callers tell success from failure by an empty v_Add_Error. With a message here, READ
            ' returns False and changes nothing but the stored error.
            rezult.v_Add_Error = ex.Message
            Return rezult
        End Try

    End Function

    ''' <summary>
    ''' Sends a licence registration request and maps the reply into a registration result. Unlike
    ''' the ping call, this function has no Try, so a transport failure, request XML that does not
    ''' parse, or a missing or non-numeric reply element is thrown to the caller. The reply's
    ''' Distributer_* elements fill the res_Administrator_* fields.
    ''' </summary>
    Public Function mod_master_Get_Server_Response_LICENCA(ByVal inObj As cls_settings_licence) As cls_master_REGISTRATION_RESULT

        Dim LicencaXmlToSend As XmlDocument = mod_master_Get_XML_Master_LICENCE(inObj)
        Dim myResponse As XmlDocument = mod_PUBLIC_FUNCTIONS.mod_public_Send_Soap_Message(LicencaXmlToSend, v_master_WEB_SERVICE_HOST, v_master_SoapAction_LICENCE)

        Dim rezult As New cls_master_REGISTRATION_RESULT
        ' Both IDs are parsed with CInt, so a missing or empty element aborts the whole mapping
        ' with an exception.
        rezult.res_Licence_ID = CInt(myResponse.GetElementsByTagName("Licence_ID").Item(0).InnerText)
        rezult.res_Administrator_ID = CInt(myResponse.GetElementsByTagName("Distributer_ID").Item(0).InnerText)

        rezult.res_Administrator_Name = myResponse.GetElementsByTagName("Distributer_Name").Item(0).InnerText
        rezult.res_Administrator_OIB = myResponse.GetElementsByTagName("Distributer_OIB").Item(0).InnerText
        rezult.res_Administrator_Tvrtka = myResponse.GetElementsByTagName("Distributer_Tvrtka").Item(0).InnerText

        rezult.ActivationCode = myResponse.GetElementsByTagName("ActivationCode").Item(0).InnerText

        ' The registration error code is read alongside the other fields and nothing here acts on
        ' it. Whether the IDs and activation code are usable is left to whoever inspects this
        ' code.
        rezult.RegError_Enum = CInt(myResponse.GetElementsByTagName("RegError_Enum").Item(0).InnerText)
        rezult.RegError_Description = myResponse.GetElementsByTagName("RegError_Description").Item(0).InnerText

        Return rezult

    End Function

    ''' <summary>
    ''' Merges v_master_Result_Obj into varConfig_MASTER and reports whether anything was taken
    ''' over. For each index, the server value -1 leaves the local value as is, and 0 resets it,
    ''' stored locally as -1. Any other value is stored together with its message or date. The
    ''' result is True when an index was not -1, when the version text differs, or when a compulsory
    ''' update deadline has passed. It is False when the reply carries an error.
    ''' </summary>
    Public Function mod_master_MASTER_OBJECT_READ() As Boolean

        Dim rezult As Boolean = False
        ' Copied before the check, so the stored config always records the outcome of the last
        ' reply. A good reply copies an empty error and clears the old one.
        varConfig_MASTER.v_Add_Error = v_master_Result_Obj.v_Add_Error

        Try

            If v_master_Result_Obj.v_Add_Error = "" Then

                'Pregledavamo PING
                If Not v_master_Result_Obj.v_master_Index_PING = -1 Then
                    ' Example: the server sends 15, so 15 is stored. The server sends 0, so -1 is
                    ' stored, which APPLY_PING treats like the default interval.
                    If v_master_Result_Obj.v_master_Index_PING = 0 Then varConfig_MASTER.v_master_Index_PING = -1 Else varConfig_MASTER.v_master_Index_PING = v_master_Result_Obj.v_master_Index_PING
                    rezult = True
                End If

                'Pregledavamo PORUKU
                If Not v_master_Result_Obj.v_master_Index_MESSAGE = -1 Then
                    ' A reset also empties the message text, so a stale message cannot be shown
                    ' again after the index returns.
                    If v_master_Result_Obj.v_master_Index_MESSAGE = 0 Then
                        varConfig_MASTER.v_master_Index_MESSAGE = -1
                        varConfig_MASTER.v_master_Var_MESSAGE = ""
                    Else
                        varConfig_MASTER.v_master_Index_MESSAGE = v_master_Result_Obj.v_master_Index_MESSAGE
                        varConfig_MASTER.v_master_Var_MESSAGE = v_master_Result_Obj.v_master_Var_MESSAGE
                    End If
                    rezult = True
                End If

                'Pregledavamo DUGOVANJE
                If Not v_master_Result_Obj.v_master_Index_DUGOVANJE = -1 Then
                    ' The expiry date is cleared for every debt index other than -1 and refilled
                    ' only for level 4. An old deadline therefore never survives a change to
                    ' another level.
                    varConfig_MASTER.v_master_Var_DATE_DUGOVANJE_EXPIRE = Nothing
                    If v_master_Result_Obj.v_master_Index_DUGOVANJE = 0 Then
                        varConfig_MASTER.v_master_Index_DUGOVANJE = -1
                    Else
                        varConfig_MASTER.v_master_Index_DUGOVANJE = v_master_Result_Obj.v_master_Index_DUGOVANJE
                        'Samo kod indexa 4 - zabrana rada nakon datuma, treba imati vrijeme do kojeg se daje na korištenje. Nakon isteka datuma, blagajna se zaključava.
                        If varConfig_MASTER.v_master_Index_DUGOVANJE = 4 Then
                            varConfig_MASTER.v_master_Var_DATE_DUGOVANJE_EXPIRE = v_master_Result_Obj.v_master_Var_DATE_DUGOVANJE_EXPIRE
                        End If
                    End If
                    rezult = True
                End If

                'Pregledavamo UPDATE
                If Not v_master_Result_Obj.v_master_Index_UPDATE = -1 Then
                    If v_master_Result_Obj.v_master_Index_UPDATE = 0 Then
                        varConfig_MASTER.v_master_Index_UPDATE = -1
                        ' Nothing on a Date gives the type default, year 1, which the compulsory
                        ' update check further down treats as having no deadline.
                        varConfig_MASTER.v_master_Var_DATE_UPDATE = Nothing
                    Else
                        varConfig_MASTER.v_master_Index_UPDATE = v_master_Result_Obj.v_master_Index_UPDATE
                        varConfig_MASTER.v_master_Var_DATE_UPDATE = v_master_Result_Obj.v_master_Var_DATE_UPDATE
                    End If
                    rezult = True
                End If

                'Pregledavamo GRESKE
                If Not v_master_Result_Obj.v_master_Index_HELENA = -1 Then
                    ' The HELENA index follows the same rule as the ping index: 0 becomes -1 and
                    ' anything else is stored unchanged. APPLY_PING acts on 1 to 9 and on 10.
                    If v_master_Result_Obj.v_master_Index_HELENA = 0 Then varConfig_MASTER.v_master_Index_HELENA = -1 Else varConfig_MASTER.v_master_Index_HELENA = v_master_Result_Obj.v_master_Index_HELENA
                    rezult = True
                End If

                'Pregledavamo LICENCA
                If Not v_master_Result_Obj.v_master_Index_LICENCA = -1 Then
                    ' Only the listed codes change local state. Codes 10 and 1 keep the index but
                    ' clear both dates. Codes 11 and 12 take both dates from the reply. Code 0
                    ' resets the index to -1 and clears the dates. Any other value matches no case
                    ' and leaves the licence state unchanged, yet rezult still becomes True below.
                    Select Case v_master_Result_Obj.v_master_Index_LICENCA
                        Case 0
                            varConfig_MASTER.v_master_Index_LICENCA = -1
                            varConfig_MASTER.v_master_Var_DATE_LIC_START = Nothing
                            varConfig_MASTER.v_master_Var_DATE_LIC_END = Nothing
                        Case 10
                            varConfig_MASTER.v_master_Index_LICENCA = v_master_Result_Obj.v_master_Index_LICENCA
                            varConfig_MASTER.v_master_Var_DATE_LIC_START = Nothing
                            varConfig_MASTER.v_master_Var_DATE_LIC_END = Nothing
                        Case 11
                            varConfig_MASTER.v_master_Index_LICENCA = v_master_Result_Obj.v_master_Index_LICENCA
                            varConfig_MASTER.v_master_Var_DATE_LIC_START = v_master_Result_Obj.v_master_Var_DATE_LIC_START
                            varConfig_MASTER.v_master_Var_DATE_LIC_END = v_master_Result_Obj.v_master_Var_DATE_LIC_END
                        Case 12
                            varConfig_MASTER.v_master_Index_LICENCA = v_master_Result_Obj.v_master_Index_LICENCA
                            varConfig_MASTER.v_master_Var_DATE_LIC_START = v_master_Result_Obj.v_master_Var_DATE_LIC_START
                            varConfig_MASTER.v_master_Var_DATE_LIC_END = v_master_Result_Obj.v_master_Var_DATE_LIC_END
                        Case 1
                            varConfig_MASTER.v_master_Index_LICENCA = v_master_Result_Obj.v_master_Index_LICENCA
                            varConfig_MASTER.v_master_Var_DATE_LIC_START = Nothing
                            varConfig_MASTER.v_master_Var_DATE_LIC_END = Nothing

                    End Select

                    rezult = True
                End If

                'Pregledavamo Actual VERSION - da se zna koja je vesija veća od one koja je instalirana
                If Not varConfig_MASTER.v_master_Var_ACTUAL_VERSION = v_master_Result_Obj.v_master_Var_ACTUAL_VERSION Then
                    varConfig_MASTER.v_master_Var_ACTUAL_VERSION = v_master_Result_Obj.v_master_Var_ACTUAL_VERSION
                    rezult = True
                End If

                'Ako je na update-u str_Ping_Update_Index_OBAVEZAN, provjeravamo da li je vrijeme isteklo - ako je istekao startamo download okidanjem Timer-a
                If varConfig_MASTER.v_master_Index_UPDATE = 3 Then
                    ' Year 1 is the Date default written by a reset, so an unset deadline never
                    ' counts as overdue.
                    If Not varConfig_MASTER.v_master_Var_DATE_UPDATE.Year = 1 Then
                        If varConfig_MASTER.v_master_Var_DATE_UPDATE < Now Then
                            rezult = True
                        End If
                    End If
                End If

                'Ne spada u PING, ali zgodno je
                varConfig_MASTER.v_master_Var_CLIENT_PING_TIME = v_master_Result_Obj.v_master_Var_CLIENT_PING_TIME
            Else

                ' A failed reply leaves every other part of varConfig_MASTER untouched, including
                ' the last ping time used for the offline limit.
                rezult = False

            End If

            Return rezult
        Catch ex As Exception
            ' An exception part way through returns rezult as it stood at that point, and the
            ' fields merged before the failure stay merged.
            Return rezult
        End Try

    End Function

    ''' <summary>
    ''' Applies the stored master settings to the running program. It enforces the offline limit,
    ''' picks the ping interval, shows or hides the login messages, drives the debt timer, handles
    ''' the HELENA codes and enables auto registration. It reads only varConfig_MASTER, so it
    ''' reflects whatever READ last merged. The body sits in a Try with an empty Catch, so an
    ''' exception at any step silently skips the steps after it. End statements are not exceptions
    ''' and terminate the program at once.
    ''' </summary>
    Public Sub mod_master_MASTER_OBJECT_APPLY_PING()

        Try

            'Provjeravamo koliko traje PIN offline
            'Ako je pin offline prekoračen vrijeme, nema mogućnost ulaska u blagajna login

            If Not varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_TEXT = str_ARHIVA Then
                'Ako je u arhivi ne provjeravamo vrijeme offline
                Dim v_last_ping_timespan As TimeSpan = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(varConfig_MASTER.v_master_Var_CLIENT_PING_TIME, Now)
                ' Example: the last successful ping was 31.5 days ago, so TotalDays is 31.5 and 30
                ' < 31.5 holds. The modal error is shown and the program ends when it is closed.
                ' Programs whose status text equals str_ARHIVA skip this check entirely.
                If v_master_Ping_Offline_Days_Max < v_last_ping_timespan.TotalDays Then

                    Dim M_Box As New frm_Pub_MESSAGEBOX(msgbox_startup_Ping_Time_ToLong, mod_constants.Enum_MessageBox.MSG_ERROR)
                    M_Box.ShowDialog()
                    End

                End If
            End If

            ' Maps the ping index to the interval value. Only 1, 15, 60 and 240 give their own
            ' interval. The values -1 and 0, and any other index, fall back to 480, which matches
            ' the field's start value.
            Select Case varConfig_MASTER.v_master_Index_PING
                Case -1 'str_Ping_Ping_Index_NEDEFINIRANO
                    v_master_Timer_SubTotal = 480
                Case 0 'str_Ping_Ping_Index_DEFAULT
                    v_master_Timer_SubTotal = 480
                Case 1 'str_Ping_Ping_Index_1_MIN
                    v_master_Timer_SubTotal = 1 '1 min
                Case 15 'str_Ping_Ping_Index_15_MIN
                    v_master_Timer_SubTotal = 15 '15 min
                Case 60 'str_Ping_Ping_Index_60_MIN
                    v_master_Timer_SubTotal = 60 '1 h
                Case 240 'str_Ping_Ping_Index_240_MIN
                    v_master_Timer_SubTotal = 240 '4 h
                Case Else
                    v_master_Timer_SubTotal = 480
            End Select

            'In startup mode - pregledavamo sve potrebne poruke od PING-a i postavljamo ih ispravno. 

            'Ovo su elementi koji se setaju vidljivim-nevidljivim

            'PORUKA
            If varConfig_MASTER.v_master_Index_MESSAGE = 1 Then
                ' Message index 1 shows the stored server text on the login control. Every other
                ' value, including -1 after a reset, hides it.
                memfrm_frmMain.UC_Login.Message_Ping_SHOW(varConfig_MASTER.v_master_Var_MESSAGE)
            Else
                memfrm_frmMain.UC_Login.Message_Ping_HIDE()
            End If

            'DUGOVANJE
            '1 = DEFAULT
            '2 = PORUKA
            '3 = OGRANICENI RAD
            '4 = ZABRANA RADA NAKON ISTEKA ROKA

            If varConfig_MASTER.v_master_Index_DUGOVANJE = 1 Then
                ' Level 1 stops the timer before showing the basic message. A countdown started by
                ' a stricter level therefore does not keep ticking after the server lowers the
                ' level.
                v_master_DugovanjeTimer_Counter = 10
                memfrm_frmMain.Timer_Dugovanje.Enabled = False
                memfrm_frmMain.UC_Login.Message_Dugovanje_SHOW(str_Ping_Dugovanje_Poruka_OSNOVNO)

            ElseIf varConfig_MASTER.v_master_Index_DUGOVANJE = 2 Then
                memfrm_frmMain.UC_Login.Message_Dugovanje_SHOW(str_Ping_Dugovanje_Poruka_OSNOVNO)
                ' Starting is guarded by Enabled, so repeated pings at the same level neither
                ' reset the counter to 10 nor fire the handler again. The direct Tick call applies
                ' the first step at once instead of after one timer interval.
                If Not memfrm_frmMain.Timer_Dugovanje.Enabled Then
                    v_master_DugovanjeTimer_Counter = 10
                    memfrm_frmMain.Timer_Dugovanje.Enabled = True
                    memfrm_frmMain.Timer_Dugovanje_Tick(Nothing, Nothing)
                End If

            ElseIf varConfig_MASTER.v_master_Index_DUGOVANJE = 3 Then
                ' Level 3 differs from level 2 only in the message text. Its timer handling is the
                ' same guarded start.
                memfrm_frmMain.UC_Login.Message_Dugovanje_SHOW(str_Ping_Dugovanje_Poruka_UPOZORENJE_SA_ZABRANOM_OPCIJA)
                If Not memfrm_frmMain.Timer_Dugovanje.Enabled Then
                    v_master_DugovanjeTimer_Counter = 10
                    memfrm_frmMain.Timer_Dugovanje.Enabled = True
                    memfrm_frmMain.Timer_Dugovanje_Tick(Nothing, Nothing)
                End If

            ElseIf varConfig_MASTER.v_master_Index_DUGOVANJE = 4 Then
                'Ovo je redak odredba - zabrana rada nakon isteka roka
                'Dugovanje datira od određenog datuma, pa je potrebno od toga datuma odrediti koliko je vremena preostalo za uplatio dugovanje

                Dim dugovanje_datum_do As Date = varConfig_MASTER.v_master_Var_DATE_DUGOVANJE_EXPIRE


                ' The remaining time runs from now to the expiry date that READ stores only for
                ' level 4.
                Dim dugovanje_timespane As TimeSpan = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(Now, dugovanje_datum_do)

                Dim dugovanje_timespane_string As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpanString(dugovanje_timespane)

                ' An empty span text is replaced so the sentence does not end in a bare space and
                ' period. Example: an empty result gives the warning constant, a space, "..." and
                ' the final ".".
                If dugovanje_timespane_string = "" Then
                    dugovanje_timespane_string = "..."
                End If

                ' The text is rebuilt from the current time on each call, so it shows the time
                ' left as of this apply.
                Dim user_message_text As String = str_Ping_Dugovanje_Poruka_UPOZORENJE_ZABRANA_OPCIJA_ODBROJAVANJE & " " & dugovanje_timespane_string & "."

                memfrm_frmMain.UC_Login.Message_Dugovanje_SHOW(user_message_text)

                ' Same guard as levels 2 and 3: a timer that is already running keeps its counter.
                If Not memfrm_frmMain.Timer_Dugovanje.Enabled Then
                    v_master_DugovanjeTimer_Counter = 10
                    memfrm_frmMain.Timer_Dugovanje.Enabled = True
                    memfrm_frmMain.Timer_Dugovanje_Tick(Nothing, Nothing)
                End If

            Else

                ' Any other debt value, such as -1 after a reset, zeroes the counter, stops the
                ' timer and hides the debt message.
                v_master_DugovanjeTimer_Counter = 0
                memfrm_frmMain.Timer_Dugovanje.Enabled = False

                memfrm_frmMain.UC_Login.Message_Dugovanje_HIDE()
            End If

            'UPDATE
            'Odrada je u Timer-u



            'GREŠKE
            If varConfig_MASTER.v_master_Index_HELENA > 0 And varConfig_MASTER.v_master_Index_HELENA < 10 Then

                ' Codes 1 to 9 take their text from
                ' mod_master_Get_Description_By_Index_HELENA_ERROR_TEXT. The text is shown in a
                ' modal box titled System error, and the program then ends. Code 0 never reaches
                ' this point because READ stores it as -1.
                Dim Err_Text As String = mod_master_Get_Description_By_Index_HELENA_ERROR_TEXT(varConfig_MASTER.v_master_Index_HELENA)

                MessageBox.Show(Err_Text, "System error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End

            ElseIf varConfig_MASTER.v_master_Index_HELENA = 10 Then
                'Nakon što se restartira, dojavi da je vraćeno u postavke
                varConfig_MASTER.v_master_Index_HELENA = -1
                ' Code 10 is reset to -1 and saved before the restart command. The program started
                ' after the restart therefore reads -1 and does not restart again in a loop.
                mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)
                ' Shutdown -r -t 2 asks Windows to restart the machine after two seconds. The
                ' method itself carries on to the licence step meanwhile.
                Shell("Shutdown -r -t 2")
            End If

            ' Every stored licence code except -1 enables the auto registration timer. Nothing in
            ' this method disables it again.
            If Not varConfig_MASTER.v_master_Index_LICENCA = -1 Then
                memfrm_frmMain.Timer_AutoRegistration.Enabled = True
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Decides what to do about a newer program version named by the server. It stops early when no
    ''' version text is stored or a download is already running. It resets the stored update request
    ''' when the server version is not newer. Otherwise it acts on the update index: 2 asks at
    ''' startup, 3 warns before its deadline and forces a download and exit after it, and 4 starts a
    ''' background download. Index 1 and unlisted indexes do nothing. Exceptions are shown in an
    ''' error dialog, not thrown.
    ''' </summary>
    Public Sub mod_master_MASTER_OBJECT_APPLY_UPDATE(ByVal in_Enum_Info_VERSION_UPDATE_TYPE As mod_constants.Enum_Info_VERSION_UPDATE_TYPE)

        Try

            'Ako PING vrati null nema ob zirom na novu verziju
            If varConfig_MASTER.v_master_Var_ACTUAL_VERSION = "" Then Exit Sub

            'Ako je trenutno u toku download i hotfix, također se ne pokreće - dovlačenje nove verzije
            If var_NEW_VERSION_DOWNLOAD_IN_PROGRESS = True Then Exit Sub

            'Stvaranje objekta NEW VERSION
            Dim new_VERSION_OBJECT As New cls_ser_VERSION_Info(varConfig_MASTER.v_master_Var_ACTUAL_VERSION)

            'Provjeravamo razlike u verziji
            Dim VersionCheckResult As Enum_Program_Version_Compare = mod_PUBLIC_FUNCTIONS.mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(varConfig_Version_PROGRAM, new_VERSION_OBJECT)

            'Ako je verzija koja je pohranjena u mySQL istovremena ili manja od one koja je trenutno instalirana
            'Onda je u masteru sve u defaultu

            If Not VersionCheckResult = Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD Then
                'Ako su verzije istovremene ili je nova manja, ApplicationUpdate je u defaultu
                If Not varConfig_MASTER.v_master_Index_UPDATE = -1 Then
                    ' Writes only when the index was not already -1, so repeated pings with an
                    ' up-to-date installation do not rewrite the config file each time.
                    varConfig_MASTER.v_master_Index_UPDATE = -1
                    varConfig_MASTER.v_master_Var_DATE_UPDATE = Nothing
                    mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_MASTER, app_directory & "\" & str_CONFIG_FILE_NAME_Master)
                End If
                ' While the installed version is equal or newer, the update index is never acted
                ' on.
                Exit Sub
            End If

            'MASTER SADRŽI NOVU VERZIJU KOJA JOŠ NIJE INSTALIRANA NA KLIJENT

            Select Case varConfig_MASTER.v_master_Index_UPDATE
                ' The cancel action starts no download.
                Case 1 '"ponisti akciju updata"

                Case 2 '"poruka - Normalni update, uz provjeru grafički i timer"
                    ' Index 2 prompts only during startup. Calls with any other update type do
                    ' nothing for this index.
                    If in_Enum_Info_VERSION_UPDATE_TYPE = mod_constants.Enum_Info_VERSION_UPDATE_TYPE.ON_STARTUP Then
                        ' The question is modal, and only an OK answer starts the download marked
                        ' as the message-prompted kind.
                        Dim my_mb As New frm_Pub_MESSAGEBOX(str_DownloadVersion_MsgBox_Startup_Ask_Update, mod_constants.Enum_MessageBox.MSG_QUESTION)
                        my_mb.ShowDialog()
                        If my_mb.DialogResult = Windows.Forms.DialogResult.OK Then
                            mod_version_update_START_DOWNLOAD(mod_constants.Enum_Info_VERSION_DOWNLOAD_TYPE.PORUKA)
                        End If

                    End If

                Case 3 '"obavezni update"
                    'Kod PINGA dobija i vrijeme do kojeg je potrebno odraditi update
                    'U zavisnosti od preostalog vremena, određeno je kojoj funkciji se pristupa

                    Dim upd_time_remaining As TimeSpan = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(varConfig_MASTER.v_master_Var_DATE_UPDATE, Now)
                    ' A negative TotalHours leads to the warning branch, which only asks, and only
                    ' at startup. Zero or a positive value takes the branch marked as the deadline
                    ' having passed, which forces the download. Which branch runs depends on the
                    ' argument order given to mod_public_Get_TimeSpan: the stored deadline first,
                    ' now second.
                    If upd_time_remaining.TotalHours < 0 Then
                        If in_Enum_Info_VERSION_UPDATE_TYPE = mod_constants.Enum_Info_VERSION_UPDATE_TYPE.ON_STARTUP Then
                            Dim user_message As String = ""
                            user_message &= str_DownloadVersion_MsgBox_Startup_Ask_Update_Warning_1 & " "
                            ' The deadline is shown as zero-padded day, month and four-digit year
                            ' separated by dots.
                            user_message &= varConfig_MASTER.v_master_Var_DATE_UPDATE.ToString("dd.MM.yyyy") & ". "
                            user_message &= str_DownloadVersion_MsgBox_Startup_Ask_Update_Warning_2

                            Dim my_mb As New frm_Pub_MESSAGEBOX(user_message, mod_constants.Enum_MessageBox.MSG_QUESTION)
                            my_mb.ShowDialog()

                            ' Only OK starts the download. Declining leaves index 3 stored, so the
                            ' next call with ON_STARTUP asks again while the deadline still lies
                            ' ahead.
                            If my_mb.DialogResult = Windows.Forms.DialogResult.OK Then
                                'YES - START DOWNLOAD ZAHTIJEV
                                mod_version_update_START_DOWNLOAD(mod_constants.Enum_Info_VERSION_DOWNLOAD_TYPE.PORUKA)
                            End If

                        End If

                    Else
                        'Istekao je rok - poruka
                        If in_Enum_Info_VERSION_UPDATE_TYPE = mod_constants.Enum_Info_VERSION_UPDATE_TYPE.ON_STARTUP Then
                            Dim user_message As String = ""
                            user_message &= str_DownloadVersion_MsgBox_Startup_Ask_Update_Exceeded_1 & " "
                            user_message &= varConfig_MASTER.v_master_Var_DATE_UPDATE.ToString("dd.MM.yyyy") & ". "
                            user_message &= str_DownloadVersion_MsgBox_Startup_Ask_Update_Exceeded_2

                            ' This dialog is built with a DIALOG_RESULT_OK closing action. Its
                            ' result is not checked: the forced download starts as soon as it
                            ' closes, and the program ends right after.
                            Dim my_mb As New frm_Pub_MESSAGEBOX_TIMER_END(user_message, mod_constants.Enum_MessageBox.MSG_INFO, mod_PUBLIC_FUNCTIONS.Enum_FormClosingAction.DIALOG_RESULT_OK)
                            my_mb.ShowDialog()
                            'Ako se pokrene ovaj update process onda se direktno startup, bez bilo kakvog testiranja, pokreće obavezni download
                            'Pokreće downlaod na silu
                            mod_version_update_START_DOWNLOAD(mod_constants.Enum_Info_VERSION_DOWNLOAD_TYPE.OBAVEZNO)
                            End
                        Else
                            ' Outside startup, the same message is built and the same forced
                            ' download and program end follow, so an overdue compulsory update is
                            ' applied whenever this method runs.
                            Dim user_message As String = ""
                            user_message &= str_DownloadVersion_MsgBox_Startup_Ask_Update_Exceeded_1 & " "
                            user_message &= varConfig_MASTER.v_master_Var_DATE_UPDATE.ToString("dd.MM.yyyy") & ". "
                            user_message &= str_DownloadVersion_MsgBox_Startup_Ask_Update_Exceeded_2

                            Dim my_mb As New frm_Pub_MESSAGEBOX_TIMER_END(user_message, mod_constants.Enum_MessageBox.MSG_INFO, mod_PUBLIC_FUNCTIONS.Enum_FormClosingAction.DIALOG_RESULT_OK)
                            my_mb.ShowDialog()
                            'Ako se pokrene ovaj update process onda se direktno startup, bez bilo kakvog testiranja, pokreće obavezni download
                            'Pokreće downlaod na silu
                            mod_version_update_START_DOWNLOAD(mod_constants.Enum_Info_VERSION_DOWNLOAD_TYPE.OBAVEZNO)
                            End
                        End If

                    End If

                Case 4 '"automatski update - bez provjere grafički i timer "
                    ' Index 4 starts a background download on every call, at startup or not,
                    ' without asking.
                    mod_version_update_START_DOWNLOAD(mod_constants.Enum_Info_VERSION_DOWNLOAD_TYPE.BACKGROUND)

            End Select

        Catch ex As Exception
            ' Any exception, for example from the version object or the comparison helper, is
            ' shown modally instead of reaching the caller.
            Dim xmsgbox As New frm_Pub_MESSAGEBOX(ex.Message, mod_constants.Enum_MessageBox.MSG_ERROR)
            xmsgbox.ShowDialog()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the ping payload from the global licence, version, fiscal and master configs at the
    ''' moment of the call. The ID is -1, and both the ping time and the registration time are set
    ''' to Now instead of stored values. Fiscal fields are filled only for the BLAGAJNA user type;
    ''' every other type sends empty strings. The master block is the currently applied
    ''' varConfig_MASTER.
    ''' </summary>
    Public Function mod_master_GetCurrent_MASTER_PING_Obj() As cls_master_PING

        'Formatiranje podatka
        Dim new_Ping_obj As New cls_master_PING

        '1. ID
        new_Ping_obj.v_ID = -1
        ' The XML builder writes its own Now for the ping time, so this value is not the one the
        ' server receives.
        new_Ping_obj.v_vrijeme_ping = Now

        '2. LICENCA
        new_Ping_obj.v_licence_ID = varConfig_LICENCE_MAIN.v_ID
        new_Ping_obj.v_distributer_ID = varConfig_LICENCE_MAIN.var_Distributer_ID

        new_Ping_obj.v_lic_source = varConfig_LICENCE_MAIN.var_LIC_SOURCE
        ' This is the time of the call, not a stored registration date.
        new_Ping_obj.v_lic_vrijeme_registracije = Now
        new_Ping_obj.v_lic_hardware_ID = varConfig_LICENCE_MAIN.var_MAIN_HW_ID_CALCULATED
        new_Ping_obj.v_lic_activation_code = varConfig_LICENCE_MAIN.var_MAIN_ACTIVATION_CODE
        new_Ping_obj.v_lic_type_Enum = varConfig_LICENCE_MAIN.var_LIC_TYPE_ENUM
        new_Ping_obj.v_lic_type_text = varConfig_LICENCE_MAIN.var_LIC_TYPE_TEXT
        new_Ping_obj.v_lic_vrijeme_pocetak = varConfig_LICENCE_MAIN.var_LIC_DATE_START
        new_Ping_obj.v_lic_vrijeme_kraj = varConfig_LICENCE_MAIN.var_LIC_DATE_END
        new_Ping_obj.v_lic_demo = varConfig_LICENCE_MAIN.var_ADD_DEMO

        '3. PROG
        new_Ping_obj.v_prog_name = str_UGOSTITELJSTVO
        new_Ping_obj.v_prog_user_type_int = varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM
        new_Ping_obj.v_prog_user_type_text = varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_TEXT
        new_Ping_obj.v_prog_type_Enum = varConfig_LICENCE_MAIN.var_PROGRAM_TYPE_ENUM
        ' Text derived from the enum: PC or TOUCH, and an empty string for any other value.
        new_Ping_obj.v_prog_type_Text = mod_master_Get_Description_By_Index_PROGRAM_TYPE(new_Ping_obj.v_prog_type_Enum)
        new_Ping_obj.v_prog_status = varConfig_LICENCE_MAIN.var_PROGRAM_STATUS_TEXT
        ' Taken from the same installed version object that APPLY_UPDATE compares against the
        ' server version.
        new_Ping_obj.v_prog_verzija = varConfig_Version_PROGRAM.Get_Version_String()
        new_Ping_obj.v_prog_include = varConfig_LICENCE_MAIN.var_PROGRAM_INCLUDE_TEXT


        '4. OBJEKT
        new_Ping_obj.v_objekt_tip = varConfig_LICENCE_MAIN.str_CONFIG_ObjectType
        new_Ping_obj.v_objekt_naziv = varConfig_LICENCE_MAIN.str_CONFIG_ObjectName
        new_Ping_obj.v_objekt_adresa_name = varConfig_LICENCE_MAIN.str_CONFIG_ObjectAddress_Name
        new_Ping_obj.v_objekt_adresa_broj = varConfig_LICENCE_MAIN.str_CONFIG_ObjectAddress_Broj
        new_Ping_obj.v_objekt_mjesto_name = varConfig_LICENCE_MAIN.str_CONFIG_ObjectPlace_Name
        new_Ping_obj.v_objekt_mjesto_postanski_broj = varConfig_LICENCE_MAIN.str_CONFIG_ObjectPlace_PostanskiBroj

        '5. TVRTKA
        new_Ping_obj.v_tvrtka_naziv = varConfig_LICENCE_MAIN.str_CONFIG_CompanyName
        new_Ping_obj.v_tvrtka_adresa_name = varConfig_LICENCE_MAIN.str_CONFIG_CompanyAddress_Name
        new_Ping_obj.v_tvrtka_adresa_broj = varConfig_LICENCE_MAIN.str_CONFIG_CompanyAddress_Broj
        new_Ping_obj.v_tvrtka_mjesto_name = varConfig_LICENCE_MAIN.str_CONFIG_CompanyPlace_Name
        new_Ping_obj.v_tvrtka_mjesto_postanski_broj = varConfig_LICENCE_MAIN.str_CONFIG_CompanyPlace_PostanskiBroj

        new_Ping_obj.v_tvrtka_vlasnik = varConfig_LICENCE_MAIN.str_CONFIG_CompanyDirector
        new_Ping_obj.v_tvrtka_oib = varConfig_LICENCE_MAIN.str_CONFIG_CompanyOIB
        new_Ping_obj.v_tvrtka_IBAN = varConfig_LICENCE_MAIN.str_CONFIG_CompanyIBAN

        new_Ping_obj.v_tvrtka_tel = varConfig_LICENCE_MAIN.str_CONFIG_CompanyTel
        new_Ping_obj.v_tvrtka_fax = varConfig_LICENCE_MAIN.str_CONFIG_CompanyFax

        '6. FISKALIZACIJA
        If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            new_Ping_obj.v_fisk_posl_prostor = varConfig_FISKALIZACIJA.v_PoslProstor
            new_Ping_obj.v_fisk_nap_uredaj = varConfig_FISKALIZACIJA.v_NapUredaj
            new_Ping_obj.v_fisk_slijednost = varConfig_FISKALIZACIJA.v_Slijednost
            ' The VAT flag is sent as DA when the setting is True and as NE otherwise.
            If varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = True Then new_Ping_obj.v_fisk_pdv = "DA" Else new_Ping_obj.v_fisk_pdv = "NE"

        Else
            ' Other user types send empty strings, so the fiscal elements are still written in the
            ' XML, with empty content.
            new_Ping_obj.v_fisk_posl_prostor = ""
            new_Ping_obj.v_fisk_nap_uredaj = ""
            new_Ping_obj.v_fisk_slijednost = ""
            new_Ping_obj.v_fisk_pdv = ""
        End If

        '7. MASTER
        new_Ping_obj.v_master_Current_Obj = varConfig_MASTER

        Return new_Ping_obj

    End Function

    ''' <summary>
    ''' Builds the SOAP 1.1 envelope for the licence operation by string concatenation in the
    ''' element order listed. It then runs mod_master_TEXT_FORMAT_FOR_WEB_SERVICE over the text and
    ''' parses it. Values are inserted as they stand, apart from the characters the formatter
    ''' replaces, and LoadXml throws if the result is not well-formed XML. Dates are converted to
    ''' UTC and written in the sortable "s" pattern; for example, 14:30 local time at UTC+2 appears
    ''' with a T12:30:00 time part.
    ''' </summary>
    Public Function mod_master_Get_XML_Master_LICENCE(ByVal InObj As cls_settings_licence) As XmlDocument

        Dim XML_Body_STR As New StringBuilder("")


        XML_Body_STR.Append("<?xml version=""1.0"" encoding=""utf-8""?>")
        ' The soap prefix declared here must match the prefix used on Body and on the closing tags
        ' at the end.
        XML_Body_STR.Append("<soap:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">")
        XML_Body_STR.Append("<soap:Body>")
        XML_Body_STR.Append("<" & v_master_WEB_SERVICE_FUNCTION_Get_Licence & " xmlns=""" & v_master_WEB_SERVICE_Namespace & """>")
        'Tezinska funkcija
        XML_Body_STR.Append("<in_LICENCA_Obj>")

        XML_Body_STR.Append("<v_ID>" & InObj.v_ID & "</v_ID>")

        XML_Body_STR.Append("<var_Distributer_ID>" & InObj.var_Distributer_ID & "</var_Distributer_ID>")

        XML_Body_STR.Append("<var_Distributer_Osoba>" & InObj.var_Distributer_Osoba & "</var_Distributer_Osoba>")
        XML_Body_STR.Append("<var_Distributer_Tvrtka>" & InObj.var_Distributer_Tvrtka & "</var_Distributer_Tvrtka>")
        XML_Body_STR.Append("<var_Distributer_OIB>" & InObj.var_Distributer_OIB & "</var_Distributer_OIB>")
        XML_Body_STR.Append("<var_Distributer_Password>" & InObj.var_Distributer_Password & "</var_Distributer_Password>")

        XML_Body_STR.Append("<var_MAIN_HW_ID_CALCULATED>" & InObj.var_MAIN_HW_ID_CALCULATED & "</var_MAIN_HW_ID_CALCULATED>")
        XML_Body_STR.Append("<var_MAIN_ACTIVATION_CODE>" & InObj.var_MAIN_ACTIVATION_CODE & "</var_MAIN_ACTIVATION_CODE>")
        ' ToUniversalTime runs before formatting, so the server receives UTC times without an
        ' offset marker.
        XML_Body_STR.Append("<var_MAIN_REGISTRATION_DATE>" & InObj.var_MAIN_REGISTRATION_DATE.ToUniversalTime().ToString("s") & "</var_MAIN_REGISTRATION_DATE>")
        XML_Body_STR.Append("<var_MAIN_PROGRAM_TEXT>" & InObj.var_MAIN_PROGRAM_TEXT & "</var_MAIN_PROGRAM_TEXT>")

        XML_Body_STR.Append("<var_LIC_SOURCE>" & InObj.var_LIC_SOURCE & "</var_LIC_SOURCE>")
        XML_Body_STR.Append("<var_LIC_TYPE_ENUM>" & InObj.var_LIC_TYPE_ENUM & "</var_LIC_TYPE_ENUM>")
        XML_Body_STR.Append("<var_LIC_TYPE_TEXT>" & InObj.var_LIC_TYPE_TEXT & "</var_LIC_TYPE_TEXT>")
        XML_Body_STR.Append("<var_LIC_DATE_START>" & InObj.var_LIC_DATE_START.ToUniversalTime().ToString("s") & "</var_LIC_DATE_START>")
        XML_Body_STR.Append("<var_LIC_DATE_END>" & InObj.var_LIC_DATE_END.ToUniversalTime().ToString("s") & "</var_LIC_DATE_END>")
        ' The demo flag goes through the same shared boolean helper that the ping request uses.
        XML_Body_STR.Append("<var_LIC_DEMO>" & mod_fiskalizacija_WebService_Get_String_FROM_BOOLEAN(InObj.var_ADD_DEMO) & "</var_LIC_DEMO>")

        ' These element names differ from the property names: the var_LIC_STATUS_* elements carry
        ' the program status fields, and var_LIC_DEMO above carries var_ADD_DEMO.
        XML_Body_STR.Append("<var_LIC_STATUS_ENUM>" & InObj.var_PROGRAM_STATUS_ENUM & "</var_LIC_STATUS_ENUM>")
        XML_Body_STR.Append("<var_LIC_STATUS_TEXT>" & InObj.var_PROGRAM_STATUS_TEXT & "</var_LIC_STATUS_TEXT>")
        XML_Body_STR.Append("<var_LIC_ID_PREVIOUS>" & InObj.var_LIC_ID_PREVIOUS & "</var_LIC_ID_PREVIOUS>")
        XML_Body_STR.Append("<var_LIC_ID_NEXT>" & InObj.var_LIC_ID_NEXT & "</var_LIC_ID_NEXT>")

        XML_Body_STR.Append("<var_PROGRAM_TYPE_ENUM>" & InObj.var_PROGRAM_TYPE_ENUM & "</var_PROGRAM_TYPE_ENUM>")
        XML_Body_STR.Append("<var_PROGRAM_TYPE_TEXT>" & InObj.var_PROGRAM_TYPE_TEXT & "</var_PROGRAM_TYPE_TEXT>")
        XML_Body_STR.Append("<var_PROGRAM_KORISNIK_TYPE_ENUM>" & InObj.var_PROGRAM_KORISNIK_TYPE_ENUM & "</var_PROGRAM_KORISNIK_TYPE_ENUM>")
        XML_Body_STR.Append("<var_PROGRAM_KORISNIK_TYPE_TEXT>" & InObj.var_PROGRAM_KORISNIK_TYPE_TEXT & "</var_PROGRAM_KORISNIK_TYPE_TEXT>")
        XML_Body_STR.Append("<var_PROGRAM_VERZIJA_TEXT>" & InObj.var_PROGRAM_VERZIJA_TEXT & "</var_PROGRAM_VERZIJA_TEXT>")
        XML_Body_STR.Append("<var_PROGRAM_INCLUDE_TEXT>" & InObj.var_PROGRAM_INCLUDE_TEXT & "</var_PROGRAM_INCLUDE_TEXT>")

        XML_Body_STR.Append("<str_CONFIG_ObjectType>" & InObj.str_CONFIG_ObjectType & "</str_CONFIG_ObjectType>")
        XML_Body_STR.Append("<str_CONFIG_ObjectName>" & InObj.str_CONFIG_ObjectName & "</str_CONFIG_ObjectName>")
        XML_Body_STR.Append("<str_CONFIG_ObjectAddress_Name>" & InObj.str_CONFIG_ObjectAddress_Name & "</str_CONFIG_ObjectAddress_Name>")
        XML_Body_STR.Append("<str_CONFIG_ObjectAddress_Broj>" & InObj.str_CONFIG_ObjectAddress_Broj & "</str_CONFIG_ObjectAddress_Broj>")
        XML_Body_STR.Append("<str_CONFIG_ObjectPlace_Name>" & InObj.str_CONFIG_ObjectPlace_Name & "</str_CONFIG_ObjectPlace_Name>")
        XML_Body_STR.Append("<str_CONFIG_ObjectPlace_PostanskiBroj>" & InObj.str_CONFIG_ObjectPlace_PostanskiBroj & "</str_CONFIG_ObjectPlace_PostanskiBroj>")

        XML_Body_STR.Append("<str_CONFIG_CompanyName>" & InObj.str_CONFIG_CompanyName & "</str_CONFIG_CompanyName>")
        XML_Body_STR.Append("<str_CONFIG_CompanyAddress_Name>" & InObj.str_CONFIG_CompanyAddress_Name & "</str_CONFIG_CompanyAddress_Name>")
        XML_Body_STR.Append("<str_CONFIG_CompanyAddress_Broj>" & InObj.str_CONFIG_CompanyAddress_Broj & "</str_CONFIG_CompanyAddress_Broj>")
        XML_Body_STR.Append("<str_CONFIG_CompanyPlace_PostanskiBroj>" & InObj.str_CONFIG_CompanyPlace_PostanskiBroj & "</str_CONFIG_CompanyPlace_PostanskiBroj>")
        XML_Body_STR.Append("<str_CONFIG_CompanyPlace_Name>" & InObj.str_CONFIG_CompanyPlace_Name & "</str_CONFIG_CompanyPlace_Name>")

        XML_Body_STR.Append("<str_CONFIG_CompanyDirector>" & InObj.str_CONFIG_CompanyDirector & "</str_CONFIG_CompanyDirector>")
        XML_Body_STR.Append("<str_CONFIG_CompanyOIB>" & InObj.str_CONFIG_CompanyOIB & "</str_CONFIG_CompanyOIB>")
        XML_Body_STR.Append("<str_CONFIG_CompanyIBAN>" & InObj.str_CONFIG_CompanyIBAN & "</str_CONFIG_CompanyIBAN>")

        XML_Body_STR.Append("<str_CONFIG_CompanyTel>" & InObj.str_CONFIG_CompanyTel & "</str_CONFIG_CompanyTel>")
        XML_Body_STR.Append("<str_CONFIG_CompanyFax>" & InObj.str_CONFIG_CompanyFax & "</str_CONFIG_CompanyFax>")

        XML_Body_STR.Append("<str_CONFIG_Kontakt_Name>" & InObj.str_CONFIG_Kontakt_Name & "</str_CONFIG_Kontakt_Name>")
        XML_Body_STR.Append("<str_CONFIG_Kontakt_Mob>" & InObj.str_CONFIG_Kontakt_Mob & "</str_CONFIG_Kontakt_Mob>")
        XML_Body_STR.Append("<str_CONFIG_Kontakt_Email>" & InObj.str_CONFIG_Kontakt_Email & "</str_CONFIG_Kontakt_Email>")

        XML_Body_STR.Append("<str_CONFIG_Napomena>" & InObj.str_CONFIG_Napomena & "</str_CONFIG_Napomena>")

        ' Closing tags mirror the opening order: the object, then the operation, Body and
        ' Envelope.
        XML_Body_STR.Append("</in_LICENCA_Obj>")
        'Kraj tezinske funkcije
        XML_Body_STR.Append("</" & v_master_WEB_SERVICE_FUNCTION_Get_Licence & ">")
        XML_Body_STR.Append("</soap:Body>")
        XML_Body_STR.Append("</soap:Envelope>")

        Dim XMLDoc As New XmlDocument

        ' The formatter runs over the whole envelope, not just the values. The fixed markup
        ' contains none of the replaced characters, so only inserted values change.
        Dim tempX As String = mod_master_TEXT_FORMAT_FOR_WEB_SERVICE(XML_Body_STR.ToString())

        ' If the formatter fails, it returns an empty string and LoadXml throws. On this path that
        ' exception reaches the caller of mod_master_Get_Server_Response_LICENCA.
        XMLDoc.LoadXml(tempX)

        Return XMLDoc

    End Function

    ''' <summary>
    ''' Same envelope layout as the licence request, for the ping operation. After the local
    ''' snapshot come two nested blocks, v_master_Current_Obj and v_master_New_Obj, with identical
    ''' child elements. Neither block includes the version text or the client ping time. Any
    ''' exception thrown here is caught by mod_master_Get_Server_Response_MASTER and becomes its
    ''' v_Add_Error.
    ''' </summary>
    Public Function mod_master_Get_XML_Master_PING(ByVal InObj As cls_master_PING) As XmlDocument

        Dim XML_Body_STR As New StringBuilder("")

        XML_Body_STR.Append("<?xml version=""1.0"" encoding=""utf-8""?>")
        XML_Body_STR.Append("<soap:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">")
        XML_Body_STR.Append("<soap:Body>")
        XML_Body_STR.Append("<" & v_master_WEB_SERVICE_FUNCTION_Insert_Ping & " xmlns=""" & v_master_WEB_SERVICE_Namespace & """>")
        'Tezinska funkcija
        XML_Body_STR.Append("<in_PING_Obj>")

        XML_Body_STR.Append("<v_ID>" & InObj.v_ID & "</v_ID>")
        XML_Body_STR.Append("<v_distributer_ID>" & InObj.v_distributer_ID & "</v_distributer_ID>")

        XML_Body_STR.Append("<v_licence_ID>" & InObj.v_licence_ID & "</v_licence_ID>")
        ' The ping time is stamped with Now at serialization, not with InObj.v_vrijeme_ping.
        XML_Body_STR.Append("<v_vrijeme_ping>" & Now.ToUniversalTime.ToString("s") & "</v_vrijeme_ping>")

        XML_Body_STR.Append("<v_lic_source>" & InObj.v_lic_source & "</v_lic_source>")
        XML_Body_STR.Append("<v_lic_vrijeme_registracije>" & InObj.v_lic_vrijeme_registracije.ToUniversalTime.ToString("s") & "</v_lic_vrijeme_registracije>")
        XML_Body_STR.Append("<v_lic_hardware_ID>" & InObj.v_lic_hardware_ID & "</v_lic_hardware_ID>")
        XML_Body_STR.Append("<v_lic_activation_code>" & InObj.v_lic_activation_code & "</v_lic_activation_code>")
        XML_Body_STR.Append("<v_lic_type_Enum>" & InObj.v_lic_type_Enum & "</v_lic_type_Enum>")
        XML_Body_STR.Append("<v_lic_type_text>" & InObj.v_lic_type_text & "</v_lic_type_text>")
        XML_Body_STR.Append("<v_lic_vrijeme_pocetak>" & InObj.v_lic_vrijeme_pocetak.ToUniversalTime.ToString("s") & "</v_lic_vrijeme_pocetak>")
        XML_Body_STR.Append("<v_lic_vrijeme_kraj>" & InObj.v_lic_vrijeme_kraj.ToUniversalTime.ToString("s") & "</v_lic_vrijeme_kraj>")
        XML_Body_STR.Append("<v_lic_demo>" & mod_fiskalizacija_WebService_Get_String_FROM_BOOLEAN(InObj.v_lic_demo) & "</v_lic_demo>")

        XML_Body_STR.Append("<v_prog_user_type_int>" & InObj.v_prog_user_type_int & "</v_prog_user_type_int>")
        XML_Body_STR.Append("<v_prog_user_type_text>" & InObj.v_prog_user_type_text & "</v_prog_user_type_text>")
        XML_Body_STR.Append("<v_prog_type_Enum>" & InObj.v_prog_type_Enum & "</v_prog_type_Enum>")
        XML_Body_STR.Append("<v_prog_type_Text>" & InObj.v_prog_type_Text & "</v_prog_type_Text>")
        XML_Body_STR.Append("<v_prog_name>" & InObj.v_prog_name & "</v_prog_name>")
        XML_Body_STR.Append("<v_prog_status>" & InObj.v_prog_status & "</v_prog_status>")
        XML_Body_STR.Append("<v_prog_verzija>" & InObj.v_prog_verzija & "</v_prog_verzija>")
        XML_Body_STR.Append("<v_prog_include>" & InObj.v_prog_include & "</v_prog_include>")

        XML_Body_STR.Append("<v_objekt_tip>" & InObj.v_objekt_tip & "</v_objekt_tip>")
        XML_Body_STR.Append("<v_objekt_naziv>" & InObj.v_objekt_naziv & "</v_objekt_naziv>")
        XML_Body_STR.Append("<v_objekt_adresa_name>" & InObj.v_objekt_adresa_name & "</v_objekt_adresa_name>")
        XML_Body_STR.Append("<v_objekt_adresa_broj>" & InObj.v_objekt_adresa_broj & "</v_objekt_adresa_broj>")
        XML_Body_STR.Append("<v_objekt_mjesto_name>" & InObj.v_objekt_mjesto_name & "</v_objekt_mjesto_name>")
        XML_Body_STR.Append("<v_objekt_mjesto_postanski_broj>" & InObj.v_objekt_mjesto_postanski_broj & "</v_objekt_mjesto_postanski_broj>")

        XML_Body_STR.Append("<v_tvrtka_naziv>" & InObj.v_tvrtka_naziv & "</v_tvrtka_naziv>")
        XML_Body_STR.Append("<v_tvrtka_adresa_name>" & InObj.v_tvrtka_adresa_name & "</v_tvrtka_adresa_name>")
        XML_Body_STR.Append("<v_tvrtka_adresa_broj>" & InObj.v_tvrtka_adresa_broj & "</v_tvrtka_adresa_broj>")
        XML_Body_STR.Append("<v_tvrtka_mjesto_name>" & InObj.v_tvrtka_mjesto_name & "</v_tvrtka_mjesto_name>")
        XML_Body_STR.Append("<v_tvrtka_mjesto_postanski_broj>" & InObj.v_tvrtka_mjesto_postanski_broj & "</v_tvrtka_mjesto_postanski_broj>")
        XML_Body_STR.Append("<v_tvrtka_vlasnik>" & InObj.v_tvrtka_vlasnik & "</v_tvrtka_vlasnik>")
        XML_Body_STR.Append("<v_tvrtka_oib>" & InObj.v_tvrtka_oib & "</v_tvrtka_oib>")
        XML_Body_STR.Append("<v_tvrtka_IBAN>" & InObj.v_tvrtka_IBAN & "</v_tvrtka_IBAN>")
        XML_Body_STR.Append("<v_tvrtka_tel>" & InObj.v_tvrtka_tel & "</v_tvrtka_tel>")
        XML_Body_STR.Append("<v_tvrtka_fax>" & InObj.v_tvrtka_fax & "</v_tvrtka_fax>")

        XML_Body_STR.Append("<v_fisk_posl_prostor>" & InObj.v_fisk_posl_prostor & "</v_fisk_posl_prostor>")
        XML_Body_STR.Append("<v_fisk_nap_uredaj>" & InObj.v_fisk_nap_uredaj & "</v_fisk_nap_uredaj>")
        XML_Body_STR.Append("<v_fisk_slijednost>" & InObj.v_fisk_slijednost & "</v_fisk_slijednost>")
        XML_Body_STR.Append("<v_fisk_pdv>" & InObj.v_fisk_pdv & "</v_fisk_pdv>")

        XML_Body_STR.Append("<v_master_Current_Obj>")
        ' The current block repeats what READ last merged into varConfig_MASTER, indexes first,
        ' then message text and dates in UTC.
        XML_Body_STR.Append("<v_Ping_ID>" & InObj.v_master_Current_Obj.v_Ping_ID & "</v_Ping_ID>")
        XML_Body_STR.Append("<v_master_Index_PING>" & InObj.v_master_Current_Obj.v_master_Index_PING & "</v_master_Index_PING>")
        XML_Body_STR.Append("<v_master_Index_HELENA>" & InObj.v_master_Current_Obj.v_master_Index_HELENA & "</v_master_Index_HELENA>")
        XML_Body_STR.Append("<v_master_Index_MESSAGE>" & InObj.v_master_Current_Obj.v_master_Index_MESSAGE & "</v_master_Index_MESSAGE>")
        XML_Body_STR.Append("<v_master_Index_UPDATE>" & InObj.v_master_Current_Obj.v_master_Index_UPDATE & "</v_master_Index_UPDATE>")
        XML_Body_STR.Append("<v_master_Index_DUGOVANJE>" & InObj.v_master_Current_Obj.v_master_Index_DUGOVANJE & "</v_master_Index_DUGOVANJE>")
        XML_Body_STR.Append("<v_master_Index_LICENCA>" & InObj.v_master_Current_Obj.v_master_Index_LICENCA & "</v_master_Index_LICENCA>")

        XML_Body_STR.Append("<v_master_Var_MESSAGE>" & InObj.v_master_Current_Obj.v_master_Var_MESSAGE & "</v_master_Var_MESSAGE>")
        XML_Body_STR.Append("<v_master_Var_DATE_UPDATE>" & InObj.v_master_Current_Obj.v_master_Var_DATE_UPDATE.ToUniversalTime().ToString("s") & "</v_master_Var_DATE_UPDATE>")
        XML_Body_STR.Append("<v_master_Var_DATE_LIC_START>" & InObj.v_master_Current_Obj.v_master_Var_DATE_LIC_START.ToUniversalTime().ToString("s") & "</v_master_Var_DATE_LIC_START>")
        XML_Body_STR.Append("<v_master_Var_DATE_LIC_END>" & InObj.v_master_Current_Obj.v_master_Var_DATE_LIC_END.ToUniversalTime().ToString("s") & "</v_master_Var_DATE_LIC_END>")


        XML_Body_STR.Append("<v_master_Var_DATE_DUGOVANJE_EXPIRE>" & InObj.v_master_Current_Obj.v_master_Var_DATE_DUGOVANJE_EXPIRE.ToUniversalTime().ToString("s") & "</v_master_Var_DATE_DUGOVANJE_EXPIRE>")


        XML_Body_STR.Append("</v_master_Current_Obj>")

        XML_Body_STR.Append("<v_master_New_Obj>")
        ' Same child elements and order as the current block, read from InObj.v_master_New_Obj.
        XML_Body_STR.Append("<v_Ping_ID>" & InObj.v_master_New_Obj.v_Ping_ID & "</v_Ping_ID>")
        XML_Body_STR.Append("<v_master_Index_PING>" & InObj.v_master_New_Obj.v_master_Index_PING & "</v_master_Index_PING>")
        XML_Body_STR.Append("<v_master_Index_HELENA>" & InObj.v_master_New_Obj.v_master_Index_HELENA & "</v_master_Index_HELENA>")
        XML_Body_STR.Append("<v_master_Index_MESSAGE>" & InObj.v_master_New_Obj.v_master_Index_MESSAGE & "</v_master_Index_MESSAGE>")
        XML_Body_STR.Append("<v_master_Index_UPDATE>" & InObj.v_master_New_Obj.v_master_Index_UPDATE & "</v_master_Index_UPDATE>")
        XML_Body_STR.Append("<v_master_Index_DUGOVANJE>" & InObj.v_master_New_Obj.v_master_Index_DUGOVANJE & "</v_master_Index_DUGOVANJE>")
        XML_Body_STR.Append("<v_master_Index_LICENCA>" & InObj.v_master_New_Obj.v_master_Index_LICENCA & "</v_master_Index_LICENCA>")

        XML_Body_STR.Append("<v_master_Var_MESSAGE>" & InObj.v_master_New_Obj.v_master_Var_MESSAGE & "</v_master_Var_MESSAGE>")
        XML_Body_STR.Append("<v_master_Var_DATE_UPDATE>" & InObj.v_master_New_Obj.v_master_Var_DATE_UPDATE.ToUniversalTime().ToString("s") & "</v_master_Var_DATE_UPDATE>")
        XML_Body_STR.Append("<v_master_Var_DATE_LIC_START>" & InObj.v_master_New_Obj.v_master_Var_DATE_LIC_START.ToUniversalTime().ToString("s") & "</v_master_Var_DATE_LIC_START>")
        XML_Body_STR.Append("<v_master_Var_DATE_LIC_END>" & InObj.v_master_New_Obj.v_master_Var_DATE_LIC_END.ToUniversalTime().ToString("s") & "</v_master_Var_DATE_LIC_END>")
        XML_Body_STR.Append("<v_master_Var_DATE_DUGOVANJE_EXPIRE>" & InObj.v_master_New_Obj.v_master_Var_DATE_DUGOVANJE_EXPIRE.ToUniversalTime().ToString("s") & "</v_master_Var_DATE_DUGOVANJE_EXPIRE>")

        XML_Body_STR.Append("</v_master_New_Obj>")

        XML_Body_STR.Append("</in_PING_Obj>")
        'Kraj tezinske funkcije
        XML_Body_STR.Append("</" & v_master_WEB_SERVICE_FUNCTION_Insert_Ping & ">")
        XML_Body_STR.Append("</soap:Body>")
        XML_Body_STR.Append("</soap:Envelope>")

        Dim XMLDoc As New XmlDocument

        ' If the formatter fails, the empty string makes LoadXml throw, and the ping caller
        ' records that as v_Add_Error.
        Dim tempX As String = mod_master_TEXT_FORMAT_FOR_WEB_SERVICE(XML_Body_STR.ToString())

        XMLDoc.LoadXml(tempX)

        Return XMLDoc

    End Function

    ''' <summary>
    ''' Replaces the ten letters š, đ, č, ć, ž and their capitals with fixed ASCII tokens, and the
    ''' ampersand with CHR_A, before the text is parsed as XML. For example, "Ž &amp; š" becomes
    ''' "CHR_Z CHR_A chrsm_s". The letters č and ć map to chrsm_wc and chrsm_c, so they stay
    ''' distinguishable. No inserted token contains a character replaced by another call, so the
    ''' order of the calls does not change the result.
    ''' </summary>
    Public Function mod_master_TEXT_FORMAT_FOR_WEB_SERVICE(ByVal inText As String) As String

        Dim rezult_text As String

        Try

            Dim temp_text As String = inText

            temp_text = temp_text.Replace("š", "chrsm_s")
            temp_text = temp_text.Replace("đ", "chrsm_d")
            temp_text = temp_text.Replace("č", "chrsm_wc")
            temp_text = temp_text.Replace("ć", "chrsm_c")
            temp_text = temp_text.Replace("ž", "chrsm_z")
            temp_text = temp_text.Replace("Š", "CHR_S")
            temp_text = temp_text.Replace("Đ", "CHR_D")
            temp_text = temp_text.Replace("Č", "CHR_WC")
            temp_text = temp_text.Replace("Ć", "CHR_C")
            temp_text = temp_text.Replace("Ž", "CHR_Z")
            temp_text = temp_text.Replace("&", "CHR_A")

            rezult_text = temp_text

        Catch ex As Exception
            ' Logs the full exception text and returns an empty string, which makes the LoadXml
            ' that follows in both builders throw.
            mod_log_ErrorFileWrite("23420011" & vbCrLf & ex.ToString)
            rezult_text = ""
        End Try

        Return rezult_text

    End Function

    ''' <summary>
    ''' Maps a licence type to display text: ne_definiran gives an empty string, each of the four
    ''' known types gives its string constant, and any other value gives str_Index_NEDEFINIRANO.
    ''' </summary>
    Function mod_master_Get_Description_By_Index_LICENCA_TYPE(ByVal InIndex As Enum_Lic_Type) As String

        Dim rezult As String = ""

        Select Case InIndex
            Case Enum_Lic_Type.ne_definiran
                rezult = ""
            Case Enum_Lic_Type.NEREGISTRIRANO
                rezult = str_NEREGISTRIRANO

            Case Enum_Lic_Type.TRAJNO
                rezult = str_TRAJNO

            Case Enum_Lic_Type.SEZONSKI
                rezult = str_SEZONSKI

            Case Enum_Lic_Type.NAJAM
                rezult = str_NAJAM

            Case Else
                rezult = str_Index_NEDEFINIRANO

        End Select

        Return rezult

    End Function

    ''' <summary>
    ''' PONISTI_AKCIJU_LICENCE yields an empty string, the same as ne_definiran, so the two cannot
    ''' be told apart by the returned text.
    ''' </summary>
    Function mod_master_Get_Description_By_Index_LICENCA_ACTION_TYPE(ByVal InIndex As Enum_MASTER_LICENCA_ACTION) As String

        Dim rezult As String = ""

        Select Case InIndex
            Case Enum_MASTER_LICENCA_ACTION.ne_definiran
                rezult = ""
            Case Enum_MASTER_LICENCA_ACTION.NEREGISTRIRANO
                rezult = str_NEREGISTRIRANO

            Case Enum_MASTER_LICENCA_ACTION.PONISTI_AKCIJU_LICENCE
                rezult = ""

            Case Enum_MASTER_LICENCA_ACTION.SEZONSKA_LICENCA
                rezult = str_SEZONSKI

            Case Enum_MASTER_LICENCA_ACTION.TRAJNA_LICENCA
                rezult = str_TRAJNO

            Case Enum_MASTER_LICENCA_ACTION.NAJAM_LICENCA
                rezult = str_NAJAM

            Case Else
                rezult = str_Index_NEDEFINIRANO

        End Select

        Return rezult

    End Function

    ''' <summary>
    ''' No return type is declared, so the function returns an Object holding a String. PC and TOUCH
    ''' get their names, and any other value gets an empty string rather than
    ''' str_Index_NEDEFINIRANO.
    ''' </summary>
    Function mod_master_Get_Description_By_Index_PROGRAM_TYPE(ByVal inEnum As Enum_PROGRAM_TYPE)

        Dim rezult As String = ""

        Select Case inEnum

            Case Enum_PROGRAM_TYPE.PC
                rezult = "PC"

            Case Enum_PROGRAM_TYPE.TOUCH
                rezult = "TOUCH"

        End Select

        Return rezult

    End Function

    ''' <summary>
    ''' Keys are the ping index values that APPLY_PING turns into intervals. -1 gives an empty
    ''' string, 0 the reset text, and unknown values str_Index_NEDEFINIRANO.
    ''' </summary>
    Public Function mod_master_Get_Description_By_Index_PING_TYPES(ByVal InIndex As Integer) As String

        Dim rezult As String = ""

        Select Case InIndex
            Case -1
                rezult = ""
            Case 0
                rezult = str_Index_Ping_PONISTI_NA_DEFAULT
            Case 1
                rezult = str_Index_Ping_PING_SVAKIH_1_MIN
            Case 15
                rezult = str_Index_Ping_PING_SVAKIH_15_MIN
            Case 60
                rezult = str_Index_Ping_PING_SVAKIH_1_SAT
            Case 240
                rezult = str_Index_Ping_PING_SVAKIH_4_SATA
            Case Else
                rezult = str_Index_NEDEFINIRANO
        End Select

        Return rezult

    End Function

    ''' <summary>
    ''' 0 gives the reset text and 1 to 9 each give their own label. The restart code 10 is not
    ''' listed and yields str_Index_NEDEFINIRANO.
    ''' </summary>
    Function mod_master_Get_Description_By_Index_HELENA_TYPES(ByVal InIndex As Integer) As String

        Dim rezult As String = ""

        Select Case InIndex
            Case -1
                rezult = ""
            Case 0
                rezult = str_Index_Helena_PONISTI_HELENU
            Case 1
                rezult = str_Index_Helena_GRESKA_1
            Case 2
                rezult = str_Index_Helena_GRESKA_2
            Case 3
                rezult = str_Index_Helena_GRESKA_3
            Case 4
                rezult = str_Index_Helena_GRESKA_4
            Case 5
                rezult = str_Index_Helena_GRESKA_5
            Case 6
                rezult = str_Index_Helena_GRESKA_6
            Case 7
                rezult = str_Index_Helena_GRESKA_7
            Case 8
                rezult = str_Index_Helena_GRESKA_8
            Case 9
                rezult = str_Index_Helena_GRESKA_9
            Case Else
                rezult = str_Index_NEDEFINIRANO
        End Select

        Return rezult

    End Function

    ''' <summary>
    ''' Only the message index values 0 and 1 are known; 1 is the one APPLY_PING shows.
    ''' </summary>
    Function mod_master_Get_Description_By_Index_MESSAGE_TYPES(ByVal InIndex As Integer) As String

        Dim rezult As String = ""

        Select Case InIndex
            Case -1
                rezult = ""
            Case 0
                rezult = str_Index_Poruka_PONISTI_PORUKU
            Case 1
                rezult = str_Index_Poruka_PRIKAZ_PORUKE
            Case Else
                rezult = str_Index_NEDEFINIRANO
        End Select

        Return rezult

    End Function

    ''' <summary>
    ''' Keys match the debt levels APPLY_PING handles, 1 to 4, plus -1 and the reset value 0.
    ''' </summary>
    Function mod_master_Get_Description_By_Index_DUGOVANJE_TYPES(ByVal InIndex As Integer) As String

        Dim rezult As String = ""

        Select Case InIndex
            Case -1
                rezult = ""
            Case 0
                rezult = str_Index_Dugovanje_PONISTI_PORUKU_DUGOVANJA
            Case 1
                rezult = str_Index_Dugovanje_OSNOVNO
            Case 2
                rezult = str_Index_Dugovanje_PORUKA
            Case 3
                rezult = str_Index_Dugovanje_OGRANICENI_RAD
            Case 4
                rezult = str_Index_Dugovanje_OGRANICENO_VRIJEME
            Case Else
                rezult = str_Index_NEDEFINIRANO
        End Select

        Return rezult

    End Function

    ''' <summary>
    ''' The parameter is typed Enum_Lic_Type, so the update labels are selected by that enum's
    ''' members. The literal 4 is compared against the enum's underlying value to pick the automatic
    ''' update text.
    ''' </summary>
    Function mod_master_Get_Description_By_Index_UPDATE_TYPES(ByVal InIndex As Enum_Lic_Type) As String

        Dim rezult As String = ""

        Select Case InIndex
            Case Enum_Lic_Type.ne_definiran
                rezult = ""
            Case Enum_Lic_Type.NEREGISTRIRANO
                rezult = str_Index_Update_PONISTI_AKCIJU_UPDATE

            Case Enum_Lic_Type.TRAJNO
                rezult = str_Index_Update_UPDATE_MANUALNO

            Case Enum_Lic_Type.SEZONSKI
                rezult = str_Index_Update_UPDATE_PORUKA

            Case Enum_Lic_Type.NAJAM
                rezult = str_Index_Update_UPDATE_OBAVEZAN

            Case 4
                rezult = str_Index_Update_UPDATE_AUTOMATSKI

            Case Else
                rezult = str_Index_NEDEFINIRANO
        End Select

        Return rezult

    End Function

    ''' <summary>
    ''' Returns a fixed error text built from two to four concatenated pieces. Index 0 and every
    ''' value outside 1 to 9 share the same text. Only the Catch returns Nothing.
    ''' </summary>
    Public Function mod_master_Get_Description_By_Index_HELENA_ERROR_TEXT(ByVal ErrorIndex As Integer) As String

        Try

            Dim MyErrorText As String = ""

            Select Case ErrorIndex

                Case 0
                    MyErrorText &= "Faulting application BluePOS.exe, version 1.0.2208.39414, stamp 43ccf78e, faulting module "
                    MyErrorText &= "mscorwks.dll, version 2.0.50727.42, stamp 4333e7ec, debug, 0, fault address 0x000a163b."

                Case 1
                    MyErrorText &= "Error 2 Could not find file 'Microsoft.Windows.Common-Controls, Version=6.0.0.0, Culture=*, "
                    MyErrorText &= "PublicKeyToken=6595b64144ccf1df, ProcessorArchitecture=*, Type=win32'."

                Case 2
                    MyErrorText &= "A process serving application pool 'DefaultAppPool' terminated unexpectedly. The process id "
                    MyErrorText &= "was '6452'. The process exit code was '0xc0000005'."

                Case 3
                    MyErrorText &= "An error has occurred while establishing a connection to the server. When connecting to SQL "
                    MyErrorText &= "Server, this failure may be caused by the fact that under the default settings SQL Server "
                    MyErrorText &= "does not allow remote connections. (provider: Named Pipes Provider, error: 40 - Could not "
                    MyErrorText &= "open a connection to SQL Server.Net SqlClient Data Provider."

                Case 4
                    MyErrorText &= "Function ls is not allowed in the _MSG clause when the FROM clause contains a nested "
                    MyErrorText &= "INSERT, UPDATE, DELETE, or MERGE statement. This is because the function performs user or "
                    MyErrorText &= "system data access, or is assumed to perform this access. By default, a function is assumed "
                    MyErrorText &= "to perform data access if it is not schema-bound."

                Case 5
                    MyErrorText &= "The column that was returned from the nodes method cannot be converted to the data type "
                    MyErrorText &= "%ls. It can only be used with one of the four XML data type methods, exist(), nodes(), "
                    MyErrorText &= "query(), and value(), or in IS NULL and IS NOT NULL checks."

                Case 6
                    MyErrorText &= "Login to read-secondary failed due to long wait on HADR_DATABASE_WAIT_FOR_TRANSITION_TO_VERSIONING. "
                    MyErrorText &= "The replica is not available for login because row versions are missing for transactions that were in-flight when the replica was recycled."

                Case 7
                    MyErrorText &= "This Application failed to start because msvcr90.dll was Not found. "
                    MyErrorText &= "Reinstalling the application may fix this problem."

                Case 8
                    MyErrorText &= "Windows Launcher.exe – Application Error. "
                    MyErrorText &= "Blue POS failed to initialize properly (0xc000007b). Click OK to terminate."

                Case 9
                    MyErrorText &= "Connection failed: SQLState : 01000 SQL Server Error:67 [Microsoft]ODBC SQL Server Driver] "
                    MyErrorText &= "[DBNETLIB]ConnectionOpen (Connect()).Connection failed: SQLState : 08001. SQL Server Error:17."
                Case Else
                    MyErrorText &= "Faulting application BluePOS.exe, version 1.0.2208.39414, stamp 43ccf78e, faulting module "
                    MyErrorText &= "mscorwks.dll, version 2.0.50727.42, stamp 4333e7ec, debug, 0, fault address 0x000a163b."
            End Select

            Return MyErrorText

        Catch ex As Exception
            Return Nothing
        End Try

    End Function

End Module
