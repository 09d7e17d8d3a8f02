Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Ionic.Zip

Public Module mod_PUBLIC_FUNCTIONS

    ''' <summary>
    ''' The explicit values start at 1, so a variable of this enum left at its default 0 matches
    ''' none of the named actions.
    ''' </summary>
    Enum Enum_FormClosingAction
        DIALOG_RESULT_OK = 1
        DIALOG_RESULT_CANCEL = 2
        END_PROGRAM = 3
    End Enum

    ''' <summary>
    ''' AwayFromZero sends a midpoint away from zero, so 2.5 gives 3 and -2.5 gives -3, where
    ''' Math.Round's default midpoint rule would give 2 and -2.
    ''' </summary>
    Public Function mod_public_ROUND_DOUBLE(in_Value As Double, in_Decimal_Places As Integer) As Double
        Return Math.Round(in_Value, in_Decimal_Places, MidpointRounding.AwayFromZero)
    End Function
    ''' <summary>
    ''' The name is the database name, three underscores, then the time to the minute on a 24-hour
    ''' clock. Two calls in the same minute therefore give the same name. Any failure, such as a
    ''' settings object of Nothing, returns "".
    ''' </summary>
    Public Function mod_public_Get_BackupFileName(DBsettings As cls_settings_dbase, CurrentTime As DateTime) As String
        Try
            Dim s_Current_Time As String = CurrentTime.ToString("yyyyMMdd_HHmm")

            ' For a database named POS and a time of 14:05 the result ends in "POS___" followed by
            ' the eight date digits, "_1405".
            Dim backupFileName As String = DBsettings.DBase_DBASE_NAME & "___" & s_Current_Time
            Return backupFileName

        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Splits the difference into whole days, hours, minutes and seconds and rebuilds a TimeSpan
    ''' from them. Each finer unit is its total count less what the coarser units already cover. For
    ''' a gap of 1 day 3 h 20 min 5 s, the total hours are 27, less 24 leaves 3. The total minutes
    ''' are 1640, less 1440 and 180 leaves 20. The total seconds are 98405, less 86400, 10800 and
    ''' 1200 leaves 5.
    ''' </summary>
    Public Function mod_public_Get_TimeSpan(time_start As DateTime, time_end As DateTime) As TimeSpan
        Try
            Dim rval_DAY As Long = DateDiff(DateInterval.Day, time_start, time_end)
            Dim rval_HOUR As Long = DateDiff(DateInterval.Hour, time_start, time_end) - (rval_DAY * 24)
            Dim rval_MIN As Long = DateDiff(DateInterval.Minute, time_start, time_end) - (rval_DAY * 24 * 60) - (rval_HOUR * 60)
            Dim rval_SEC As Long = DateDiff(DateInterval.Second, time_start, time_end) - (rval_DAY * 24 * 60 * 60) - (rval_HOUR * 60 * 60) - (rval_MIN * 60)
            ' CInt throws when a count is beyond the Integer range, which is possible for the
            ' seconds of a very long gap; the catch then applies.
            Dim rval_TimeSpan As New TimeSpan(CInt(rval_DAY), CInt(rval_HOUR), CInt(rval_MIN), CInt(rval_SEC))
            Return rval_TimeSpan
        Catch ex As Exception
            ' Nothing for a TimeSpan structure is its default value, so a failure yields a zero
            ' span, not a null reference.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Uses the same day, hour, minute and second split as mod_public_Get_TimeSpan, then turns it
    ''' back into total seconds. A failure returns 0, which cannot be told apart from a zero-length
    ''' interval.
    ''' </summary>
    Public Function mod_public_Get_TimeSpan_In_Seconds(time_start As DateTime, time_end As DateTime) As Long
        Try
            Dim rval_DAY As Long = DateDiff(DateInterval.Day, time_start, time_end)
            Dim rval_HOUR As Long = DateDiff(DateInterval.Hour, time_start, time_end) - (rval_DAY * 24)
            Dim rval_MIN As Long = DateDiff(DateInterval.Minute, time_start, time_end) - (rval_DAY * 24 * 60) - (rval_HOUR * 60)
            Dim rval_SEC As Long = DateDiff(DateInterval.Second, time_start, time_end) - (rval_DAY * 24 * 60 * 60) - (rval_HOUR * 60 * 60) - (rval_MIN * 60)
            Return CLng(New TimeSpan(CInt(rval_DAY), CInt(rval_HOUR), CInt(rval_MIN), CInt(rval_SEC)).TotalSeconds)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Only days, hours and minutes are shown; seconds are dropped. For 1 day, 3 h and 20 min the
    ''' text is "1 &lt;day word&gt;, 3 &lt;hour word&gt; i 20 &lt;minute word&gt;", with the words
    ''' from mod_LANGUAGE.
    ''' </summary>
    Public Function mod_public_Get_TimeSpanString(in_val As TimeSpan) As String
        Try
            Dim rvalTimeSpan As String = ""
            Dim rvalDAY As Integer = in_val.Days
            Dim rvalHOUR As Integer = in_val.Hours
            Dim rvalMIN As Integer = in_val.Minutes

            ' Days are always written, even when zero, so a span of 45 minutes reads "0 <day>, 0
            ' <hour> i 45 <min>".
            rvalTimeSpan = rvalTimeSpan & CStr(rvalDAY) & " " & mod_LANGUAGE.str_frmStartup_TimeSpan_DAY & ", "
            rvalTimeSpan = rvalTimeSpan & CStr(rvalHOUR) & " " & mod_LANGUAGE.str_frmStartup_TimeSpan_SAT & " i "
            rvalTimeSpan = rvalTimeSpan & CStr(rvalMIN) & " " & mod_LANGUAGE.str_frmStartup_TimeSpan_MIN

            Return rvalTimeSpan
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' The value depends only on the current local date: year times month times day, plus 100. It
    ''' changes once per day and is the same on every machine on that day. The Integer product
    ''' cannot overflow for real calendar dates.
    ''' </summary>
    Public Function mod_public_Get_CalculatedCurrentAdminPassword() As String
        Try
            Dim s_CalculatedPassword As String
            Dim calculatedPassword As Integer = (DateAndTime.Now.Year * DateAndTime.Now.Month) * DateAndTime.Now.Day + 100
            s_CalculatedPassword = calculatedPassword.ToString()
            Return s_CalculatedPassword
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns one asterisk per character of the input, so only the length of the password shows.
    ''' Nothing gives "".
    ''' </summary>
    Public Function mod_public_Get_StarsPasswordString(inString As String) As String
        Try
            If inString Is Nothing Then Return ""
            Dim rString As String = ""
            For i As Integer = 0 To inString.Length - 1
                rString = rString & "*"
            Next
            Return rString
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Joins two tax-group names. If one of them is empty the other is returned alone; if both are
    ''' empty the result is "".
    ''' </summary>
    Public Function mod_public_Get_CombinedPorezName(in_PDVname As String, in_PNPname As String) As String
        Try
            Dim des_value As String = ""

            ' The VB "=" comparison of strings treats Nothing as equal to "", so a name of Nothing
            ' counts as empty here.
            If in_PDVname = "" And in_PNPname = "" Then
                des_value = ""
            ElseIf in_PDVname <> "" And in_PNPname = "" Then
                des_value = in_PDVname
            ElseIf in_PDVname = "" And in_PNPname <> "" Then
                des_value = in_PNPname
            Else
                ' Both names present: the localized joining text from mod_LANGUAGE goes between
                ' them, for example PDV name, joiner, PNP name.
                des_value = in_PDVname & mod_LANGUAGE.str_frmReportFin_Veznik & in_PNPname
            End If
            Return des_value
        Catch ex As Exception
            ' The numeric prefix tags this place in the error log; the log helper is called before
            ' the empty result is returned.
            mod_log_ErrorFileWrite("55019009" & vbNewLine & ex.ToString())
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Maps a moment to the working date it belongs to. The configured extra hours are subtracted
    ''' first, so with 6 extra hours a time of 02:00 falls on the previous calendar day and 07:00
    ''' keeps its own day. The time of day is then dropped.
    ''' </summary>
    Public Function mod_public_Get_NadnevakRada_From_DateTime(inDate As DateTime) As DateTime
        Dim newDateTime As DateTime
        ' On the first of January the shift is skipped, so a time early on that day keeps that
        ' date instead of moving into the previous year.
        If inDate.Month = 1 And inDate.Day = 1 Then
            newDateTime = inDate
        Else
            newDateTime = inDate.AddHours(varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_DODATNI_SATI_NADNEVKA * -1)
        End If
        ' Rebuilding from year, month and day gives midnight with no time part, so results compare
        ' equal for any two times on the same working date.
        Dim newDateOnly As New DateTime(newDateTime.Year, newDateTime.Month, newDateTime.Day)
        Return newDateOnly
    End Function

    ''' <summary>
    ''' Lists the files with the configured image extension in the background-image folder under the
    ''' application directory, picks one row at random and loads that file through
    ''' mod_public_Get_Image_From_file.
    ''' </summary>
    Public Function mod_public_Get_Random_Login_BackImage() As Image
        Try
            Dim dt_images As DataTable = mod_FILESYSTEM.modFile_GetFilesFromDirectory(mod_STARTUP.app_directory & "\" & str_CONFIG_FILE_NAME_BackImages, var_Config_LoginImage_EXT)
            ' An empty folder returns Nothing before the random draw, which would otherwise have
            ' no valid index to pick from.
            If dt_images.Rows.Count = 0 Then Return Nothing

            Dim ds_RowCount As Integer = dt_images.Rows.Count
            ' The row count is the upper limit passed to the random draw, so the picked row index
            ' stays within the table.
            Dim ds_randomIndex As Integer = RandomClass.Next(0, ds_RowCount)
            Dim path As String = mod_convert_data_DB_To_APP_Get_TEXT(dt_images.Rows(ds_randomIndex).Item("FileFullPath"))
            Dim rImage As Image = mod_public_Get_Image_From_file(path)

            Return rImage
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Turns the raw text of a database exception into a localized user message. Each branch looks
    ''' for a connection phrase or a constraint name by a case-sensitive substring search, and the
    ''' first branch that matches wins. Text that matches nothing is returned unchanged. There is no
    ''' Try block, so an input of Nothing throws to the caller.
    ''' </summary>
    Public Function mod_public_Get_DBase_ErrorMessage(sInputErr As String) As String

        ' Network failures are recognised by the words "transport" or "establishing a connection"
        ' in the message, before any constraint name is looked at.
        If sInputErr.IndexOf("transport") > -1 Or _
            sInputErr.IndexOf("establishing a connection") > -1 Then
            Return mod_LANGUAGE.DBaseError_N_O___C_O_N_N_E_C_T_I_O_N

        ElseIf sInputErr.IndexOf("UQ_ARTIKLI_ar_naziv") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_ARTIKLI_NameExits

        ElseIf sInputErr.IndexOf("UQ_ARTIKLI_ar_sifra") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_ARTIKLI_SifraExits

        ElseIf sInputErr.IndexOf("UQ_DOBAVLJACI_do_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_DOBAVLJACI_NameExits

        ElseIf sInputErr.IndexOf("UQ_GRUPE_ARTIKALA_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_GRUPE_ARTIKALA_NameExits

        ElseIf sInputErr.IndexOf("UQ_GRUPE_PDV_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_GRUPE_PDV_NameExits

        ElseIf sInputErr.IndexOf("UQ_GRUPE_PNP_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_GRUPE_PNP_NameExits

        ElseIf sInputErr.IndexOf("UQ_GRUPE_SIROVINA_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_GRUPE_SIROVINA_NameExits

        ElseIf sInputErr.IndexOf("UQ_KONOBARI_kn_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_KONOBARI_NameExits

        ElseIf sInputErr.IndexOf("UQ_KONOBARI_kn_sifra") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_KONOBARI_SifraExits

        ElseIf sInputErr.IndexOf("UQ_KONOBARI_kn_oznaka") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_KONOBARI_OznakaExits

        ElseIf sInputErr.IndexOf("UQ_MJESTA_IZDAVANJA_oznaka") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_MJESTA_IZDAVANJA_NameExits

        ElseIf sInputErr.IndexOf("UQ_MJESTA_OTPREME_oznaka") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_MJESTA_OTPREME_NameExits

        ElseIf sInputErr.IndexOf("UQ_NACINI_PLACANJA_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_NACINI_PLACANJA_NameExits

        ElseIf sInputErr.IndexOf("UQ_NARUCITELJI_na_ime") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_NARUCITELJI_NameExits

        ElseIf sInputErr.IndexOf("UQ_SIROVINE_si_ime") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_SIROVINE_NameExits

        ElseIf sInputErr.IndexOf("UQ_SIROVINE_si_sifra") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_SIROVINE_SifraExits

        ElseIf sInputErr.IndexOf("UQ_STOLOVI_st_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_STOLOVI_NameExits

        ElseIf sInputErr.IndexOf("UQ_TVRTKE_tv_ime") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_TVRTKE_NameExits

        ElseIf sInputErr.IndexOf("UQ_USERS_us_password") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Servis_UpdatePasswordAlreadyExists

        ElseIf sInputErr.IndexOf("UQ_KASE_ks_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Servis_UpdateKasaAlreadyExists

        ElseIf sInputErr.IndexOf("UQ_GRUPE_TOUCH_SCREEN_gt_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_TouchScreenGrupaExists

        ElseIf sInputErr.IndexOf("UQ_TERASE_ts_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_TeraseExists

        ElseIf sInputErr.IndexOf("UQ_NARUDZBE_NAPOMENE_nr_napomena") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_NapomenaExists

        ElseIf sInputErr.IndexOf("UQ_NARUDZBE_SLIJEDOVI_ns_naziv_long") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_SlijedNameExists

        ElseIf sInputErr.IndexOf("UQ_NARUDZBE_SLIJEDOVI_ns_naziv_short") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_Osnovno_SlijedOznakaExists

        ElseIf sInputErr.IndexOf("FK_W_KS_STAVKE_W_KONOBAR_STOL") > -1 Then
            Return mod_LANGUAGE.DBaseError_Kon_ExitRacun_Error_NotExists

        ElseIf sInputErr.IndexOf("UQ_SYS_ADMINISTRATOR_adm_name") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_DuplicateName

        ElseIf sInputErr.IndexOf("UQ_SYS_ADMINISTRATOR_adm_password") > -1 Then
            Return mod_LANGUAGE.DBaseError_Admin_DuplicatePassword

        ElseIf sInputErr.IndexOf("FK_INVENTURA_STAVKE_SIROVINE") > -1 Then
            Return mod_LANGUAGE_NEW.DBaseError_Admin_DeleteSirovina_Inventura_FK

            'External Sirovine
        ElseIf sInputErr.IndexOf("UQ_SIROVINE_EXTERANAL_sxt_barcode_ean") > -1 Then
            Return mod_LANGUAGE_NEW.DBaseError_External_Sirovine_Duplicated_BarCode_EAN

        ElseIf sInputErr.IndexOf("UQ_SIROVINE_EXTERANAL_sxt_sifra") > -1 Then
            Return mod_LANGUAGE_NEW.DBaseError_External_Sirovine_Duplicated_Sifra

        ElseIf sInputErr.IndexOf("REFERENCE constraint") > -1 Then
            Return mod_LANGUAGE.DBaseError_R_E_F_E_R_E_N_C_E___C_O_N_S_T_R_A_I_N_T

        Else
            ' Unrecognised errors pass through as the original database text rather than being
            ' hidden.
            Return sInputErr
        End If

    End Function
    ''' <summary>
    ''' Only the first character is upper-cased; the rest keeps its case, so "aBC" becomes "ABC" and
    ''' "abc" becomes "Abc". Nothing and "" come back unchanged.
    ''' </summary>
    Public Function mod_public_Get_String_UppercaseFirstLetter(val As String) As String
        Try
            ' Check for empty string.
            If String.IsNullOrEmpty(val) Then
                Return val
            End If
            ' Uppercase the first char.
            Dim charArray() As Char = val.ToCharArray()
            charArray(0) = Char.ToUpper(charArray(0))
            Return New String(charArray)
        Catch ex As Exception
            Return val
        End Try
    End Function
    ''' <summary>
    ''' Gives every word a capital first letter and lower-case after that. Nothing makes ToLower
    ''' throw, and the catch returns the input, Nothing.
    ''' </summary>
    Public Function mod_public_Get_String_Uppercase_EveryWord(val As String) As String
        Try
            ' Lower-casing first is needed because TextInfo.ToTitleCase leaves words that are
            ' entirely upper-case as they are. "JOHN SMITH" therefore becomes "John Smith" and not
            ' unchanged. The current culture decides the casing rules.
            Return Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(val.ToLower)
        Catch ex As Exception
            Return val
        End Try
    End Function

    ''' <summary>
    ''' Returns the localized type name; any enum value other than the two handled returns "".
    ''' </summary>
    Public Function mod_public_Get_External_Sirovina_TYPE_NAME_By_ID(in_Enum As Enum_EXTERNAL_SIROVINA_TYPE) As String
        Dim rStr As String = ""

        Select Case in_Enum
            Case Enum_EXTERNAL_SIROVINA_TYPE.SIROVINA
                rStr = mod_LANGUAGE_NEW.str_ExtSir_Type_SIROVINA

            Case Enum_EXTERNAL_SIROVINA_TYPE.TROSAK
                rStr = mod_LANGUAGE_NEW.str_ExtSir_Type_TROSAK

        End Select
        Return rStr
    End Function
    ''' <summary>
    ''' Same mapping as the type-name function above, but it returns the "linked" status wording for
    ''' each type; other values give "".
    ''' </summary>
    Public Function mod_public_Get_External_Sirovina_STATUS_POVEZANO_NAME_By_ID(in_Enum As Enum_EXTERNAL_SIROVINA_TYPE) As String
        Dim rStr As String = ""

        Select Case in_Enum
            Case Enum_EXTERNAL_SIROVINA_TYPE.SIROVINA
                rStr = mod_LANGUAGE_NEW.str_POVEZANO_SIROVINA

            Case Enum_EXTERNAL_SIROVINA_TYPE.TROSAK
                rStr = mod_LANGUAGE_NEW.str_POVEZANO_TROSAK

        End Select
        Return rStr
    End Function
    ''' <summary>
    ''' Returns the text before the first '#'. "123#45" gives "123", and text without '#' comes back
    ''' whole. An input of Nothing fails in Split, and the catch returns it unchanged.
    ''' </summary>
    Public Function mod_public_Get_External_PRIMKA_BROJ_From_LANRERA_BROJ(in_broj As String) As String
        Try
            Dim tmpArr As String() = in_broj.Split("#"c)
            Return tmpArr(0)
        Catch ex As Exception
            Return in_broj
        End Try
    End Function
    ''' <summary>
    ''' Builds a short summary of four licence flags in a fixed order: tables, orders, stock and
    ''' Android server, each marked DA or NE. Tables and stock on with the others off gives "St:DA,
    ''' Nar:NE, Skl:DA, And:NE". The last entry has no trailing comma.
    ''' </summary>
    Public Function mod_public_Get_Licenca_Program_Include_Text(LicencaObj As cls_settings_licence) As String
        Dim retVal As String = ""

        If LicencaObj.var_PROGRAM_USE_TABLES = True Then
            retVal = retVal & "St:DA, "
        Else
            retVal = retVal & "St:NE, "
        End If

        If LicencaObj.var_PROGRAM_USE_NARUDZBA = True Then
            retVal = retVal & "Nar:DA, "
        Else
            retVal = retVal & "Nar:NE, "
        End If

        If LicencaObj.var_PROGRAM_USE_SKLADISTE = True Then
            retVal = retVal & "Skl:DA, "
        Else
            retVal = retVal & "Skl:NE, "
        End If

        If LicencaObj.var_PROGRAM_USE_ANDROID_SERVER = True Then
            retVal = retVal & "And:DA"
        Else
            retVal = retVal & "And:NE"
        End If

        Return retVal
    End Function
    ''' <summary>
    ''' Index 0 gives the raw-material text and 1 the expense text; any other index gives "".
    ''' </summary>
    Public Function mod_public_Get_SIROVINA_TYPE_NAME_By_Index(in_index As Integer) As String
        Select Case in_index
            Case 0
                Return mod_LANGUAGE_NEW.str_SIROVINA
            Case 1
                Return mod_LANGUAGE_NEW.str_TROSAK
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' Any failure to read or decode the file, including a missing path, returns Nothing instead of
    ''' throwing.
    ''' </summary>
    Public Function mod_public_Get_Image_From_file(path As String) As Image
        Try
            ' The file is read at once and closed; the stream of its bytes is not disposed, because
            ' Image.FromStream needs its stream kept open for as long as the image is used.
            Dim fs As New MemoryStream(File.ReadAllBytes(path))
            Dim myobj As Object = Image.FromStream(fs)
            Return CType(myobj, Image)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Redraws the image into a new Bitmap of the same size and writes that bitmap in the requested
    ''' format. FileMode.Create replaces any existing file at the path. There is no Try block, so
    ''' I/O and encoder errors reach the caller.
    ''' </summary>
    Public Sub mod_public_Save_Image_To_file(in_Image As Image, in_path As String, in_Enum_ImageFormat As ImageFormat)
        Dim myImgFormat As ImageFormat = in_Enum_ImageFormat
        Dim myMemSize As New Size(in_Image.Width, in_Image.Height)
        Dim myMemBitmap As New Bitmap(in_Image, myMemSize)

        Using fs As New FileStream(in_path, FileMode.Create)
            myMemBitmap.Save(fs, myImgFormat)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the special-character test over twenty text fields of the licence in turn and returns
    ''' True at the first field that has one, False if none does. A field of Nothing makes IndexOf
    ''' throw, and nothing here catches it.
    ''' </summary>
    Public Function mod_public_Check_Licenca_Contains_Special_Characters(in_LicencaObj As cls_settings_licence) As Boolean
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_ObjectType) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_ObjectName) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_ObjectAddress_Name) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_ObjectAddress_Broj) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_ObjectPlace_Name) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_ObjectPlace_PostanskiBroj) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyName) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyAddress_Name) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyAddress_Broj) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyPlace_Name) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyPlace_PostanskiBroj) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyDirector) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyOIB) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyIBAN) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyTel) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_CompanyFax) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_Kontakt_Name) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_Kontakt_Mob) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_Kontakt_Email) = True Then
            Return True
        End If
        If mod_public_Check_Text_Contains_AndroidSpecialChars(in_LicencaObj.str_CONFIG_Napomena) = True Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns the Croatian message for the first required licence field that is empty, or "" when
    ''' all are filled, so "" means the licence may be used. Fields of Nothing compare equal to ""
    ''' and count as missing.
    ''' </summary>
    Public Function mod_public_Check_Licenca_Contains_All_Fields(in_LicencaObj As cls_settings_licence) As String
        If in_LicencaObj.var_LIC_TYPE_TEXT = "" Then Return "Akcija nije dozvoljena! Definirajte tip licence."
        If in_LicencaObj.var_PROGRAM_TYPE_TEXT = "" Then Return "Akcija nije dozvoljena! Definirajte inačicu programa."
        If in_LicencaObj.var_PROGRAM_KORISNIK_TYPE_TEXT = "" Then Return "Akcija nije dozvoljena! Definirajte korisnika programa."

        ' Object type and object name are required for every user type except KNJIGOVODSTVO, which
        ' is checked only for company and contact data.
        If Not in_LicencaObj.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
            If in_LicencaObj.str_CONFIG_ObjectType = "" Then Return "Akcija nije dozvoljena! Definirajte tip objekta."
            If in_LicencaObj.str_CONFIG_ObjectName = "" Then Return "Akcija nije dozvoljena! Definirajte naziv objekta."
        End If

        If in_LicencaObj.str_CONFIG_CompanyName = "" Then Return "Akcija nije dozvoljena! Definirajte naziv tvrtke."
        If in_LicencaObj.str_CONFIG_CompanyAddress_Name = "" Then Return "Akcija nije dozvoljena! Definirajte naziv adrese tvrtke."
        If in_LicencaObj.str_CONFIG_CompanyAddress_Broj = "" Then Return "Akcija nije dozvoljena! Definirajte broj adrese tvrtke."
        If in_LicencaObj.str_CONFIG_CompanyPlace_Name = "" Then Return "Akcija nije dozvoljena! Definirajte naziv mjesta tvrtke."
        If in_LicencaObj.str_CONFIG_CompanyPlace_PostanskiBroj = "" Then Return "Akcija nije dozvoljena! Definirajte poštanski broj mjesta tvrtke."
        If in_LicencaObj.str_CONFIG_Kontakt_Name = "" Then Return "Akcija nije dozvoljena! Definirajte naziv kontakt osobe."
        If in_LicencaObj.str_CONFIG_Kontakt_Mob = "" Then Return "Akcija nije dozvoljena! Definirajte broj mobitela kontakt osobe."
        If in_LicencaObj.str_CONFIG_Kontakt_Email = "" Then Return "Akcija nije dozvoljena! Definirajte email kontakt osobe."

        Return ""
    End Function
    ''' <summary>
    ''' Returns "" when the current hour lies in any configured working period, and the out-of-range
    ''' message otherwise. Each period includes its start hour and excludes its end hour, and a
    ''' start of -1 marks a period as unused. With periods 8–16 and 18–23, the hour 17 gives the
    ''' message and 20 gives "".
    ''' </summary>
    Public Function mod_public_Check_RadnoVrijeme_Errors() As String
        ' With working hours switched off in the settings the check always passes.
        If Not varConfig_RADNO_VRIJEME.Is_Used Then Return ""

        Dim c_curr_hour As Integer = Now.Hour
        Dim rStr As String = ""

        If Not varConfig_RADNO_VRIJEME.Period_1_Hours_START = -1 Then
            If c_curr_hour < varConfig_RADNO_VRIJEME.Period_1_Hours_START Or _
                c_curr_hour >= varConfig_RADNO_VRIJEME.Period_1_Hours_END Then
                rStr = mod_LANGUAGE_NEW.modPUB_CloseBill_ERR_RADNO_VRIJEME_OUT_OF_RANGE
            Else
                ' Being inside period 1 ends the check at once, so period 2 is only consulted when
                ' period 1 is unused or the hour lies outside it.
                Return ""
            End If
        End If

        ' Period 2 can clear an error set by period 1, because a match here returns "" no matter
        ' what rStr already holds.
        If Not varConfig_RADNO_VRIJEME.Period_2_Hours_START = -1 Then
            If c_curr_hour < varConfig_RADNO_VRIJEME.Period_2_Hours_START Or _
                c_curr_hour >= varConfig_RADNO_VRIJEME.Period_2_Hours_END Then
                rStr = mod_LANGUAGE_NEW.modPUB_CloseBill_ERR_RADNO_VRIJEME_OUT_OF_RANGE
            Else
                Return ""
            End If
        End If

        ' With both periods unused, rStr is still "" and the check passes.
        Return rStr
    End Function
    ''' <summary>
    ''' Checks an 11-digit OIB: the first ten digits feed a running remainder and the eleventh must
    ''' equal the control digit derived from it. Any exception, including an input of Nothing or a
    ''' non-digit character, returns False.
    ''' </summary>
    Public Function mod_public_Check_OIB_OK(inOIB As String) As Boolean
        Try
            ' When OIB checking is disabled in the settings, every input is accepted, even Nothing
            ' or text of the wrong length.
            If varConfig_PROVJERA_OIB = False Then
                Return True
            End If
            ' The length test comes before the loop, so the ten Substring calls and the one at
            ' index 10 always have characters to read.
            If inOIB.Length <> 11 Then Return False

            Dim iOIB As Long
            ' Long.TryParse rejects most non-numeric input early. Anything it lets through that is
            ' not a plain digit, such as a sign, fails in CInt and ends in the catch.
            If Not Long.TryParse(inOIB, iOIB) Then Return False

            ' Each step adds a digit, takes the result mod 10 (with 0 turned into 10), doubles it
            ' and takes it mod 11. For digits 1 and 2: 10+1=11 gives 1, doubled is 2; then 2+2=4,
            ' doubled is 8.
            Dim Control_ZBROJ As Integer = 10
            Dim Control_KONTROLNI As Integer
            For i As Int16 = 0 To 9
                Control_ZBROJ += CInt(inOIB.Substring(i, 1))
                Control_ZBROJ = Control_ZBROJ Mod 10
                If Control_ZBROJ = 0 Then Control_ZBROJ = 10
                Control_ZBROJ = Control_ZBROJ * 2
                Control_ZBROJ = Control_ZBROJ Mod 11
            Next

            ' After ten digits the running value is 1 to 10, so 11 minus it is 1 to 10. A result
            ' of 10 is written as control digit 0.
            Control_KONTROLNI = 11 - Control_ZBROJ
            If Control_KONTROLNI = 10 Then Control_KONTROLNI = 0

            If Control_KONTROLNI = CInt(inOIB.Substring(10, 1)) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Replaces the characters that Windows forbids in file names, plus '!'. Slashes become '-' and
    ''' the rest become '_'. "Račun 1/2: A?" becomes "Račun 1-2_ A_". A failure is logged and
    ''' returns "".
    ''' </summary>
    Public Function mod_public_Check_And_CorrectFileName(DefaultFileName As String) As String
        Try

            Dim correctedFileName As String = DefaultFileName
            correctedFileName = correctedFileName.Replace("/", "-")
            correctedFileName = correctedFileName.Replace("\", "-")
            correctedFileName = correctedFileName.Replace(":", "_")
            correctedFileName = correctedFileName.Replace("?", "_")
            correctedFileName = correctedFileName.Replace("!", "_")
            correctedFileName = correctedFileName.Replace("*", "_")
            correctedFileName = correctedFileName.Replace("<", "_")
            correctedFileName = correctedFileName.Replace(">", "_")
            correctedFileName = correctedFileName.Replace("|", "_")
            correctedFileName = correctedFileName.Replace("""", "_")

            Return correctedFileName
        Catch ex As Exception
            mod_log_ErrorFileWrite("540077789089" & vbNewLine & ex.ToString())
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Accepts a business-premises label only if it has none of the characters . , / \ space - _.
    ''' Anything else, including "", passes. An input of Nothing throws.
    ''' </summary>
    Public Function mod_public_Check_Poslovni_Prostor_OK(inPoslProstor As String) As Boolean
        If inPoslProstor.Contains(".") Then
            Return False
        ElseIf inPoslProstor.Contains(",") Then
            Return False
        ElseIf inPoslProstor.Contains("/") Then
            Return False
        ElseIf inPoslProstor.Contains("\") Then
            Return False
        ElseIf inPoslProstor.Contains(" ") Then
            Return False
        ElseIf inPoslProstor.Contains("-") Then
            Return False
        ElseIf inPoslProstor.Contains("_") Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns whether the address matches a fixed pattern. The pattern has no case-insensitive
    ''' flag, so only ASCII letters pass; letters such as č are rejected. Nothing makes Regex.Match
    ''' throw, and the catch returns False.
    ''' </summary>
    Public Function mod_public_Check_Email_Address(emailAddress As String) As Boolean
        Try
            Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
            Dim emailAddressMatch As Match = Regex.Match(emailAddress, pattern)
            If emailAddressMatch.Success Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Compares the database version with the program version part by part: the first part decides
    ''' unless equal, then the second, then the third. A program at x.y.5 with a database at x.y.4
    ''' gives DB_LOWER_THEN_PROGRAM.
    ''' </summary>
    Public Function mod_public_Check_DB_Program_Version_WORK(ProgramLIC As cls_ser_VERSION_Info, dbLIC As cls_ser_VERSION_Info) As Enum_DB_Program_Version_Result
        If dbLIC.version_number_1 < ProgramLIC.version_number_1 Then
            Return Enum_DB_Program_Version_Result.DB_LOWER_THEN_PROGRAM
        ElseIf dbLIC.version_number_1 > ProgramLIC.version_number_1 Then
            Return Enum_DB_Program_Version_Result.DB_BIGGER_THEN_PROGRAM
        ElseIf dbLIC.version_number_2 < ProgramLIC.version_number_2 Then
            Return Enum_DB_Program_Version_Result.DB_LOWER_THEN_PROGRAM
        ElseIf dbLIC.version_number_2 > ProgramLIC.version_number_2 Then
            Return Enum_DB_Program_Version_Result.DB_BIGGER_THEN_PROGRAM
        ElseIf dbLIC.version_number_3 < ProgramLIC.version_number_3 Then
            Return Enum_DB_Program_Version_Result.DB_LOWER_THEN_PROGRAM
        ElseIf dbLIC.version_number_3 > ProgramLIC.version_number_3 Then
            Return Enum_DB_Program_Version_Result.DB_BIGGER_THEN_PROGRAM
        Else
            Return Enum_DB_Program_Version_Result.DB_EQUAL_PROGRAM
        End If
    End Function
    ''' <summary>
    ''' Same ordering as mod_public_Check_DB_Program_Version_WORK but over the first two parts only.
    ''' With x.y.5 against x.y.4 this returns DB_EQUAL_PROGRAM where the WORK variant reports a
    ''' lower database.
    ''' </summary>
    Public Function mod_public_Check_DB_Program_Version_KNJIGOVODSTVO(ProgramLIC As cls_ser_VERSION_Info, dbLIC As cls_ser_VERSION_Info) As Enum_DB_Program_Version_Result
        If dbLIC.version_number_1 < ProgramLIC.version_number_1 Then
            Return Enum_DB_Program_Version_Result.DB_LOWER_THEN_PROGRAM
        ElseIf dbLIC.version_number_1 > ProgramLIC.version_number_1 Then
            Return Enum_DB_Program_Version_Result.DB_BIGGER_THEN_PROGRAM
        ElseIf dbLIC.version_number_2 < ProgramLIC.version_number_2 Then
            Return Enum_DB_Program_Version_Result.DB_LOWER_THEN_PROGRAM
        ElseIf dbLIC.version_number_2 > ProgramLIC.version_number_2 Then
            Return Enum_DB_Program_Version_Result.DB_BIGGER_THEN_PROGRAM
        Else
            Return Enum_DB_Program_Version_Result.DB_EQUAL_PROGRAM
        End If
    End Function
    ''' <summary>
    ''' Orders the new version against the current one over all three parts, first part first. New
    ''' x.3.0 against current x.2.9 gives NEW_BIGGER_THEN_OLD, because the second part decides
    ''' before the third is read.
    ''' </summary>
    Public Function mod_public_Check_CURRENT_And_NEW_PROGRAM_VERSION(in_Lic_Current As cls_ser_VERSION_Info, in_Lic_New As cls_ser_VERSION_Info) As Enum_Program_Version_Compare
        If in_Lic_New.version_number_1 < in_Lic_Current.version_number_1 Then
            Return Enum_Program_Version_Compare.NEW_LOWER_THEN_OLD
        ElseIf in_Lic_New.version_number_1 > in_Lic_Current.version_number_1 Then
            Return Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD
        ElseIf in_Lic_New.version_number_2 < in_Lic_Current.version_number_2 Then
            Return Enum_Program_Version_Compare.NEW_LOWER_THEN_OLD
        ElseIf in_Lic_New.version_number_2 > in_Lic_Current.version_number_2 Then
            Return Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD
        ElseIf in_Lic_New.version_number_3 < in_Lic_Current.version_number_3 Then
            Return Enum_Program_Version_Compare.NEW_LOWER_THEN_OLD
        ElseIf in_Lic_New.version_number_3 > in_Lic_Current.version_number_3 Then
            Return Enum_Program_Version_Compare.NEW_BIGGER_THEN_OLD
        Else
            Return Enum_Program_Version_Compare.NEW_EQUAL_OLD
        End If
    End Function
    ''' <summary>
    ''' Counts running processes whose names pass the tests below and reports True only when the
    ''' count reaches two. A single match, which can be the running instance itself, therefore
    ''' counts as not already started.
    ''' </summary>
    Public Function mod_public_Check_ZalnoNor_Process_AlreadyStarted() As Boolean
        Try
            Dim processCount As Integer = 0

            ' A failure while listing processes is swallowed, and the count reached so far is used
            ' for the decision.
            Try
                For Each clsProcess As Process In Process.GetProcesses()
                    ' StartsWith here is case-sensitive, so a process named with other letter case
                    ' is not counted.
                    If clsProcess.ProcessName.StartsWith("ZalnoNor") Then
                        ' "ZalnoNor" is 7 characters, so this allows the bare name or one extra
                        ' character, except M.
                        If clsProcess.ProcessName.Length <= 8 Then
                            If Not clsProcess.ProcessName.StartsWith("ElveRen") Then
                                processCount = processCount + 1
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
                'ne radi nista, povratna vrj je 0 sto znaci da ne postoji process
            End Try

            If processCount < 2 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("621009008" & vbNewLine & ex.ToString)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Returns True if the text holds any of the characters #, ;, " or =. Text of Nothing makes
    ''' IndexOf throw and is not caught here.
    ''' </summary>
    Public Function mod_public_Check_Text_Contains_AndroidSpecialChars(inText As String) As Boolean
        If inText.IndexOf("#") > -1 Then
            Return True
        ElseIf inText.IndexOf(";") > -1 Then
            Return True
        ElseIf inText.IndexOf("""") > -1 Then
            Return True
        ElseIf inText.IndexOf("=") > -1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Both strings first go through mod_text_format_CORRECT_CROATIAN_LETTERS and are then compared
    ''' without regard to case, so the search matches however its letters were written.
    ''' </summary>
    Public Function mod_public_Check_MainString_Contain_SearchText(MainText As String, SearchText As String) As Boolean
        Dim mainStr As String = mod_text_format_CORRECT_CROATIAN_LETTERS(MainText)
        Dim search As String = mod_text_format_CORRECT_CROATIAN_LETTERS(SearchText)

        ' Contains("") is True, so an empty search text matches any main text.
        If mainStr.ToUpper().Contains(search.ToUpper()) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Trims, upper-cases and letter-normalizes both strings, then scales the similarity measure by
    ''' 100 into an Integer. Nothing for either string throws at Trim.
    ''' </summary>
    Public Function mod_public_Compare_Strings_by_Precent(str1 As String, str2 As String) As Integer
        Dim s1 As String = str1.Trim()
        Dim s2 As String = str2.Trim()

        s1 = s1.ToUpper()
        s2 = s2.ToUpper()

        s1 = mod_text_format_CORRECT_CROATIAN_LETTERS(s1)
        s2 = mod_text_format_CORRECT_CROATIAN_LETTERS(s2)

        Dim rval As Double = PubVar_F23_StringSimilarity_Obj.Similarity(s1, s2)
        ' CInt rounds half to even, so a similarity of 0.875 gives 88 and 0.625 gives 62.
        Dim r_Int As Integer = CInt(rval * 100)

        Return r_Int
    End Function

    ''' <summary>
    ''' Redraws the image into a new Bitmap, encodes it into a memory stream in the requested format
    ''' and reads all the bytes back. Nothing or any encoding failure returns Nothing.
    ''' </summary>
    Public Function mod_public_Convert_Image_To_ByteArray(in_Image As Image, in_ImageFormat As ImageFormat) As Byte()
        Try
            If in_Image Is Nothing Then Return Nothing
            Dim myMemBitmap As New Bitmap(in_Image)
            Dim array() As Byte = Nothing
            Dim ms As New MemoryStream
            myMemBitmap.Save(ms, in_ImageFormat)
            ' The stream position sits at the end after Save, so it is rewound to 0 or the reader
            ' would return no bytes.
            ms.Position = 0
            Dim streamLength As Long = ms.Length
            Dim br As BinaryReader = New BinaryReader(ms)
            array = br.ReadBytes(Convert.ToInt32(streamLength))
            streamLength = 0
            br.Close()
            Return array
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Wraps the bytes in a memory stream and decodes an image from it. Nothing gives Nothing, and
    ''' bytes that are not a valid image are caught and also give Nothing.
    ''' </summary>
    Public Function mod_public_Convert_ByteArray_To_Image(ByteArr As Byte()) As Image
        If ByteArr Is Nothing Then Return Nothing

        Try
            Dim ms As MemoryStream
            Dim img As Image
            ' GetUpperBound(0) > 0 needs at least two bytes, so an empty or one-byte array returns
            ' Nothing without decoding.
            If (ByteArr.GetUpperBound(0)) > 0 Then
                ' The stream is not disposed, since an image from Image.FromStream needs its
                ' stream for as long as the image is used.
                ms = New MemoryStream(ByteArr)
                img = Image.FromStream(ms)
            Else
                img = Nothing
            End If

            Return img
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Shows a save dialog for one extension and returns the chosen full path, or "" on cancel or
    ''' failure. For "pdf" the filter reads "pdf Files|*.pdf" and the default extension is ".pdf".
    ''' </summary>
    Public Function mod_public_Select_File(DefaultFileName As String, FileExtension As String) As String
        Try

            ' The suggested name is cleaned first, so characters such as ':' or '/' do not reach
            ' the dialog's FileName.
            Dim correctedFileName As String = mod_public_Check_And_CorrectFileName(DefaultFileName)
            Dim myDialog As New SaveFileDialog

            myDialog.DefaultExt = "." & FileExtension
            myDialog.Filter = FileExtension & " Files|*." & FileExtension
            myDialog.FileName = correctedFileName

            If myDialog.ShowDialog() = DialogResult.OK Then
                Return myDialog.FileName
            Else
                Return ""
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("540077766000" & vbNewLine & ex.ToString())
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Posts the XML of soapMessage to the host as UTF-8 text/xml with the given SOAPAction header,
    ''' and returns the parsed reply. When the server answers with an HTTP error that carries a
    ''' body, such as a SOAP fault, that body is parsed and returned like a normal reply. Only a
    ''' WebException without a response is rethrown, as a plain Exception carrying its status.
    ''' Exceptions other than WebException, such as an invalid host URI, reach the caller unchanged.
    ''' </summary>
    Public Function mod_public_Send_Soap_Message(ByVal soapMessage As XmlDocument, v_HOST As String, Optional SoapActionURL As String = "") As XmlDocument

        Dim r_xmlDoc As New XmlDocument

        Try
            Dim url As New Uri(v_HOST)
            ' Create web request for the given host
            Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)

            ' If the created request were Nothing, nothing is sent and the empty XmlDocument made
            ' above is returned.
            If request IsNot Nothing Then
                request.ContentType = "text/xml"
                request.Method = "POST"
                request.Headers.Add("SOAPAction", SoapActionURL)

                ' Get the UTF-8 bytes from the string
                Dim bytes() As Byte = Encoding.UTF8.GetBytes(soapMessage.InnerXml)

                ' Get the request stream and send XML to the server
                request.ProtocolVersion = HttpVersion.Version10
                ' ContentLength must be set before GetRequestStream is called, and it has to equal
                ' the UTF-8 byte count, not the character count, or non-ASCII text would be cut
                ' short.
                request.ContentLength = bytes.Length

                Dim stream As Stream = request.GetRequestStream()

                stream.Write(bytes, 0, bytes.Length)

                ' Get a response
                Dim response As WebResponse = request.GetResponse()

                If response IsNot Nothing Then
                    Dim httpResponse As Stream = response.GetResponseStream()
                    Dim encode As Encoding = Encoding.GetEncoding("utf-8")

                    Dim readStream As New StreamReader(httpResponse, encode)

                    Dim readString As String = readStream.ReadToEnd()

                    r_xmlDoc = New XmlDocument()
                    ' With XmlResolver set to Nothing, no external DTDs or entities named in the
                    ' reply are fetched while it is parsed.
                    r_xmlDoc.XmlResolver = Nothing

                    r_xmlDoc.LoadXml(readString)
                Else
                    Throw New Exception(frm_lic_msgbox_Error_ReceiveResponse)
                End If
            End If
        Catch webex As WebException
            ' An HTTP error status from the server surfaces as a WebException. Its response, when
            ' present, still holds the body the server sent.
            Dim response As WebResponse = webex.Response

            If response IsNot Nothing Then
                Using stream As Stream = response.GetResponseStream()

                    Dim errorReader As New StreamReader(stream)
                    Dim errorXmlDoc As New XmlDocument()
                    errorXmlDoc.XmlResolver = Nothing
                    errorXmlDoc.Load(errorReader)

                    r_xmlDoc = errorXmlDoc
                End Using
            Else
                ' Without any response, for example a DNS or connection failure, the WebException
                ' status and message are folded into a new exception for the caller.
                Throw New Exception(frm_lic_msgbox_Error_SOAP_Send & " - " & webex.Status & " - " & webex.Message)
            End If
        End Try

        Return r_xmlDoc
    End Function

    ''' <summary>
    ''' Extracts every entry of the zip file into the output folder with DotNetZip. The ZipFile is
    ''' disposed by the Using block whether or not extraction succeeds.
    ''' </summary>
    Public Sub mod_public_DotNetZIP_DECOMPRESS_ZIP_FILE(in_FileZipPath As String, in_OutputFolder As String)
        Using zip1 As ZipFile = ZipFile.Read(in_FileZipPath)
            zip1.ExtractAll(in_OutputFolder)
        End Using
    End Sub
    ''' <summary>
    ''' Adds the contents of the directory to a new DotNetZip archive and saves it to the output
    ''' path. No Try block is used, so errors reach the caller.
    ''' </summary>
    Public Sub mod_public_DotNetZIP_COMPRESS_DIRECTORY(in_DirectoryPath As String, in_OutputFilePath As String)
        Dim zip1 As New ZipFile
        zip1.AddDirectory(in_DirectoryPath)
        zip1.Save(in_OutputFilePath)
    End Sub

    ''' <summary>
    ''' Picks the largest font size from MaxFont down to 7 at which the label text fits the label's
    ''' display area, with 3 pixels of margin on each axis. If no size fits, or MaxFont is below 7,
    ''' size 7 is used. Only the bold flag of the current font is kept, so other styles such as
    ''' italic are dropped.
    ''' </summary>
    Public Sub mod_public_Update_LabelFont_ToFit(ByRef inLabel As Label, MaxFont As Integer)
        Try
            Dim tmpText As String = inLabel.Text
            If tmpText.Length > 0 Then
                Dim newFontSize As Integer = 7
                Dim lbl_width As Integer = inLabel.DisplayRectangle.Width - 3
                Dim lbl_height As Integer = inLabel.DisplayRectangle.Height - 3

                Dim lbl_graphics As Graphics = inLabel.CreateGraphics()

                Dim f_style As FontStyle
                If inLabel.Font.Bold Then
                    f_style = FontStyle.Bold
                Else
                    f_style = FontStyle.Regular
                End If

                Dim f As Font
                Dim string_size As SizeF
                Dim dot_size As SizeF

                ' Sizes are tried from the largest down and the loop stops at the first fit, so
                ' the result is the biggest size that fits.
                For i As Integer = MaxFont To 7 Step -1
                    f = New Font(inLabel.Font.FontFamily, i, f_style)

                    string_size = lbl_graphics.MeasureString(inLabel.Text, f)
                    dot_size = lbl_graphics.MeasureString("X", f)

                    ' Width must also leave room for one "X". With 197 px usable, a size measuring
                    ' 190 px of text plus 14 px for "X" is rejected; one measuring 170 plus 12 is
                    ' accepted.
                    If string_size.Height < lbl_height And string_size.Width < lbl_width - dot_size.Width Then
                        newFontSize = i
                        Exit For
                    End If
                Next i

                inLabel.Font = New Font(inLabel.Font.FontFamily, newFontSize, f_style)
            End If

            inLabel.Text = tmpText

        Catch ex As Exception
            mod_log_ErrorFileWrite("30054067300" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same largest-fitting-size search as the Label version, but for an Infragistics UltraLabel.
    ''' It measures against the control's full Width and Height less 3 and keeps the whole current
    ''' font style. The result is written to the label's Appearance font size rather than by
    ''' replacing its Font.
    ''' </summary>
    Public Sub mod_public_Update_LabelFont_ToFit(ByRef inLabel As Infragistics.Win.Misc.UltraLabel, MaxFont As Integer)
        Try
            If inLabel.Text.Length > 0 Then
                Dim newFontSize As Integer = 7
                Dim lbl_width As Integer = inLabel.Width - 3
                Dim lbl_height As Integer = inLabel.Height - 3

                Dim lbl_graphics As Graphics = inLabel.CreateGraphics()

                Dim f As Font
                Dim string_size As SizeF
                Dim dot_size As SizeF

                For i As Integer = MaxFont To 7 Step -1
                    f = New Font(inLabel.Font.FontFamily, i, inLabel.Font.Style)

                    string_size = lbl_graphics.MeasureString(inLabel.Text, f)
                    dot_size = lbl_graphics.MeasureString("X", f)

                    ' Here the width of "X" is added to the text width rather than taken from the
                    ' available width; the comparison is the same rule as in the Label version.
                    If string_size.Height < lbl_height And string_size.Width + dot_size.Width < lbl_width Then
                        newFontSize = i
                        Exit For
                    End If
                Next i

                inLabel.Appearance.FontData.SizeInPoints = newFontSize
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("30054067300" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the global placeholder images for an article's icon, picture and barcode from the
    ''' embedded resources. A failure is logged and leaves those globals as they were.
    ''' </summary>
    Public Sub mod_public_Load_AllImages_From_Resources()
        Try
            var_image_Artikal_IKONA_EMPTY = My.Resources.img_article_empty_48_x_48
            var_image_Artikal_SLIKA_EMPTY = My.Resources.img_article_empty_400_x_300
            var_image_Artikal_BARCODE_EMPTY = My.Resources.img_barcode_empty_170_x_46

        Catch ex As Exception
            mod_log_ErrorFileWrite("3233556504" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Module
