''' <summary>
''' Holds the file name of every settings group, one public variable per group, an Init_Config_
''' routine that loads it and an Init_Config_Default_ function that builds its defaults. After an
''' Init_Config_ routine that uses a default function ends normally, its variable is not Nothing.
''' </summary>
Public Module mod_CONFIGURATION
    Public str_CONFIG_SUPER_ADMIN_Password As String = "135792468" 'string koji omogućuje pristup određenim opcijama
    'ovdje se uvijek nalazi zadani naziv baze
    'ova opcija je potrebna zbog update postavki lokalnog SQL serverara, jer ćemo uvijek spajati na zadanu bazu
    Public str_CONFIG_DefaultDBaseName As String = "master"
    '------------------------------------------------------------------------------------------------------------------------------------------
    'dodano kasnije radi instaliranja nekih stvari prilikom kreiranja cjelokupnog backupa
    Public var_DatabaseObject As cls_db_DATABASE
    Public var_Config_EXE_STARTUP_PARAM As String = "BPOS_UGO_START_PARAM"

    'ovo je naziv subfoldera na lokalnom racunalu, na koji kopiramo backup
    Public var_Config_BACKUP_SUB_FOLDER As String = "BluePOS_Backup"

    Public Config_VrstaPlacanja_OSTALO As String = "OSTALO"
    Public var_Config_LoginImage_EXT As String = ".smx"

    '----------------------------nazivi datoteka------------------------------------
    Public str_CONFIG_FILE_NAME_DataBaseSettings As String = "db_init\bpos_db_settings.set"
    ''' <summary>
    ''' Each file entry in this list is a path relative to app_directory. The Init_Config_ routines
    ''' build the full path as app_directory &amp; "\" &amp; name, so an entry must not begin with a
    ''' backslash, and a folder part such as cnfg\ or lic\ has to exist under the program directory.
    ''' If an entry is renamed, the program reads a different file. Settings saved under the old
    ''' name are then no longer found, and that group falls back to its defaults on the next load.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Licence As String = "lic\BluePOS.lic"
    Public str_CONFIG_FILE_NAME_Time As String = "cnfg\time.bps"
    ''' <summary>
    ''' Holds a serialized DateTime, not a settings object. Get_Config_LAST_WARNING_TIME reads it
    ''' back through the same deserializer that the settings objects use.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Warning_Time As String = "cnfg\warning_offset.bps"
    ''' <summary>
    ''' Unlike the .bps entries, this file is plain text. Get_Config_DB_NAME_PREFIX reads its
    ''' contents as a string and uses them directly as the database name prefix.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_DBNAmePrefix As String = "db_init\DBNamePrefix.txt"
    ''' <summary>
    ''' Read by Init_Config_MASTER into varConfig_MASTER. Like the other .bps entries, it holds a
    ''' serialized object. If the file contains something that cannot be converted to
    ''' cls_settings_master, the previous value of the variable is kept.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Master As String = "cnfg\bpos_mast.bps"
    ''' <summary>
    ''' Loaded by Init_Config_SUPER_ADMIN into a cls_settings_sys_osnovno.
    ''' Init_Config_Default_SUPER_ADMIN sets the SupAdm_ switches of that class.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Super_Admin As String = "cnfg\sadmin.bps"
    ''' <summary>
    ''' Init_Config_MAIN loads this file into varConfig_RAD_OSNOVNO. The name it shares is with
    ''' Init_Config_Default_MAIN, not with the file. The four entries after it are loaded by the
    ''' Init_Config_PODESAVANJE_RADA_ routines of matching names.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Rad_Osnovno As String = "cnfg\bpos_pod_rada_osnovno.bps"
    Public str_CONFIG_FILE_NAME_Rad_Narudzbe As String = "cnfg\bpos_pod_rada_narudzbe.bps"
    Public str_CONFIG_FILE_NAME_Rad_Racuni As String = "cnfg\bpos_pod_rada_racuni.bps"
    Public str_CONFIG_FILE_NAME_Rad_Konzumacije As String = "cnfg\bpos_pod_rada_konzumacije.bps"
    Public str_CONFIG_FILE_NAME_Rad_Napojnice As String = "cnfg\bpos_pod_rada_napojnice.bps"
    ''' <summary>
    ''' Read by Init_Config_PODESAVANJE_RADA_TABLICA_RACUN into varConfig_TABLICA_RACUN.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_TablicaRacun As String = "cnfg\bposm_tablica_racun.bps"
    ''' <summary>
    ''' The waiter entry and the manager entry are two files that hold the same class,
    ''' cls_settings_konobar. A file copied from one name to the other still converts to that class
    ''' without error, so the load does not tell them apart.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_KonobarskiDio As String = "cnfg\bpos_kon.bps"
    Public str_CONFIG_FILE_NAME_VoditeljskiDio As String = "cnfg\bpos_vod.bps"
    ''' <summary>
    ''' Each of the four layout entries is read by the Init_Config_IZGLED_ routine with the same
    ''' suffix, into its own print-layout class with its own default builder.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_IzgledRacuna As String = "cnfg\bpos_rac.bps"
    Public str_CONFIG_FILE_NAME_IzgledNarudzbe As String = "cnfg\bpos_narudzba.bps"
    Public str_CONFIG_FILE_NAME_IzgledPonude As String = "cnfg\bpos_ponude.bps"
    Public str_CONFIG_FILE_NAME_IzgledKonzumacije As String = "cnfg\bpos_konzumacije.bps"
    ''' <summary>
    ''' Loaded by Init_Config_PRINT_OPTIONS into a cls_settings_print_izvjestaji. These options
    ''' describe report output, such as the print time, taxes and auto-print pauses, not the printer
    ''' hardware.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_PrintSettings As String = "cnfg\printopt.bps"
    ''' <summary>
    ''' The Android and main receipt printer files hold the same class,
    ''' cls_settings_printer_pos_racun, but they are loaded into separate variables. The A4 and
    ''' order printer files each hold a class of their own.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Printer_POS_Android As String = "cnfg\bpos_printer_pos_andr.bps"
    Public str_CONFIG_FILE_NAME_Printer_POS As String = "cnfg\bpos_printer_pos.bps"
    Public str_CONFIG_FILE_NAME_Printer_A4 As String = "cnfg\bpos_printer_a4.bps"
    Public str_CONFIG_FILE_NAME_Printer_Narudzbe As String = "cnfg\bpos_printer_narudzbe.bps"
    ''' <summary>
    ''' Loaded by Init_Config_KASA_INFO. The default object marks the register as unset with Kasa_ID
    ''' -1.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_KasaInfo As String = "cnfg\bpos_kinf.bps"
    Public str_CONFIG_FILE_NAME_Skin As String = "cnfg\bpos_skin.bps"
    ''' <summary>
    ''' Loaded by Init_Config_TABLE, whose name is singular, into varConfig_TABLES.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Tables As String = "cnfg\bpos_tbls.bps"
    Public str_CONFIG_FILE_NAME_barcode_scanner As String = "cnfg\bpos_barcode.bps"
    ''' <summary>
    ''' Loaded by Init_Config_VAGA into a cls_settings_vaga. If this entry is renamed, existing
    ''' scale settings are no longer read, and the defaults, with the scale switched off, take their
    ''' place.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_vaga As String = "cnfg\bposm_conf_vaga_new.bps"
    Public str_CONFIG_FILE_NAME_kartica_konobar As String = "cnfg\bpos_kartica_kon.bps"
    Public str_CONFIG_FILE_NAME_display_kupac As String = "cnfg\bpos_disp_kupac.bps"
    Public str_CONFIG_FILE_NAME_m2pay As String = "cnfg\bpos_m2pay_main.bps"
    ''' <summary>
    ''' The three server entries are loaded by Init_Config_BLUEPOS_SERVER,
    ''' Init_Config_BLUEPOS_SERVER_USERS and Init_Config_BLUEPOS_SERVER_SETTINGS. Each has its own
    ''' class and its own default builder.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_bluepos_server As String = "cnfg\bpos_server.bps"
    Public str_CONFIG_FILE_NAME_bluepos_server_users As String = "cnfg\bpos_server_user_list.bps"
    Public str_CONFIG_FILE_NAME_bluepos_server_Settings As String = "cnfg\bpos_server_settings.bps"
    ''' <summary>
    ''' The two image entries are not deserialized objects. Init_Config_PRINT_IMAGES checks that
    ''' each file exists and then reads it with modFile_GetImage, so these .bps files hold image
    ''' data.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_company_logo As String = "cnfg\bpos_complogo.bps"
    Public str_CONFIG_FILE_NAME_bill_logo As String = "cnfg\bpos_billimg.bps"
    Public str_CONFIG_FILE_NAME_Discount As String = "cnfg\bpos_discount.bps"
    Public str_CONFIG_FILE_NAME_Fiskalizacija As String = "cnfg\bpos_fiskal.bps"
    Public str_CONFIG_FILE_NAME_CertifikatSettings As String = "cnfg\bpos_certinf.bps"
    ''' <summary>
    ''' The signing certificate is opened with the password kept in the file named by
    ''' str_CONFIG_FILE_NAME_CertifikatSettings; see Init_Config_GetCertificate.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Certifikat As String = "cert\certifikat.pfx"
    ''' <summary>
    ''' These two backup settings files end in .pfx but are read by modFile_GetObject_Deserialized
    ''' like the .bps files, not as certificates.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_MDF_Backup As String = "cnfg\msfbckp.pfx"
    Public str_CONFIG_FILE_NAME_CSV_Backup As String = "cnfg\backup_csv.pfx"
    ''' <summary>
    ''' Loaded by Init_Config_LANGUAGE. When the file is absent, Language_Index 1 is used.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Language As String = "cnfg\bpos_lang.bps"
    ''' <summary>
    ''' Loaded by Init_Config_AUTOPOREZ. Its defaults set each of the five tax fields to -1.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_AutoPorez As String = "cnfg\bpos_autoporez.bps"
    ''' <summary>
    ''' The two article filter files hold different classes. The second one adds a payment id and
    ''' name to the same code range, and each file has its own Init_Config_ routine.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_ListaArtikalaFilter As String = "cnfg\bpos_atr_filter.bps"
    Public str_CONFIG_FILE_NAME_ListaArtikalaFilter_Placanje_Zakljucak As String = "cnfg\bpos_atr_filter_plac_zak.bps"
    ''' <summary>
    ''' The top list and the main touch group settings are separate files, loaded by
    ''' Init_Config_TOP_ARTIKLI_TOUCH_GROUP and Init_Config_TOUCH_GRUPE_ARTIKLI.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_TopArtikliTouchGroup As String = "cnfg\topart.bps"
    Public str_CONFIG_FILE_NAME_TouchGroupArtikliMain As String = "cnfg\touch_art.bps"
    ''' <summary>
    ''' The remote user list is plain XML read by Get_Config_REMOTE_USERS, not a deserialized object
    ''' like the .bps files.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_RemoteUsers As String = "rem_users\BPOS_RemoteUsers.xml"
    ''' <summary>
    ''' The price level descriptions and the price level settings are loaded by
    ''' Init_Config_NIVO_CIJENA_OPIS and Init_Config_NIVO_CIJENA_POSTAVKE, each with its own default
    ''' builder.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Nivo_Cijena_Opis As String = "cnfg\bpos_nivo_cijena_desc.bps"
    Public str_CONFIG_FILE_NAME_Nivo_Cijena_Postavke As String = "cnfg\bpos_nivo_cijena_postavke.bps"
    ''' <summary>
    ''' This entry and the tasks entry name folders, not files. The trailing backslash lets a file
    ''' name be appended directly.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_BackImages As String = "tmg\"
    ''' <summary>
    ''' This entry and the next four are loaded by Init_Config_CUSTOM_OPTIONS,
    ''' Init_Config_RADNO_VRIJEME, Init_Config_POVIJEST_AKTIVNOSTI,
    ''' Init_Config_NARUDZBA_PREDEFINIRANE_PORUKE and Init_Config_WORK_VARIABLES.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_CustomOptions As String = "cnfg\bpos_cust_options.bps"
    Public str_CONFIG_FILE_NAME_RadnoVrijeme As String = "cnfg\bpos_rad_vrij.bps"
    Public str_CONFIG_FILE_NAME_PovijestAktivnosti As String = "cnfg\bpos_povakt.bps"
    Public str_CONFIG_FILE_NAME_narudzba_predefinirane_poruke As String = "cnfg\bpos_nar_predef_poruke.bps"
    Public str_CONFIG_FILE_NAME_WorkVariables As String = "cnfg\bpos_work_var.bps"
    Public str_CONFIG_FILE_NAME_Tasks As String = "tasks\"
    ''' <summary>
    ''' These two are bare folder names, with no trailing backslash and no cnfg\ prefix, unlike the
    ''' file entries above. Joining them to a path needs a separator added in between.
    ''' </summary>
    Public str_CONFIG_GZIP_SubFolder As String = "BluePOS_GZIP"
    Public str_CONFIG_TEMP_SubFolder As String = "BluePOS_temp"

    '----------------------------nasljednici------------------------------------
    Public Function Get_Config_DB_NAME_PREFIX() As String
        ' Returns the database name prefix from DBNamePrefix.txt, or "BluePOS_" when the file is
        ' absent, unreadable or empty. The content is used as read with no trimming, so a line
        ' break at the end of the file becomes part of the prefix.
        Dim str_db_name As String = ""
        ' The Try covers both the existence check and the read. An exception from either one ends
        ' in the catch, which leaves the name empty, so the default below applies and the caller
        ' never sees the error.
        Try
            ' Checking for the file first means a missing file does not go through the catch. Both
            ' the missing-file path and the failed-read path leave str_db_name empty.
            Dim is_file_exist As Boolean = modFile_FileExist(app_directory & "\" & str_CONFIG_FILE_NAME_DBNAmePrefix)
            If is_file_exist = True Then
                ' The whole file content is taken as the prefix. Example: a file containing Shop_
                ' with no line break gives Shop_, and a missing file gives BluePOS_ through the
                ' check below.
                str_db_name = modFile_GetFileContents(app_directory & "\" & str_CONFIG_FILE_NAME_DBNAmePrefix)
                If str_db_name.Length > 30 Then
                    str_db_name = str_db_name.Substring(0, 29)
                End If
            End If
        Catch ex As Exception
            ' Any read error counts as an empty file, so the default below also covers unreadable
            ' files.
            str_db_name = ""
        End Try

        If str_db_name = "" Then
            str_db_name = "BluePOS_"
        End If

        Return str_db_name
    End Function
    ''' <summary>
    ''' Builds the list of client firms offered at startup. It reads the remote users XML and adds
    ''' display columns that join object, company, licence, database and tax data into multi-line
    ''' text. It returns a copy holding only the active rows. The result is Nothing when the file is
    ''' absent or any step fails. On failure it also shows a modal error message, so it must be
    ''' called where a form can be displayed.
    ''' </summary>
    Public Function Get_Config_REMOTE_USERS() As DataTable
        ' One Try covers every step, from reading the file to building the rows. A failure at any
        ' point, including a single row that lacks a column, ends in the one catch at the bottom,
        ' which shows a message and returns Nothing.
        Try
            Dim all_DTable As DataTable = Nothing
            Dim final_DTable As DataTable = Nothing
            ' When the file is absent, no message is shown in this function. The result is
            ' Nothing, and the caller decides what to tell the user.
            Dim is_file_exist As Boolean = modFile_FileExist(app_directory & "\" & str_CONFIG_FILE_NAME_RemoteUsers)
            If is_file_exist Then
                Dim xmldoc As System.Xml.XmlDocument = New System.Xml.XmlDocument()
                ' With XmlResolver set to Nothing, LoadXml does not fetch any external DTD or
                ' entity the file refers to. A file that is not well-formed XML fails here, before
                ' the DataSet is touched.
                xmldoc.XmlResolver = Nothing
                ' The DataSet is filled from the parsed document by ReadXml below, and its first
                ' table becomes the source of every row.
                Dim dataSet As System.Data.DataSet = New System.Data.DataSet()
                ' xmlData collects the whole file as one string before any parsing. The file is
                ' therefore read to the end even if it later turns out not to be valid XML.
                Dim xmlData As String = ""

                Dim tmp_line As String
                ' The path is built the same way as in the existence check above, so both refer to
                ' the same file.
                Dim fi As System.IO.FileInfo = New System.IO.FileInfo(app_directory & "\" & str_CONFIG_FILE_NAME_RemoteUsers)
                ' FileInfo.OpenText reads the file as UTF-8 unless a byte-order mark says
                ' otherwise. The lines are rejoined with CRLF, so the text passed to LoadXml
                ' differs from the file only in its line endings.
                Using reader As System.IO.StreamReader = fi.OpenText()
                    ' ReadLine strips each line terminator, and the loop appends CRLF after every
                    ' line, the last one included. The text therefore ends with a line break even
                    ' if the file did not.
                    Do While (reader.EndOfStream = False)
                        tmp_line = reader.ReadLine()
                        xmlData = xmlData & tmp_line & vbCrLf
                    Loop
                End Using

                ' Parsing happens after the Using block has closed the reader, so the file is no
                ' longer open if LoadXml throws.
                xmldoc.LoadXml(xmlData)
                ' The DataSet reads the document's InnerXml, which is the text as XmlDocument
                ' re-serializes it, not the raw file contents.
                Dim xmlReader As System.IO.StringReader = New System.IO.StringReader(xmldoc.InnerXml)
                ' The XML carries no schema here, so ReadXml infers one from the elements, and
                ' inferred columns are of type String. The Get_TEXT and Get_BOOLEAN helpers in the
                ' loop turn these cell values into text and flags.
                dataSet.ReadXml(xmlReader)
                ' Only the first table is used. If the XML yields no table at all, Tables(0)
                ' throws, and the catch below shows the load error and returns Nothing.
                all_DTable = dataSet.Tables(0)

                ' Columns.Add throws when a column of that name already exists, and column names
                ' compare without regard to case. A file that already carries any of these seven
                ' columns therefore fails the whole load. They are added unconditionally, unlike
                ' the AddInfo columns below.
                all_DTable.Columns.Add("ObjectInfo", Type.GetType("System.String"))
                all_DTable.Columns.Add("CompanyInfoMain", Type.GetType("System.String"))
                all_DTable.Columns.Add("CompanyInfoRest", Type.GetType("System.String"))
                all_DTable.Columns.Add("LicInfo", Type.GetType("System.String"))
                all_DTable.Columns.Add("DBInfo", Type.GetType("System.String"))
                all_DTable.Columns.Add("PrintInfo", Type.GetType("System.String"))
                all_DTable.Columns.Add("Napomena", Type.GetType("System.String"))

                ' AddInfo_1 to AddInfo_5 are added only when missing, so files with and without
                ' them end up with the same schema. These are not the AddInfo_... columns read in
                ' the loop; those must already be in the file.
                If all_DTable.Columns.Contains("AddInfo_1") = False Then
                    all_DTable.Columns.Add("AddInfo_1", Type.GetType("System.String"))
                End If
                If all_DTable.Columns.Contains("AddInfo_2") = False Then
                    all_DTable.Columns.Add("AddInfo_2", Type.GetType("System.String"))
                End If
                If all_DTable.Columns.Contains("AddInfo_3") = False Then
                    all_DTable.Columns.Add("AddInfo_3", Type.GetType("System.String"))
                End If
                If all_DTable.Columns.Contains("AddInfo_4") = False Then
                    all_DTable.Columns.Add("AddInfo_4", Type.GetType("System.String"))
                End If
                If all_DTable.Columns.Contains("AddInfo_5") = False Then
                    all_DTable.Columns.Add("AddInfo_5", Type.GetType("System.String"))
                End If

                ' The count is taken once. The loop changes cell values only, never the number of
                ' rows in all_DTable.
                Dim rows_count As Integer = all_DTable.Rows.Count

                ' Clone copies the schema without rows. It must come after every Columns.Add
                ' above; otherwise the display columns would be missing from the returned table
                ' and ImportRow would drop their values.
                final_DTable = all_DTable.Clone

                ' Row index into all_DTable, running from 0 to rows_count - 1. When the table has
                ' no rows, the loop body never runs and an empty clone is returned.
                Dim r As Integer

                ' There is one local per source column. Each is assigned anew for every row before
                ' it is used, so no value carries over from the previous row.
                Dim ObjectType As String
                Dim ObjectName As String
                Dim ObjectAddressName As String
                Dim ObjectAddressBroj As String
                Dim ObjectPlacePostBroj As String
                Dim ObjectPlaceName As String
                Dim CompanyName As String
                Dim CompanyAddressName As String
                Dim CompanyAddressBroj As String
                Dim CompanyPlacePostBroj As String
                Dim CompanyPlaceName As String
                Dim CompanyOIB As String
                Dim CompanyVlasnik As String
                Dim CompanyIBAN As String
                Dim CompanyTel As String
                Dim CompanyFax As String

                ' Each of the three licence flags becomes one line of LicInfo below, with str_DA
                ' for True and str_NE for False.
                Dim Lic_Stolovi As Boolean
                Dim Lic_Skladiste As Boolean
                Dim Lic_Narudzbe As Boolean

                ' The database fields feed DBInfo. DB_Prefix is read a second time in
                ' Init_Config_REMOTE_USERS, from the grid row the user selects.
                Dim DB_Host As String
                Dim DB_Prefix As String
                Dim DB_User As String
                Dim DB_Pass As String

                Dim Sys_Pdv As Boolean
                Dim Sys_Napomena As String
                Dim Sys_SifraObjekta As String
                Dim Sys_Posl_Prostor As String
                Dim Sys_Active As Boolean

                ' Work strings for the six composed display texts. They are written into the new
                ' columns at the end of each pass.
                Dim str_ObjectInfo As String
                Dim str_CompanyInfo_1 As String
                Dim str_CompanyInfo_2 As String
                Dim str_LicInfo As String
                Dim str_DBInfo As String
                Dim str_PrintInfo As String

                ' For each row, the fields are read, the display texts are composed and written
                ' back into all_DTable, and the row is copied only if it is active. Reading a
                ' column the file lacks throws, and a single such column fails the whole list, not
                ' just that row.
                For r = 0 To rows_count - 1
                    ' The six texts are reset for every row. Without this, each row would also
                    ' carry the text of all rows before it.
                    str_ObjectInfo = ""
                    str_CompanyInfo_1 = ""
                    str_CompanyInfo_2 = ""
                    str_LicInfo = ""
                    str_DBInfo = ""
                    str_PrintInfo = ""

                    ' The object fields feed ObjectInfo. A field whose converted text is empty
                    ' drops its own line, as the If blocks below show.
                    ObjectType = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("ObjectType"))
                    ObjectName = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("ObjectName"))
                    ObjectAddressName = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("ObjectAddressName"))
                    ObjectAddressBroj = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("ObjectAddressBroj"))
                    ObjectPlacePostBroj = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("ObjectPlacePostBroj"))
                    ObjectPlaceName = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("ObjectPlaceName"))

                    ' All source cells of the row are read before any text is built or stored. A
                    ' missing company column therefore fails the load before this row receives any
                    ' display text.
                    CompanyName = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyName"))
                    CompanyAddressName = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyAddressName"))
                    CompanyAddressBroj = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyAddressBroj"))
                    CompanyPlacePostBroj = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyPlacePostBroj"))
                    CompanyPlaceName = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyPlaceName"))
                    CompanyOIB = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyOIB"))
                    CompanyVlasnik = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyVlasnik"))
                    CompanyIBAN = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyIBAN"))
                    CompanyTel = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyTel"))
                    CompanyFax = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("CompanyFax"))

                    ' Get_BOOLEAN turns each licence cell into True or False. A False result still
                    ' produces a line, ending in str_NE, in the If/Else blocks below.
                    Lic_Stolovi = mod_convert_data_DB_To_APP_Get_BOOLEAN(all_DTable.Rows(r).Item("Lic_Stolovi"))
                    Lic_Skladiste = mod_convert_data_DB_To_APP_Get_BOOLEAN(all_DTable.Rows(r).Item("Lic_Skladiste"))
                    Lic_Narudzbe = mod_convert_data_DB_To_APP_Get_BOOLEAN(all_DTable.Rows(r).Item("Lic_Narudzbe"))

                    DB_Host = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("DB_Host"))
                    DB_Prefix = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("DB_Prefix"))
                    DB_User = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("DB_User"))
                    DB_Pass = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("DB_Pass"))

                    ' These source columns are AddInfo_U_sustavu_PDV, AddInfo_Napomena,
                    ' AddInfo_SifraObjekta, AddInfo_Posl_Prostor and AddInfo_Active. They must
                    ' exist in the XML; the optional AddInfo_1 to AddInfo_5 columns added above do
                    ' not supply them.
                    Sys_Pdv = mod_convert_data_DB_To_APP_Get_BOOLEAN(all_DTable.Rows(r).Item("AddInfo_U_sustavu_PDV"))
                    Sys_Napomena = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("AddInfo_Napomena"))
                    Sys_SifraObjekta = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("AddInfo_SifraObjekta"))
                    Sys_Posl_Prostor = mod_convert_data_DB_To_APP_Get_TEXT(all_DTable.Rows(r).Item("AddInfo_Posl_Prostor"))
                    Sys_Active = mod_convert_data_DB_To_APP_Get_BOOLEAN(all_DTable.Rows(r).Item("AddInfo_Active"))

                    ' ObjectInfo lists object code, type, name, street line and place line, one
                    ' per line, each followed by CRLF. Example: code "7", type "Bar", name
                    ' "Central", street "Main" with number "12", postal number "10000" and place
                    ' "Town" give the five lines "7", "Bar", "Central", "Main 12" and "10000
                    ' Town".
                    If Sys_SifraObjekta <> "" Then
                        str_ObjectInfo = str_ObjectInfo & Sys_SifraObjekta & vbCrLf
                    End If
                    ' Lines are appended in a fixed order, and an empty field leaves no blank line
                    ' behind, so the lines after it move up. Example: with no code and no type,
                    ' the object name becomes the first line.
                    If ObjectType <> "" Then
                        str_ObjectInfo = str_ObjectInfo & ObjectType & vbCrLf
                    End If
                    If ObjectName <> "" Then
                        str_ObjectInfo = str_ObjectInfo & ObjectName & vbCrLf
                    End If
                    ' Whether the street line appears depends on the street name alone. An empty
                    ' house number still leaves the separating space, giving "Main " before the
                    ' CRLF.
                    If ObjectAddressName <> "" Then
                        str_ObjectInfo = str_ObjectInfo & ObjectAddressName & " " & ObjectAddressBroj & vbCrLf
                    End If
                    ' Whether the place line appears depends on the place name. The postal number
                    ' is printed with it even when empty, and is left out whenever the place name
                    ' is empty.
                    If ObjectPlaceName <> "" Then
                        str_ObjectInfo = str_ObjectInfo & ObjectPlacePostBroj & " " & ObjectPlaceName & vbCrLf
                    End If

                    ' CompanyInfoMain holds name, street, place, OIB and owner. CompanyInfoRest
                    ' holds IBAN, telephone and fax. Each line appears only when its value is
                    ' non-empty, and the last five are labelled with the str_PT_ texts.
                    If CompanyName <> "" Then
                        ' When the company name is present, it is always the first line of
                        ' CompanyInfoMain. The street and place lines follow the same rules as in
                        ' the object text: the street name decides the street line, and the place
                        ' name decides the place line.
                        str_CompanyInfo_1 = str_CompanyInfo_1 & CompanyName & vbCrLf
                    End If

                    If CompanyAddressName <> "" Then
                        str_CompanyInfo_1 = str_CompanyInfo_1 & CompanyAddressName & " " & CompanyAddressBroj & vbCrLf
                    End If
                    If CompanyPlaceName <> "" Then
                        str_CompanyInfo_1 = str_CompanyInfo_1 & CompanyPlacePostBroj & " " & CompanyPlaceName & vbCrLf
                    End If

                    ' A labelled line joins the label, one space and the value, then CRLF.
                    ' Example: the OIB value X1 gives str_PT_OIB followed by " X1".
                    If CompanyOIB <> "" Then
                        str_CompanyInfo_1 = str_CompanyInfo_1 & str_PT_OIB & " " & CompanyOIB & vbCrLf
                    End If
                    If CompanyVlasnik <> "" Then
                        str_CompanyInfo_1 = str_CompanyInfo_1 & str_PT_VLASNIK & " " & CompanyVlasnik & vbCrLf
                    End If

                    ' CompanyInfoRest ends up as an empty string when IBAN, telephone and fax are
                    ' all empty. The cell then holds "", not a missing value.
                    If CompanyIBAN <> "" Then
                        str_CompanyInfo_2 = str_CompanyInfo_2 & str_PT_IBAN & " " & CompanyIBAN & vbCrLf
                    End If
                    If CompanyTel <> "" Then
                        str_CompanyInfo_2 = str_CompanyInfo_2 & str_PT_TEL & " " & CompanyTel & vbCrLf
                    End If
                    If CompanyFax <> "" Then
                        str_CompanyInfo_2 = str_CompanyInfo_2 & str_PT_FAX & " " & CompanyFax & vbCrLf
                    End If

                    ' The licence text always has exactly three lines, one per feature, each
                    ' ending in str_DA or str_NE. It is never empty, unlike the object and company
                    ' texts.
                    If Lic_Stolovi = True Then
                        str_LicInfo = str_LicInfo & str_PT_STOLOVI & " " & str_DA & vbCrLf
                    Else
                        str_LicInfo = str_LicInfo & str_PT_STOLOVI & " " & str_NE & vbCrLf
                    End If
                    If Lic_Skladiste = True Then
                        str_LicInfo = str_LicInfo & str_PT_SKLADISTE & " " & str_DA & vbCrLf
                    Else
                        str_LicInfo = str_LicInfo & str_PT_SKLADISTE & " " & str_NE & vbCrLf
                    End If
                    If Lic_Narudzbe = True Then
                        str_LicInfo = str_LicInfo & str_PT_NARUDZBA & " " & str_DA & vbCrLf
                    Else
                        str_LicInfo = str_LicInfo & str_PT_NARUDZBA & " " & str_NE & vbCrLf
                    End If

                    ' The database text always has four lines in fixed order: host, prefix, user,
                    ' password. Empty values still produce their line, so a reader can rely on
                    ' line positions.
                    str_DBInfo = str_DBInfo & DB_Host & vbCrLf
                    str_DBInfo = str_DBInfo & DB_Prefix & vbCrLf
                    str_DBInfo = str_DBInfo & DB_User & vbCrLf
                    ' The password goes through mod_public_Get_StarsPasswordString before it
                    ' enters the display text. The DB_Pass column of the row still holds the value
                    ' as read from the file.
                    str_DBInfo = str_DBInfo & mod_public_Get_StarsPasswordString(DB_Pass) & vbCrLf

                    ' PrintInfo is a single line and, unlike the other composed texts, has no
                    ' trailing CRLF.
                    If Sys_Pdv = True Then
                        ' The line joins the label, one space and str_DA or str_NE depending on
                        ' Sys_Pdv. Either way it is non-empty, as with LicInfo.
                        str_PrintInfo = str_PrintInfo & str_PT_U_SUSTAVU_PDV & " " & str_DA
                    Else
                        str_PrintInfo = str_PrintInfo & str_PT_U_SUSTAVU_PDV & " " & str_NE
                    End If


                    ' The texts are stored in all_DTable before the import below, so the imported
                    ' row carries them into final_DTable.
                    all_DTable.Rows(r).Item("ObjectInfo") = str_ObjectInfo
                    all_DTable.Rows(r).Item("CompanyInfoMain") = str_CompanyInfo_1
                    all_DTable.Rows(r).Item("CompanyInfoRest") = str_CompanyInfo_2
                    all_DTable.Rows(r).Item("LicInfo") = str_LicInfo
                    all_DTable.Rows(r).Item("DBInfo") = str_DBInfo
                    all_DTable.Rows(r).Item("PrintInfo") = str_PrintInfo
                    ' Napomena receives AddInfo_Napomena as converted, with nothing composed
                    ' around it.
                    all_DTable.Rows(r).Item("Napomena") = Sys_Napomena

                    ' Rows whose AddInfo_Active is false get their display texts but are left out
                    ' of the result, so they are never offered for selection.
                    If Sys_Active = True Then
                        ' ImportRow copies the row's values into final_DTable. The schemas match
                        ' because final_DTable was cloned after all columns were added. The source
                        ' rows stay in all_DTable, which is not returned.
                        final_DTable.ImportRow(all_DTable.Rows(r))
                    End If
                Next
            End If
            ' When the file does not exist, final_DTable is still Nothing, so a missing file and a
            ' failed load give the same result. An existing file with no active rows gives an
            ' empty table instead.
            Return final_DTable
        Catch ex As Exception
            ' The exception text is appended to the message so the user sees why the load failed.
            Dim this_msg As New frm_Pub_MESSAGEBOX(msgbox_startup_ErrorLoad_RemoteXML & vbCrLf & ex.Message, Enum_MessageBox.MSG_ERROR)
            ' ShowDialog blocks until the user closes the message, so the caller receives Nothing
            ' only after that.
            this_msg.ShowDialog()

            Return Nothing
        End Try
    End Function
    Public Function Get_Config_LAST_WARNING_TIME() As DateTime
        ' Returns the time stored in warning_offset.bps. If the file cannot be read, the result is
        ' the current time. If it holds an empty date, the result is twelve months before now, so
        ' a first run behaves as if the last warning was a year ago.
        Dim out_DATE As DateTime = Now
        Try
            ' The deserialized result is converted to DateTime on assignment. A file holding some
            ' other type throws here, and out_DATE keeps the Now it started with.
            out_DATE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Warning_Time)
            ' Year 1 is what an unset DateTime holds. It is also what Nothing becomes when
            ' assigned to a DateTime.
            If out_DATE.Year = 1 Then
                ' AddMonths keeps the time of day. Example: at 14:30 the result is 14:30 on the
                ' same calendar day one year earlier. From a 29 February, the result falls on 28
                ' February.
                out_DATE = Now.AddMonths(-12)
            End If
        Catch ex As Exception
        End Try
        Return out_DATE
    End Function

    '-----------INIT--------------
    Public var_Config_DBASE_REMOTE_USER_XML As cls_settings_dbase
    ''' <summary>
    ''' Set by Init_Config_REMOTE_USERS from the chosen firm. Until then,
    ''' DBNamePrefix_REMOTE_USER_XML holds "BluePOS_".
    ''' </summary>
    Public var_Config_RemoteUser_Object As cls_rest_KNJIGOVODSTVENA_LICENCA_DATA

    Public var_Databases_DTable As DataTable
    Public varConfig_REMOTE_USERS_DTABLE As DataTable
    Public DBNamePrefix_REMOTE_USER_XML As String = "BluePOS_"

    Public Sub Init_Config_MASTER()
        ' Pattern shared by every Init_Config_ routine in this module. The settings file is
        ' deserialized, any error is ignored, and the Init_Config_Default_ object is used only
        ' when the variable is Nothing. If the call throws, or the file holds an object that
        ' cannot be converted to the variable's type, the assignment never happens and the
        ' variable keeps its previous value. On a repeated call that is the object loaded earlier,
        ' not the defaults.
        Try
            ' modFile_GetObject_Deserialized feeds variables of many unrelated types in this
            ' module, so its result is converted to the target type at each assignment, here
            ' cls_settings_master.
            varConfig_MASTER = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Master)
        Catch ex As Exception

        End Try
        If varConfig_MASTER Is Nothing Then
            ' This routine does not write the default object back to the file. While the file is
            ' absent, every later call builds the defaults again.
            varConfig_MASTER = Init_Config_Default_MASTER()
        End If
    End Sub
    ''' <summary>
    ''' Its default object comes from Init_Config_Default_DBASE_EXTERNAL, which uses a fixed
    ''' database name instead of DBNamePrefix.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_DataBaseExternalSettings As String = "cnfg\bpos_db_ext_settings.bps"

    ''' <summary>
    ''' Only the MAIN licence is loaded from the licence file. REMOTE_USER_XML is set by
    ''' Init_Config_REMOTE_USERS from the chosen firm. WORK is not assigned anywhere in this module.
    ''' </summary>
    Public varConfig_LICENCE_REMOTE_USER_XML As cls_settings_licence
    Public varConfig_LICENCE_MAIN As cls_settings_licence
    Public varConfig_LICENCE_WORK As cls_settings_licence

    Public Sub Init_Config_LICENCE()
        Try
            ' The licence must be loaded before Init_Config_REMOTE_USERS, which reads its user
            ' type. The default licence has user type BLAGAJNA, so when the licence file is
            ' missing the client picker is skipped.
            varConfig_LICENCE_MAIN = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Licence)
        Catch ex As Exception
        End Try
        If varConfig_LICENCE_MAIN Is Nothing Then
            varConfig_LICENCE_MAIN = Init_Config_Default_LICENCE()
        End If
    End Sub
    ''' <summary>
    ''' This variable starts as a New instance, not Nothing. If deserialization throws, the Is
    ''' Nothing check below does not fire, and the object keeps the class's own initial values
    ''' instead of those from Init_Config_Default_SUPER_ADMIN. The defaults apply only when the
    ''' deserializer returns Nothing.
    ''' </summary>
    Public varConfig_SUPER_ADMIN As New cls_settings_sys_osnovno
    Public Sub Init_Config_SUPER_ADMIN()
        Try
            ' A successful load replaces the New instance created at the field declaration. A
            ' failed load leaves that instance in place, as described above.
            varConfig_SUPER_ADMIN = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Super_Admin)
        Catch ex As Exception
        End Try
        If varConfig_SUPER_ADMIN Is Nothing Then
            varConfig_SUPER_ADMIN = Init_Config_Default_SUPER_ADMIN()
        End If
    End Sub

    '---------------cls_Settings INSTANCES--------------------------------
    Public varConfig_MASTER As cls_settings_master

    '-----------------------------------------------------------------------------
    Public varConfig_RAD_OSNOVNO As cls_settings_rad_osnovno

    ''' <summary>
    ''' Loads the basic working settings into varConfig_RAD_OSNOVNO. The MAIN in the routine name
    ''' matches Init_Config_Default_MAIN, not the name of the file.
    ''' </summary>
    Public Sub Init_Config_MAIN()
        Try
            varConfig_RAD_OSNOVNO = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Rad_Osnovno)
        Catch ex As Exception

        End Try
        If varConfig_RAD_OSNOVNO Is Nothing Then
            varConfig_RAD_OSNOVNO = Init_Config_Default_MAIN()
        End If
    End Sub

    '------------------------------------------------------------------------------
    Public varConfig_LANGUAGE As cls_settings_language
    ''' <summary>
    ''' Same load-or-default steps as Init_Config_MASTER. Without a file, Language_Index is 1.
    ''' </summary>
    Public Sub Init_Config_LANGUAGE()
        Try
            varConfig_LANGUAGE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Language)
        Catch ex As Exception

        End Try
        If varConfig_LANGUAGE Is Nothing Then
            varConfig_LANGUAGE = Init_Config_Default_LANGUAGE()
        End If
    End Sub

    '---------------------------------------------------------------------------------
    Public varConfig_KONOBARSKI_DIO As cls_settings_konobar
    ''' <summary>
    ''' The waiter settings and the manager settings share cls_settings_konobar but come from
    ''' different files, go into different variables and have different default builders.
    ''' </summary>
    Public Sub Init_Config_KONOBARSKI_DIO()
        Try
            varConfig_KONOBARSKI_DIO = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_KonobarskiDio)
        Catch ex As Exception

        End Try
        If varConfig_KONOBARSKI_DIO Is Nothing Then
            varConfig_KONOBARSKI_DIO = Init_Config_Default_KONOBARSKI_DIO()
        End If
    End Sub
    Public varConfig_VODITELJSKI_DIO As cls_settings_konobar
    ''' <summary>
    ''' Same steps as the waiter routine above, but with the manager file and
    ''' Init_Config_Default_VODITELJSKI_DIO, which enables far more switches.
    ''' </summary>
    Public Sub Init_Config_VODITELJSKI_DIO()
        Try
            varConfig_VODITELJSKI_DIO = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_VoditeljskiDio)
        Catch ex As Exception

        End Try
        If varConfig_VODITELJSKI_DIO Is Nothing Then
            varConfig_VODITELJSKI_DIO = Init_Config_Default_VODITELJSKI_DIO()
        End If
    End Sub

    '-------------------------------------------------------------------------------------------------------
    Public varConfig_IZGLED_RACUNA As cls_settings_print_izgled_racuna
    ''' <summary>
    ''' The four layout routines that follow use the same load-or-default steps, each with its own
    ''' file, class and default builder.
    ''' </summary>
    Public Sub Init_Config_IZGLED_RACUNA()
        Try
            varConfig_IZGLED_RACUNA = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_IzgledRacuna)
        Catch ex As Exception

        End Try
        If varConfig_IZGLED_RACUNA Is Nothing Then
            varConfig_IZGLED_RACUNA = Init_Config_Default_IZGLED_RACUNA()
        End If
    End Sub
    Public varConfig_IZGLED_NARUDZBE As cls_settings_print_izgled_narudzbe
    Public Sub Init_Config_IZGLED_NARUDZBE()
        Try
            varConfig_IZGLED_NARUDZBE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_IzgledNarudzbe)
        Catch ex As Exception

        End Try
        If varConfig_IZGLED_NARUDZBE Is Nothing Then
            varConfig_IZGLED_NARUDZBE = Init_Config_Default_IZGLED_NARUDZBE()
        End If
    End Sub
    Public varConfig_IZGLED_PONUDE As cls_settings_print_izgled_ponude
    Public Sub Init_Config_IZGLED_PONUDE()
        Try
            varConfig_IZGLED_PONUDE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_IzgledPonude)
        Catch ex As Exception

        End Try
        If varConfig_IZGLED_PONUDE Is Nothing Then
            varConfig_IZGLED_PONUDE = Init_Config_Default_IZGLED_PONUDE()
        End If
    End Sub
    Public varConfig_IZGLED_KONZUMACIJE As cls_settings_print_izgled_konzumacije
    Public Sub Init_Config_IZGLED_KONZUMACIJE()
        Try
            varConfig_IZGLED_KONZUMACIJE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_IzgledKonzumacije)
        Catch ex As Exception

        End Try
        If varConfig_IZGLED_KONZUMACIJE Is Nothing Then
            varConfig_IZGLED_KONZUMACIJE = Init_Config_Default_IZGLED_KONZUMACIJE()
        End If
    End Sub
    Public varConfig_PRINT_OPTIONS As cls_settings_print_izvjestaji
    ''' <summary>
    ''' Report print options. Among the defaults are the auto-print pause values 1 and 3 from
    ''' Init_Config_Default_PRINT_OPTIONS.
    ''' </summary>
    Public Sub Init_Config_PRINT_OPTIONS()
        Try
            varConfig_PRINT_OPTIONS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_PrintSettings)
        Catch ex As Exception

        End Try

        If varConfig_PRINT_OPTIONS Is Nothing Then
            varConfig_PRINT_OPTIONS = Init_Config_Default_PRINT_OPTIONS()
        End If
    End Sub


    Public varConfig_PRINTER_ANDROID_POS As cls_settings_printer_pos_racun
    ''' <summary>
    ''' Loads the Android receipt printer. A missing file gives the Android default, whose values
    ''' match the main receipt printer default.
    ''' </summary>
    Public Sub Init_Config_POS_printer_ANDROID()
        Try
            'ovo čitanje iz binary filea može funkcionirati tako da OK, a možda ne, jer je nemoguće ne mijenjati postojeći binary fajl, 
            'mogu se samo dodavati novi objekti
            varConfig_PRINTER_ANDROID_POS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Printer_POS_Android)
        Catch ex As Exception

        End Try
        If varConfig_PRINTER_ANDROID_POS Is Nothing Then
            varConfig_PRINTER_ANDROID_POS = Init_Config_Default_PrintInfoObj_Android()
        End If
    End Sub
    Public varConfig_PRINTER_POS As cls_settings_printer_pos_racun
    ''' <summary>
    ''' Loads the main receipt printer into varConfig_PRINTER_POS. It is an object separate from the
    ''' Android one, although both have the same class.
    ''' </summary>
    Public Sub Init_Config_POS_printer_MAIN()
        Try
            'ovo čitanje iz binary filea može funkcionirati tako da OK, a možda ne, jer je nemoguće ne mijenjati postojeći binary fajl, 
            'mogu se samo dodavati novi objekti
            varConfig_PRINTER_POS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Printer_POS)
        Catch ex As Exception

        End Try
        If varConfig_PRINTER_POS Is Nothing Then
            varConfig_PRINTER_POS = Init_Config_Default_PrintInfoObj()
        End If
    End Sub
    Public varConfig_PRINTER_A4 As cls_settings_printer_a4
    ''' <summary>
    ''' Although MAIN is in its name, this loads the A4 printer file into a cls_settings_printer_a4.
    ''' </summary>
    Public Sub Init_Config_POS_printer_MAIN_A4()
        Try
            varConfig_PRINTER_A4 = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Printer_A4)
        Catch ex As Exception

        End Try
        If varConfig_PRINTER_A4 Is Nothing Then
            varConfig_PRINTER_A4 = Init_Config_Default_PrintInfoObj_A4()
        End If
    End Sub
    Public varConfig_PRINTER_NARUDZBE As cls_settings_printer_pos_narudzba
    ''' <summary>
    ''' Loads the order printer. Its default object sets no fields, so it keeps the class's own
    ''' initial values.
    ''' </summary>
    Public Sub Init_Config_POS_printer_NARUDZBA()
        Try
            varConfig_PRINTER_NARUDZBE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Printer_Narudzbe)
        Catch ex As Exception

        End Try
        If varConfig_PRINTER_NARUDZBE Is Nothing Then
            varConfig_PRINTER_NARUDZBE = Init_Config_Default_PrintNarudzbaInfoObj()
        End If
    End Sub

    Public varConfig_KASA_INFO As cls_settings_kasa_info
    ''' <summary>
    ''' Without a file, the register id is -1 and the name and description are empty.
    ''' </summary>
    Public Sub Init_Config_KASA_INFO()
        Try
            varConfig_KASA_INFO = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_KasaInfo)
        Catch ex As Exception

        End Try
        If varConfig_KASA_INFO Is Nothing Then
            varConfig_KASA_INFO = Init_Config_Default_KASA_INFO()
        End If
    End Sub
    Public var_Config_DBASE As cls_settings_dbase
    ''' <summary>
    ''' When the file is missing, Init_Config_Default_DBASE builds the database name from
    ''' DBNamePrefix as it stands at that moment. The value of DBNamePrefix when this routine runs
    ''' therefore decides the default database name.
    ''' </summary>
    Public Sub Init_Config_DATABASE()
        Try
            var_Config_DBASE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_DataBaseSettings)
        Catch ex As Exception

        End Try
        If var_Config_DBASE Is Nothing Then
            var_Config_DBASE = Init_Config_Default_DBASE()
        End If
    End Sub

    Public varConfig_SKIN As cls_settings_skins
    ''' <summary>
    ''' Without a file, var_CONFIG_SkinIndex is 1.
    ''' </summary>
    Public Sub Init_Config_SKIN()
        Try
            varConfig_SKIN = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Skin)
        Catch ex As Exception

        End Try
        If varConfig_SKIN Is Nothing Then
            varConfig_SKIN = Init_Config_Default_SKIN()
        End If
    End Sub

    Public varConfig_TABLES As cls_settings_stolovi
    ''' <summary>
    ''' Loads the table display settings into varConfig_TABLES. Without a file, the sizes from
    ''' Init_Config_Default_TABLES apply.
    ''' </summary>
    Public Sub Init_Config_TABLE()
        Try
            varConfig_TABLES = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Tables)
        Catch ex As Exception

        End Try
        If varConfig_TABLES Is Nothing Then
            varConfig_TABLES = Init_Config_Default_TABLES()
        End If
    End Sub

    Public varConfig_TABLES_Library As cls_settings_stolovi_library

    Public varConfig_VAGA As cls_settings_vaga
    ''' <summary>
    ''' Without a file, the scale is off and set to COM port 1 at 9600 baud, as in
    ''' Init_Config_Default_VAGA.
    ''' </summary>
    Public Sub Init_Config_VAGA()
        Try
            varConfig_VAGA = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_vaga)
        Catch ex As Exception

        End Try
        If varConfig_VAGA Is Nothing Then
            varConfig_VAGA = Init_Config_Default_VAGA()
        End If
    End Sub
    Public varConfig_BARCODE_SCANNER As cls_settings_barcode_skener
    ''' <summary>
    ''' Without a file, the scanner is off. The default still sets the minimum code length and the
    ''' read timeout, which apply once the scanner is switched on.
    ''' </summary>
    Public Sub Init_Config_BARCODE_SCANNER()
        Try
            varConfig_BARCODE_SCANNER = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_barcode_scanner)
        Catch ex As Exception

        End Try
        If varConfig_BARCODE_SCANNER Is Nothing Then
            varConfig_BARCODE_SCANNER = Init_Config_Default_BARCODE_SCANNER()
        End If
    End Sub
    Public varConfig_KARTICA_KONOBAR As cls_settings_kartica
    Public Sub Init_Config_KARTICA_KONOBAR()
        Try
            varConfig_KARTICA_KONOBAR = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_kartica_konobar)
        Catch ex As Exception

        End Try
        If varConfig_KARTICA_KONOBAR Is Nothing Then
            varConfig_KARTICA_KONOBAR = Init_Config_Default_KARTICA_KONOBAR()
        End If
    End Sub

    Public varConfig_DISPLAY_KUPAC As cls_settings_display_kupac
    ''' <summary>
    ''' Without a file, the customer display is off and uses the line splits from
    ''' Init_Config_Default_DISPLAY_KUPAC.
    ''' </summary>
    Public Sub Init_Config_DISPLAY_KUPAC()
        Try
            varConfig_DISPLAY_KUPAC = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_display_kupac)
        Catch ex As Exception

        End Try
        If varConfig_DISPLAY_KUPAC Is Nothing Then
            varConfig_DISPLAY_KUPAC = Init_Config_Default_DISPLAY_KUPAC()
        End If
    End Sub


    Public varConfig_M2PAY As cls_settings_ext_sust_kartice_m2pay_main
    ''' <summary>
    ''' The default object carries an empty device table from
    ''' mod_datatables_empty_Get_M2PAY_UREDAJI, so M2Pay_Uredaji_DataTable is set even when no file
    ''' exists.
    ''' </summary>
    Public Sub Init_Config_M2PAY()
        Try
            varConfig_M2PAY = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_m2pay)
        Catch ex As Exception

        End Try
        If varConfig_M2PAY Is Nothing Then
            varConfig_M2PAY = Init_Config_Default_M2PAY()
        End If
    End Sub

    Public varConfig_BLUEPOS_SERVER As cls_settings_android_server
    ''' <summary>
    ''' Without a file, the server settings point at port 9000 on the loopback address, with auto
    ''' start off.
    ''' </summary>
    Public Sub Init_Config_BLUEPOS_SERVER()
        Try
            varConfig_BLUEPOS_SERVER = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_bluepos_server)
        Catch ex As Exception

        End Try
        If varConfig_BLUEPOS_SERVER Is Nothing Then
            varConfig_BLUEPOS_SERVER = Init_Config_Default_BLUEPOS_SERVER()
        End If
    End Sub
    Public varConfig_BLUEPOS_SERVER_USERS As cls_settings_android_server_user_list
    Public Sub Init_Config_BLUEPOS_SERVER_USERS()
        Try
            varConfig_BLUEPOS_SERVER_USERS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_bluepos_server_users)
        Catch ex As Exception

        End Try
        If varConfig_BLUEPOS_SERVER_USERS Is Nothing Then
            varConfig_BLUEPOS_SERVER_USERS = Init_Config_Default_BLUEPOS_SERVER_USERS()
        End If
    End Sub

    Public varConfig_NARUDZBA_PREDEFINIRANE_PORUKE As cls_settings_dod_narudzba_predefinirane_poruke
    Public Sub Init_Config_NARUDZBA_PREDEFINIRANE_PORUKE()
        Try
            varConfig_NARUDZBA_PREDEFINIRANE_PORUKE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_narudzba_predefinirane_poruke)
        Catch ex As Exception

        End Try
        If varConfig_NARUDZBA_PREDEFINIRANE_PORUKE Is Nothing Then
            varConfig_NARUDZBA_PREDEFINIRANE_PORUKE = Init_Config_Default_NARUDZBA_PREDEFINIRANE_PORUKE()
        End If
    End Sub


    Public varConfig_BLUEPOS_SERVER_SETTINGS As cls_settings_android_server_settings
    ''' <summary>
    ''' Server behaviour settings. They are separate from the address and port that
    ''' Init_Config_BLUEPOS_SERVER loads.
    ''' </summary>
    Public Sub Init_Config_BLUEPOS_SERVER_SETTINGS()
        Try
            varConfig_BLUEPOS_SERVER_SETTINGS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_bluepos_server_Settings)
        Catch ex As Exception

        End Try
        If varConfig_BLUEPOS_SERVER_SETTINGS Is Nothing Then
            varConfig_BLUEPOS_SERVER_SETTINGS = Init_Config_Default_BLUEPOS_SERVER_SETTINGS()
        End If
    End Sub

    ''' <summary>
    ''' The company logo and the receipt image used for printing. Both are filled by
    ''' Init_Config_PRINT_IMAGES, either from their files or from the built-in resource.
    ''' </summary>
    Public varConfig_COMP_LOGO_BMP As Image
    Public varConfig_BILL_IMAGE_BMP As Image

    ''' <summary>
    ''' The _DEFAULT flags hold False, the Boolean default, until Init_Config_PRINT_IMAGES sets
    ''' them.
    ''' </summary>
    Public varConfig_COMP_LOGO_DEFAULT As Boolean
    Public varConfig_BILL_IMAGE_DEFAULT As Boolean

    ''' <summary>
    ''' Loads the company logo and the receipt image from their files. The _DEFAULT flags record
    ''' whether the built-in image had to be used instead. Both images fall back to the same
    ''' resource.
    ''' </summary>
    Public Sub Init_Config_PRINT_IMAGES()
        ' One flag variable serves both images. It is assigned again before the second check, so
        ' the first result does not carry over.
        Dim is_fajl_exist As Boolean

        Try
            is_fajl_exist = modFile_FileExist(app_directory & "\" & str_CONFIG_FILE_NAME_company_logo)
            ' A flag is set to False only after its image was read. When the file is missing or
            ' unreadable, the image variable stays as it was.
            If is_fajl_exist = True Then
                ' modFile_GetImage runs only after the existence check. If it throws, the flag
                ' line after it is skipped as well, so the flag keeps its previous value.
                varConfig_COMP_LOGO_BMP = modFile_GetImage(app_directory & "\" & str_CONFIG_FILE_NAME_company_logo)
                varConfig_COMP_LOGO_DEFAULT = False
            End If
        Catch ex As Exception

        End Try
        ' The fallback fires only while the image is Nothing. On a repeated call, an image loaded
        ' earlier is kept together with its False flag, even if the file has since been removed.
        If varConfig_COMP_LOGO_BMP Is Nothing Then
            varConfig_COMP_LOGO_BMP = Init_Config_Default_PRINT_IMAGE()
            varConfig_COMP_LOGO_DEFAULT = True
        End If


        ' The receipt image block is separate from the logo block. A failure reading one file does
        ' not stop the other from loading.
        Try
            is_fajl_exist = modFile_FileExist(app_directory & "\" & str_CONFIG_FILE_NAME_bill_logo)
            If is_fajl_exist = True Then
                varConfig_BILL_IMAGE_BMP = modFile_GetImage(app_directory & "\" & str_CONFIG_FILE_NAME_bill_logo)
                varConfig_BILL_IMAGE_DEFAULT = False
            End If
        Catch ex As Exception

        End Try
        If varConfig_BILL_IMAGE_BMP Is Nothing Then
            varConfig_BILL_IMAGE_BMP = Init_Config_Default_PRINT_IMAGE()
            varConfig_BILL_IMAGE_DEFAULT = True
        End If
    End Sub

    Public varConfig_DISCOUNT As cls_settings_popust
    ''' <summary>
    ''' Without a file, the system discount is off at 0 percent.
    ''' </summary>
    Public Sub Init_Config_DISCOUNT()
        Try
            varConfig_DISCOUNT = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Discount)
        Catch ex As Exception

        End Try
        If varConfig_DISCOUNT Is Nothing Then
            varConfig_DISCOUNT = Init_Config_Default_DISCOUNT()
        End If
    End Sub

    Public varConfig_FISKALIZACIJA As cls_settings_fiskalizacija
    Public Sub Init_Config_FISKALIZACIJA()
        Try
            varConfig_FISKALIZACIJA = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Fiskalizacija)
        Catch ex As Exception

        End Try
        ' After this check, v_UseFiskalizacija is set to True whatever the file or the defaults
        ' hold. A False saved in bpos_fiskal.bps therefore has no effect after the next load.
        If varConfig_FISKALIZACIJA Is Nothing Then
            varConfig_FISKALIZACIJA = Init_Config_Default_FISKALIZACIJA()
        End If

        'ovo vrijedi od verzije 1.2.735.6
        varConfig_FISKALIZACIJA.v_UseFiskalizacija = True

    End Sub

    Public varConfig_CERTIFIKAT As cls_settings_certifikat
    ''' <summary>
    ''' Without a file, the default object supplies v_Password, so Init_Config_GetCertificate still
    ''' has a password to try on the certificate file.
    ''' </summary>
    Public Sub Init_Config_CERTIFIKAT()
        Try
            varConfig_CERTIFIKAT = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_CertifikatSettings)
        Catch ex As Exception

        End Try
        If varConfig_CERTIFIKAT Is Nothing Then
            varConfig_CERTIFIKAT = Init_Config_Default_CERTIFIKAT()
        End If
    End Sub

    Public str_CONFIG_FILE_NAME_Certifikat_Posluzitelj As String = "cert_posl\cis.porezna-uprava.hr.cer"

    ''' <summary>
    ''' Loads certifikat.pfx with the password held in varConfig_CERTIFIKAT, so
    ''' Init_Config_CERTIFIKAT must run first. pubCertifikat is replaced on every call. On success
    ''' it holds the certificate and its RSA modulus. On any failure it holds an object with Nothing
    ''' for both and the exception text in v_ERROR_Msg1, so pubCertifikat is never Nothing after
    ''' this call.
    ''' </summary>
    Public Sub Init_Config_GetCertificate()
        Try
            ' The constructor throws for a missing file or a wrong password, and both cases end in
            ' the catch below.
            Dim this_cert As New System.Security.Cryptography.X509Certificates.X509Certificate2(app_directory & "\" & str_CONFIG_FILE_NAME_Certifikat, varConfig_CERTIFIKAT.v_Password)
            Dim this_mod As String = ""

            ' ToXmlString(False) exports only the public parameters, Modulus and Exponent. When
            ' the file holds no private key, PrivateKey is Nothing and this line throws, which
            ' also lands in the catch.
            Dim test As String = this_cert.PrivateKey.ToXmlString(False)
            ' The text from ToXmlString is parsed into a document, so the Modulus element can be
            ' picked out by its tag name.
            Dim doc As New Xml.XmlDocument
            doc.LoadXml(test)
            Dim ModulusElements As Xml.XmlNodeList = doc.GetElementsByTagName("Modulus")
            ' If no Modulus element is found, this_mod stays "" while the certificate is still
            ' kept.
            If (ModulusElements.Count <> 0) Then
                ' InnerText is the element text as ToXmlString wrote it, which holds the modulus
                ' in Base64.
                this_mod = ModulusElements(0).InnerText
            End If


            ' The certificate and the modulus text go into cls_fis_CERTIFIKAT together.
            ' v_ERROR_Msg1 is not set on this path.
            pubCertifikat = New cls_fis_CERTIFIKAT(this_cert, this_mod)
        Catch ex As Exception
            pubCertifikat = New cls_fis_CERTIFIKAT(Nothing, Nothing)
            pubCertifikat.v_ERROR_Msg1 = ex.Message
        End Try
    End Sub

    Public varConfig_MDF_BACKUP As cls_settings_backup_bak
    ''' <summary>
    ''' Without a file, automatic backup on exit is off and the destination is the root of drive C.
    ''' </summary>
    Public Sub Init_Config_MDF_BACKUP()
        Try
            varConfig_MDF_BACKUP = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_MDF_Backup)
        Catch ex As Exception

        End Try
        If varConfig_MDF_BACKUP Is Nothing Then
            varConfig_MDF_BACKUP = Init_Config_Default_MDF_BACKUP()
        End If
    End Sub

    Public varConfig_CSV_BACKUP As cls_settings_backup_csv
    ''' <summary>
    ''' Without a file, CSV backup is off both automatically and on exit, and the interval value is
    ''' 24.
    ''' </summary>
    Public Sub Init_Config_CSV_BACKUP()
        Try
            varConfig_CSV_BACKUP = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_CSV_Backup)
        Catch ex As Exception

        End Try
        If varConfig_CSV_BACKUP Is Nothing Then
            varConfig_CSV_BACKUP = Init_Config_Default_CSV_BACKUP()
        End If
    End Sub

    Public varConfig_AUTOPOREZ As cls_settings_auto_porez
    Public Sub Init_Config_AUTOPOREZ()
        Try
            varConfig_AUTOPOREZ = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_AutoPorez)
        Catch ex As Exception

        End Try
        If varConfig_AUTOPOREZ Is Nothing Then
            varConfig_AUTOPOREZ = Init_Config_Default_AUTOPOREZ()
        End If
    End Sub

    Public varConfig_LISTA_ARTIKALA_FILTER As cls_settings_filtrirani_artikli
    Public Sub Init_Config_LISTA_ARTIKALA_FILTER()
        Try
            varConfig_LISTA_ARTIKALA_FILTER = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ListaArtikalaFilter)
        Catch ex As Exception

        End Try
        If varConfig_LISTA_ARTIKALA_FILTER Is Nothing Then
            varConfig_LISTA_ARTIKALA_FILTER = Init_Config_Default_LISTA_ARTIKALA_FILTER()
        End If
    End Sub
    Public varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK As cls_settings_filtrirani_artikli_placanje_zakljucak
    Public Sub Init_Config_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK()
        Try
            varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ListaArtikalaFilter_Placanje_Zakljucak)
        Catch ex As Exception

        End Try
        If varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK Is Nothing Then
            varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK = Init_Config_Default_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK()
        End If
    End Sub

    Public varConfig_TOUCH_GRUPE_ARTIKLI As cls_settings_touch_grupe_artikli
    ''' <summary>
    ''' Without a file, the touch groups use view index 0 and a group font size of 16.
    ''' </summary>
    Public Sub Init_Config_TOUCH_GRUPE_ARTIKLI()
        Try
            varConfig_TOUCH_GRUPE_ARTIKLI = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_TouchGroupArtikliMain)
        Catch ex As Exception

        End Try
        If varConfig_TOUCH_GRUPE_ARTIKLI Is Nothing Then
            varConfig_TOUCH_GRUPE_ARTIKLI = Init_Config_Default_TOUCH_GRUPE_ARTIKLI()
        End If
    End Sub

    Public varConfig_TOP_ARTIKLI_TOUCH_GROUP As cls_settings_touch_grupe_top_lista
    ''' <summary>
    ''' Without a file, the top articles group is off and set to 30 articles.
    ''' </summary>
    Public Sub Init_Config_TOP_ARTIKLI_TOUCH_GROUP()
        Try
            varConfig_TOP_ARTIKLI_TOUCH_GROUP = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_TopArtikliTouchGroup)
        Catch ex As Exception

        End Try
        If varConfig_TOP_ARTIKLI_TOUCH_GROUP Is Nothing Then
            varConfig_TOP_ARTIKLI_TOUCH_GROUP = Init_Config_Default_TOP_ARTIKLI_TOUCH_GROUP()
        End If
    End Sub

    '-------------------------------------------------------------------------------

    Public str_CONFIG_FILE_NAME_Print As String = "log\bcprint.txt"

    ''' <summary>
    ''' Each of the five e-mail entries is loaded by one of the Init_Config_EMAIL_ routines below,
    ''' into its own class.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_Email_Sender_Prilagodeni As String = "cnfg\email_sender.bps"
    Public str_CONFIG_FILE_NAME_Email_Sender_Predefined As String = "cnfg\email_send_predefined.bps"
    Public str_CONFIG_FILE_NAME_Email_Sender_Settings As String = "cnfg\email_send_settings.bps"
    Public str_CONFIG_FILE_NAME_Email_Recipients As String = "cnfg\email_rec.bps"
    Public str_CONFIG_FILE_NAME_Email_Text As String = "cnfg\email_text.bps"

    Public varConfig_EMAIL_SENDER_PRILAGODENI As cls_settings_email_senders_prilagodeni
    Public Sub Init_Config_EMAIL_SENDER_PRILAGODENI()
        Try
            varConfig_EMAIL_SENDER_PRILAGODENI = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Email_Sender_Prilagodeni)
        Catch ex As Exception

        End Try
        If varConfig_EMAIL_SENDER_PRILAGODENI Is Nothing Then
            varConfig_EMAIL_SENDER_PRILAGODENI = Init_Config_Default_EMAIL_SENDER_PRILAGODENI()
        End If
    End Sub
    Public varConfig_EMAIL_SENDER_PREDEFINED As cls_settings_email_senders_predefined
    Public Sub Init_Config_EMAIL_SENDERS_PREDEFINED()
        Try
            varConfig_EMAIL_SENDER_PREDEFINED = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Email_Sender_Predefined)
        Catch ex As Exception

        End Try
        If varConfig_EMAIL_SENDER_PREDEFINED Is Nothing Then
            varConfig_EMAIL_SENDER_PREDEFINED = Init_Config_Default_EMAIL_SENDERS_PREDEFINED()
        End If
    End Sub
    Public varConfig_EMAIL_RECIPIENTS As cls_settings_email_recipients
    ''' <summary>
    ''' The default recipient object comes with an empty two-column table, so Emails_DTable is not
    ''' Nothing even when no file exists.
    ''' </summary>
    Public Sub Init_Config_EMAIL_RECIPIENTS()
        Try
            varConfig_EMAIL_RECIPIENTS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Email_Recipients)
        Catch ex As Exception

        End Try
        If varConfig_EMAIL_RECIPIENTS Is Nothing Then
            varConfig_EMAIL_RECIPIENTS = Init_Config_Default_EMAIL_RECIPIENTS()
        End If
    End Sub
    Public varConfig_EMAIL_SENDER_SETTINS As cls_settings_email_senders_settings
    ''' <summary>
    ''' The variable is spelled varConfig_EMAIL_SENDER_SETTINS, and any reference has to use that
    ''' spelling.
    ''' </summary>
    Public Sub Init_Config_EMAIL_SENDER_SETTINGS()
        Try
            varConfig_EMAIL_SENDER_SETTINS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Email_Sender_Settings)
        Catch ex As Exception

        End Try
        If varConfig_EMAIL_SENDER_SETTINS Is Nothing Then
            varConfig_EMAIL_SENDER_SETTINS = Init_Config_Default_EMAIL_SENDER_SETTINGS()
        End If
    End Sub
    Public varConfig_EMAIL_TEXT As cls_settings_email_text
    ''' <summary>
    ''' Without a file, the subject and body texts from Init_Config_Default_EMAIL_TEXT are used and
    ''' the five footer lines are empty.
    ''' </summary>
    Public Sub Init_Config_EMAIL_TEXT()
        Try
            varConfig_EMAIL_TEXT = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Email_Text)
        Catch ex As Exception

        End Try
        If varConfig_EMAIL_TEXT Is Nothing Then
            varConfig_EMAIL_TEXT = Init_Config_Default_EMAIL_TEXT()
        End If
    End Sub

    '-------------Touch Screen--------------------
    Public varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD As cls_settings_touch_grupe_artikli_fonts_standard
    ''' <summary>
    ''' The two touch screen font entries are declared next to their variables, not in the file list
    ''' at the top. They are still relative to app_directory.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_TouchScreenArtikliFont_View_Standard As String = "cnfg\touch_artikli_font_standard.bps"
    Public Sub Init_Config_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD()
        Try
            varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_TouchScreenArtikliFont_View_Standard)
        Catch ex As Exception

        End Try
        If varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD Is Nothing Then
            varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD = Init_Config_Default_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD()
        End If
    End Sub
    Public varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA As cls_settings_touch_grupe_artikli_fonts_prosirena
    Public str_CONFIG_FILE_NAME_TouchScreenArtikliFont_View_Prosirena As String = "cnfg\touch_artikli_font_prosirena.bps"
    Public Sub Init_Config_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA()
        Try
            varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_TouchScreenArtikliFont_View_Prosirena)
        Catch ex As Exception

        End Try
        If varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA Is Nothing Then
            varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA = Init_Config_Default_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA()
        End If
    End Sub

    '-------------Nivo cijena, opcije, radno vrijeme--------------------
    Public varConfig_NIVO_CIJENA_OPIS As cls_settings_nivo_cijena_nazivi
    ''' <summary>
    ''' Without a file, the three discount level names come from the str_Nivo_POPUST_ description
    ''' texts.
    ''' </summary>
    Public Sub Init_Config_NIVO_CIJENA_OPIS()
        Try
            varConfig_NIVO_CIJENA_OPIS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Nivo_Cijena_Opis)
        Catch ex As Exception

        End Try
        If varConfig_NIVO_CIJENA_OPIS Is Nothing Then
            varConfig_NIVO_CIJENA_OPIS = Init_Config_Default_NIVO_CIJENA_OPIS()
        End If
    End Sub
    Public varConfig_NIVO_CIJENA_POSTAVKE As cls_settings_nivo_cijena_postavke
    ''' <summary>
    ''' Without a file, every price level option is 0 or False.
    ''' </summary>
    Public Sub Init_Config_NIVO_CIJENA_POSTAVKE()
        Try
            varConfig_NIVO_CIJENA_POSTAVKE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Nivo_Cijena_Postavke)
        Catch ex As Exception

        End Try
        If varConfig_NIVO_CIJENA_POSTAVKE Is Nothing Then
            varConfig_NIVO_CIJENA_POSTAVKE = Init_Config_Default_NIVO_CIJENA_POSTAVKE()
        End If
    End Sub
    Public varConfig_CUSTOM_OPTIONS As cls_settings_custom_options
    ''' <summary>
    ''' Without a file, the four custom options are KALKULATOR, FISKALIZACIJA, NAPOJNICE and
    ''' POPUST_RACUN, in that order.
    ''' </summary>
    Public Sub Init_Config_CUSTOM_OPTIONS()
        Try
            varConfig_CUSTOM_OPTIONS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_CustomOptions)
        Catch ex As Exception

        End Try
        If varConfig_CUSTOM_OPTIONS Is Nothing Then
            varConfig_CUSTOM_OPTIONS = Init_Config_Default_CUSTOM_OPTIONS()
        End If
    End Sub
    Public varConfig_RADNO_VRIJEME As cls_settings_radno_vrijeme
    Public Sub Init_Config_RADNO_VRIJEME()
        Try
            varConfig_RADNO_VRIJEME = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_RadnoVrijeme)
        Catch ex As Exception

        End Try
        If varConfig_RADNO_VRIJEME Is Nothing Then
            varConfig_RADNO_VRIJEME = Init_Config_Default_RADNO_VRIJEME()
        End If
    End Sub
    Public varConfig_POVIJEST_AKTIVNOSTI As cls_settings_sys_povijest_aktivnosti
    ''' <summary>
    ''' Without a file, activity history is tracked. All admin deletion and stock document actions
    ''' are logged, and several waiter actions are not.
    ''' </summary>
    Public Sub Init_Config_POVIJEST_AKTIVNOSTI()
        Try
            varConfig_POVIJEST_AKTIVNOSTI = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_PovijestAktivnosti)
        Catch ex As Exception

        End Try
        If varConfig_POVIJEST_AKTIVNOSTI Is Nothing Then
            varConfig_POVIJEST_AKTIVNOSTI = Init_Config_Default_POVIJEST_AKTIVNOSTI()
        End If
    End Sub
    Public varConfig_WORK_VARIABLES As cls_settings_work_variables
    ''' <summary>
    ''' Without a file, the previous-years check flag is False and the last CSV archive date is the
    ''' fixed early date set in the default builder.
    ''' </summary>
    Public Sub Init_Config_WORK_VARIABLES()
        Try
            varConfig_WORK_VARIABLES = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_WorkVariables)
        Catch ex As Exception

        End Try
        If varConfig_WORK_VARIABLES Is Nothing Then
            varConfig_WORK_VARIABLES = Init_Config_Default_WORK_VARIABLES()
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------------
    'Remote users

    Public Sub Init_Config_REMOTE_USERS(lic_Edit_F1_pressed As Boolean)
        ' Startup step for accountant licences. When lic_Edit_F1_pressed is False and the licence
        ' user type is KNJIGOVODSTVO, the user must pick one client firm from the remote users XML
        ' before the program goes on. The choice fills var_Config_RemoteUser_Object,
        ' var_Config_DBASE_REMOTE_USER_XML, varConfig_LICENCE_REMOTE_USER_XML and
        ' DBNamePrefix_REMOTE_USER_XML. Every way out other than a confirmed choice ends the whole
        ' process with End. Other user types, and a True argument, return at once with nothing
        ' changed.
        Try
            If lic_Edit_F1_pressed = False Then
                ' This reads varConfig_LICENCE_MAIN, so Init_Config_LICENCE must run first. If it
                ' has not, the exception is swallowed by the outer Try and no firm is chosen.
                If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                    ' Get_Config_REMOTE_USERS may already have shown its own error dialog before
                    ' returning Nothing.
                    Dim remote_users_DTable As DataTable = Get_Config_REMOTE_USERS()
                    ' The selector is created before the checks so it is still in scope after the
                    ' inner If, where its result and selected row are read.
                    Dim this_list_selector As New frm_Pub_LIST_SELECT_BIG

                    ' Is Nothing = False is the same test as IsNot Nothing. The branch runs when a
                    ' table came back, whether empty or not.
                    If remote_users_DTable Is Nothing = False Then
                        ' An empty table means the file loaded but holds no active firm, because
                        ' inactive rows are filtered out in Get_Config_REMOTE_USERS. The user is
                        ' told, and the process ends.
                        If remote_users_DTable.Rows.Count = 0 Then
                            Dim thisMSG As New frm_Pub_MESSAGEBOX(msgbox_startup_REMOTE_USER_EMPTY, Enum_MessageBox.MSG_ERROR)
                            thisMSG.ShowDialog()
                            End
                        Else
                            ' The list object holds the table and the view that SetData receives
                            ' below.
                            Dim lista_RemoteUsers_Select As New cls_osn__LIST


                            lista_RemoteUsers_Select.Lista_DTable = remote_users_DTable
                            ' The list works on the table's DefaultView, so any sort or filter
                            ' applied in the list acts on the rows of remote_users_DTable itself.
                            lista_RemoteUsers_Select.Lista_DView = lista_RemoteUsers_Select.Lista_DTable.DefaultView

                            ' The REMOTE_USERS value tells the selector which list it shows. In
                            ' this routine it is set before SetData.
                            this_list_selector.enum_FormSelectBig = Enum_SelectListBig.REMOTE_USERS
                            this_list_selector.SetData(lista_RemoteUsers_Select.Lista_DView)
                            this_list_selector.TopLevel = True
                            ' ShowDialog halts startup here until the user closes the selector.
                            this_list_selector.ShowDialog()


                            ' Cancel, or closing the list any other way, ends the process. Only OK
                            ' reaches the assignments below.
                            If this_list_selector.DialogResult <> Windows.Forms.DialogResult.OK Then
                                End
                            End If

                        End If

                        ' Reached only after the user pressed OK, because the empty-list branch
                        ' and every other dialog result end the process. The database settings and
                        ' the licence both come from the object the selector returns for the
                        ' chosen row.
                        var_Config_RemoteUser_Object = this_list_selector.ResObj
                        ' If the selector returns no object, reading Selected_DB_Obj throws. The
                        ' outer catch then returns with the database, licence and prefix variables
                        ' keeping their earlier values.
                        var_Config_DBASE_REMOTE_USER_XML = var_Config_RemoteUser_Object.Selected_DB_Obj
                        varConfig_LICENCE_REMOTE_USER_XML = var_Config_RemoteUser_Object.Selected_Licence

                        ' The prefix is read from the DB_Prefix cell of the row selected in the
                        ' list. It replaces the "BluePOS_" start value of
                        ' DBNamePrefix_REMOTE_USER_XML.
                        DBNamePrefix_REMOTE_USER_XML = mod_convert_data_DB_To_APP_Get_TEXT(this_list_selector.sel_Row.Cells("DB_Prefix").Value)


                    Else
                        ' Get_Config_REMOTE_USERS returns Nothing both for a missing file and for
                        ' a failed load. After a failed load the user has already seen one message
                        ' with the exception text, and this one follows before the process ends.
                        Dim thisMSG As New frm_Pub_MESSAGEBOX(msgbox_startup_ErrorLoad_RemoteXML, Enum_MessageBox.MSG_ERROR)
                        thisMSG.ShowDialog()
                        End
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loaded by Init_Config_PODESAVANJE_RADA_RACUNI below.
    ''' </summary>
    Public varConfig_RAD_RACUNI As cls_settings_rad_racuni

    Public str_CONFIG_FILE_NAME_Racun_Racun_Last_ID_Watcher As String = "Infragistics2.Win.v10.2.dll"
    ''' <summary>
    ''' Loaded by Init_Config_RACUN_LAST_ID_WATCHER, near the end of the Init routines, from the
    ''' file named just above.
    ''' </summary>
    Public varConfig_RACUN_LAST_ID_WATCHER As cls_settings_racun_last_id_watcher

    Public Sub Init_Config_PODESAVANJE_RADA_RACUNI()
        ' Without a file, decimal quantities are allowed, negative quantities are not, and both
        ' action indexes are 0.
        Try
            varConfig_RAD_RACUNI = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Rad_Racuni)
        Catch ex As Exception

        End Try
        If varConfig_RAD_RACUNI Is Nothing Then
            varConfig_RAD_RACUNI = Init_Config_Default_PODESAVANJE_RADA_RACUNI()
        End If
    End Sub


    Public varConfig_RAD_NARUDZBE As cls_settings_rad_narudzbe
    Public Sub Init_Config_PODESAVANJE_RADA_NARUDZBE()
        ' Without a file, orders are saved to the database and every other order option is off.
        Try
            varConfig_RAD_NARUDZBE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Rad_Narudzbe)
        Catch ex As Exception

        End Try
        If varConfig_RAD_NARUDZBE Is Nothing Then
            varConfig_RAD_NARUDZBE = Init_Config_Default_PODESAVANJE_RADA_NARUDZBE()
        End If
    End Sub
    Public varConfig_RAD_KONZUMACIJE As cls_settings_rad_konzumacije
    Public Sub Init_Config_PODESAVANJE_RADA_KONZUMACIJE()
        Try
            varConfig_RAD_KONZUMACIJE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Rad_Konzumacije)
        Catch ex As Exception

        End Try
        If varConfig_RAD_KONZUMACIJE Is Nothing Then
            varConfig_RAD_KONZUMACIJE = Init_Config_Default_PODESAVANJE_RADA_KONZUMACIJE()
        End If
    End Sub
    Public varConfig_RAD_NAPOJNICE As cls_settings_rad_napojnice
    Public Sub Init_Config_PODESAVANJE_RADA_NAPOJNICE()
        ' Without a file, the tip list mode is 0 and automatic tip payment is off.
        Try
            varConfig_RAD_NAPOJNICE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Rad_Napojnice)
        Catch ex As Exception

        End Try
        If varConfig_RAD_NAPOJNICE Is Nothing Then
            varConfig_RAD_NAPOJNICE = Init_Config_Default_PODESAVANJE_RADA_NAPOJNICE()
        End If
    End Sub
    Public varConfig_TABLICA_RACUN As cls_settings_rad_tablica_racun
    Public Sub Init_Config_PODESAVANJE_RADA_TABLICA_RACUN()
        ' Without a file, the bill table uses font size 18 on PC and 13 on touch screens.
        Try
            varConfig_TABLICA_RACUN = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_TablicaRacun)
        Catch ex As Exception

        End Try
        If varConfig_TABLICA_RACUN Is Nothing Then
            varConfig_TABLICA_RACUN = Init_Config_Default_PODESAVANJE_RADA_TABLICA_RACUN()
        End If
    End Sub


    ' ExternalSystems

    Public str_CONFIG_FILE_NAME_ExtSust_ERacun_Posrednik As String = "cnfg\bps_ext_eracun_posrednik.bps"

    ''' <summary>
    ''' The external system entries from here down are loaded by the Init_Config_EXT_SUSTAVI_ and
    ''' Init_Config_EXTERNAL_ routines below. The ERacun_Posrednik entry declared just above belongs
    ''' to the same group.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_ExtSust_MojERacun As String = "cnfg\bps_ext_mojeracun.bps"
    Public str_CONFIG_FILE_NAME_ExtSust_EPoslovanje As String = "cnfg\bps_ext_eposlovanje.bps"
    Public str_CONFIG_FILE_NAME_ExtSust_IERacuni As String = "cnfg\bps_ext_ieracuni.bps"
    Public str_CONFIG_FILE_NAME_ExtSust_QRkod_cjenik As String = "cnfg\bps_ext_qrkodcjenik.bps"
    Public str_CONFIG_FILE_NAME_ExtSust_GoCrypto As String = "cnfg\bps_ext_gocrypto.bps"
    Public str_CONFIG_FILE_NAME_ExtSust_Lanrera As String = "cnfg\bps_ext_lanrera.bps"
    Public str_CONFIG_FILE_NAME_ExtSust_Solvevo As String = "cnfg\bps_ext_solvevo.bps"
    Public str_CONFIG_FILE_NAME_ExtSust_BluePOS As String = "cnfg\bps_ext_bluepos.bps"

    ''' <summary>
    ''' Loaded by Init_Config_SQL_SERVER_SERVICE in the SYSTEM section.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_SQL_Server_Service As String = "cnfg\sqlserv_service.bps"

    Public str_CONFIG_FILE_NAME_Log_NarudzbaPoruke As String = "log\nar_poruke.txt"

    ''' <summary>
    ''' Seven external system variables are declared together here. The BluePOS and e-invoice
    ''' intermediary variables are declared next to their own routines.
    ''' </summary>
    Public varConfig_EXT_SUSTAVI_MOJ_E_RACUN As cls_settings_ext_sust_moj_e_racun
    Public varConfig_EXT_SUSTAVI_E_POSLOVANJE As cls_settings_ext_sust_eposlovanje
    Public varConfig_EXT_SUSTAVI_IE_RACUNI As cls_settings_ext_sust_ie_racun
    Public varConfig_EXT_SUSTAVI_QR_KOD_CJENIK As cls_settings_ext_sust_cjenik_qr_kod
    Public varConfig_EXT_SUSTAVI_GOCRYPTO As cls_settings_ext_sust_go_crypto
    Public varConfig_EXT_SUSTAVI_LANRERA As cls_settings_ext_sust_lanrera
    Public varConfig_EXT_SUSTAVI_SOLVEVO As cls_settings_ext_sust_solvevo

    ''' <summary>
    ''' Without a file, the user name, password and e-mail are empty strings.
    ''' </summary>
    Public Sub Init_Config_EXT_SUSTAVI_MOJ_E_RACUN()
        Try
            varConfig_EXT_SUSTAVI_MOJ_E_RACUN = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_MojERacun)
        Catch ex As Exception

        End Try
        If varConfig_EXT_SUSTAVI_MOJ_E_RACUN Is Nothing Then
            varConfig_EXT_SUSTAVI_MOJ_E_RACUN = Init_Config_Default_EXT_SUSTAVI_MOJ_E_RACUN()
        End If
    End Sub

    ''' <summary>
    ''' Without a file, the token and the e-mail are empty.
    ''' </summary>
    Public Sub Init_Config_EXT_SUSTAVI_IE_RACUNI()
        Try
            varConfig_EXT_SUSTAVI_IE_RACUNI = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_IERacuni)
        Catch ex As Exception

        End Try
        If varConfig_EXT_SUSTAVI_IE_RACUNI Is Nothing Then
            varConfig_EXT_SUSTAVI_IE_RACUNI = Init_Config_Default_EXT_SUSTAVI_IE_RACUNI()
        End If
    End Sub

    ''' <summary>
    ''' Without a file, the four credential fields, the API key included, are empty strings.
    ''' </summary>
    Public Sub Init_Config_EXT_SUSTAVI_E_POSLOVANJE()
        Try
            varConfig_EXT_SUSTAVI_E_POSLOVANJE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_EPoslovanje)
        Catch ex As Exception

        End Try
        If varConfig_EXT_SUSTAVI_E_POSLOVANJE Is Nothing Then
            varConfig_EXT_SUSTAVI_E_POSLOVANJE = Init_Config_Default_EXT_SUSTAVI_E_POSLOVANJE()
        End If
    End Sub
    Public Sub Init_Config_EXT_SUSTAVI_QR_KOD_CJENIK()
        Try
            varConfig_EXT_SUSTAVI_QR_KOD_CJENIK = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_QRkod_cjenik)
        Catch ex As Exception

        End Try
        If varConfig_EXT_SUSTAVI_QR_KOD_CJENIK Is Nothing Then
            varConfig_EXT_SUSTAVI_QR_KOD_CJENIK = Init_Config_Default_EXT_SUSTAVI_QR_KOD_CJENIK()
        End If
    End Sub
    Public Sub Init_Config_EXT_SUSTAVI_LANRERA()
        Try
            varConfig_EXT_SUSTAVI_LANRERA = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_Lanrera)
        Catch ex As Exception

        End Try
        If varConfig_EXT_SUSTAVI_LANRERA Is Nothing Then
            varConfig_EXT_SUSTAVI_LANRERA = Init_Config_Default_EXT_SUSTAVI_LANRERA()
        End If
    End Sub
    Public Sub Init_Config_EXT_SUSTAVI_GOCRYPTO()
        Try
            varConfig_EXT_SUSTAVI_GOCRYPTO = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_GoCrypto)
        Catch ex As Exception

        End Try
        If varConfig_EXT_SUSTAVI_GOCRYPTO Is Nothing Then
            varConfig_EXT_SUSTAVI_GOCRYPTO = Init_Config_Default_EXT_SUSTAVI_GOCRYPTO()
        End If
    End Sub
    Public Sub Init_Config_EXT_SUSTAVI_SOLVEVO()
        Try
            varConfig_EXT_SUSTAVI_SOLVEVO = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_Solvevo)
        Catch ex As Exception

        End Try
        If varConfig_EXT_SUSTAVI_SOLVEVO Is Nothing Then
            varConfig_EXT_SUSTAVI_SOLVEVO = Init_Config_Default_EXT_SUSTAVI_SOLVEVO()
        End If
    End Sub
    Public varConfig_EXTERNAL_BLUEPOS As cls_settings_ext_sust_bluepos
    ''' <summary>
    ''' Without a file, the table of other BluePOS databases has its seven columns and no rows.
    ''' </summary>
    Public Sub Init_Config_EXTERNAL_BLUEPOS()
        Try
            varConfig_EXTERNAL_BLUEPOS = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_BluePOS)
        Catch ex As Exception

        End Try
        If varConfig_EXTERNAL_BLUEPOS Is Nothing Then
            varConfig_EXTERNAL_BLUEPOS = Init_Config_Default_EXTERNAL_BLUEPOS()
        End If
    End Sub

    Public varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK As cls_settings_ext_sust_eracun_posrednik
    ''' <summary>
    ''' Without a file, no e-invoice provider is chosen: the index is BEZ_PROVIDERA and the name is
    ''' empty.
    ''' </summary>
    Public Sub Init_Config_EXTERNAL_ERACUN_POSREDNIK()
        Try
            varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_ERacun_Posrednik)
        Catch ex As Exception

        End Try
        If varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK Is Nothing Then
            varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK = Init_Config_Default_EXTERNAL_ERACUN_POSREDNIK()
        End If
    End Sub


    '------------SYSTEM-----------------

    Public varConfig_SQL_SERVER_SERVICE As cls_settings_sql_service
    ''' <summary>
    ''' Without a file, the service is not started by hand, and its name matches the SQLEXPRESS
    ''' instance of the default connection.
    ''' </summary>
    Public Sub Init_Config_SQL_SERVER_SERVICE()
        Try
            varConfig_SQL_SERVER_SERVICE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Server_Service)
        Catch ex As Exception

        End Try
        If varConfig_SQL_SERVER_SERVICE Is Nothing Then
            varConfig_SQL_SERVER_SERVICE = Init_Config_Default_SQL_SERVER_SERVICE()
        End If
    End Sub

    Public varConfig_IZVJESCA_KNJIGOVODJA As cls_settings_ext_sust_knjig_izvjestaji
    Public str_CONFIG_FILE_NAME_IzvjescaKnjigovodja As String = "cnfg\bpos_izvj_knjigovodja.bps"

    ''' <summary>
    ''' Without a file, the accountant report selection from
    ''' Init_Config_Default_IZVJESCA_KNJIGOVODJA applies.
    ''' </summary>
    Public Sub Init_Config_IZVJESCA_KNJIGOVODJA()
        Try
            varConfig_IZVJESCA_KNJIGOVODJA = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_IzvjescaKnjigovodja)
        Catch ex As Exception

        End Try
        If varConfig_IZVJESCA_KNJIGOVODJA Is Nothing Then
            varConfig_IZVJESCA_KNJIGOVODJA = Init_Config_Default_IZVJESCA_KNJIGOVODJA()
        End If
    End Sub

    ''' <summary>
    ''' This entry sits with its variable and routine, not in the file list at the top.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_ERacun_Postavke As String = "cnfg\bpos_eracun_postavke.bps"
    Public varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE As cls_settings_ext_sust_eracun_postavke
    ''' <summary>
    ''' Without a file, the due date offset is 7 days and the delivery date offset is 0.
    ''' </summary>
    Public Sub Init_Config_ERACUN_POSTAVKE()
        Try
            varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_ERacun_Postavke)
        Catch ex As Exception

        End Try
        If varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE Is Nothing Then
            varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE = Init_Config_Default_ERACUN_POSTAVKE()
        End If
    End Sub

    ''' <summary>
    ''' Loads the last receipt id watcher into varConfig_RACUN_LAST_ID_WATCHER, with the same
    ''' load-or-default steps as the other routines.
    ''' </summary>
    Public Sub Init_Config_RACUN_LAST_ID_WATCHER()
        Try
            varConfig_RACUN_LAST_ID_WATCHER = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_Racun_Racun_Last_ID_Watcher)
        Catch ex As Exception

        End Try
        If varConfig_RACUN_LAST_ID_WATCHER Is Nothing Then
            varConfig_RACUN_LAST_ID_WATCHER = Init_Config_Default_RACUN_LAST_ID_WATCHER()
        End If
    End Sub

    '------------DEFAULT objects------------------------------
    Public Function Init_Config_Default_SUPER_ADMIN() As cls_settings_sys_osnovno
        ' Four SupAdm_ switches are set. Deleting orders is allowed, and the other three are off.
        ' All remaining fields keep the class's initial values.
        Dim local_OBJ As New cls_settings_sys_osnovno
        local_OBJ.SupAdm_NARUDZBE_BRISANJE = True
        local_OBJ.SupAdm_OTVORENI_RACUNI_PRISTUP = False
        local_OBJ.SupAdm_KALKULACIJA_ARTIKLA_UKLJUCUJE_NEAKTIVNE_ARTIKLE = False
        local_OBJ.SupAdm_LANRERA_PRIMKE_KNJIGOVODSTVENA_VERZIJA = False

        Return local_OBJ
    End Function
    Public Function Init_Config_Default_MASTER() As cls_settings_master


        Dim local_OBJ As New cls_settings_master

        ' All seven index fields start at -1.
        local_OBJ.v_Ping_ID = -1
        local_OBJ.v_master_Index_PING = -1
        local_OBJ.v_master_Index_HELENA = -1
        local_OBJ.v_master_Index_MESSAGE = -1
        local_OBJ.v_master_Index_UPDATE = -1
        local_OBJ.v_master_Index_DUGOVANJE = -1
        local_OBJ.v_master_Index_LICENCA = -1

        local_OBJ.v_master_Var_MESSAGE = ""
        local_OBJ.v_master_Var_DATE_UPDATE = Nothing
        local_OBJ.v_master_Var_DATE_LIC_START = Nothing
        local_OBJ.v_master_Var_DATE_LIC_END = Nothing
        local_OBJ.v_master_Var_DATE_DUGOVANJE_EXPIRE = Nothing


        local_OBJ.v_master_Var_ACTUAL_VERSION = ""


        ' The ping time starts at the moment the default is built, not at an unset value.
        local_OBJ.v_master_Var_CLIENT_PING_TIME = Now


        Return local_OBJ
    End Function

    Public Function Init_Config_Default_LICENCE() As cls_settings_licence
        ' With no licence file, the program runs as an inactive BLAGAJNA TOUCH licence. Every
        ' feature is off and all object and company texts are empty.
        Dim local_OBJ As New cls_settings_licence

        local_OBJ.v_ID = 0
        local_OBJ.var_Distributer_ID = 0
        local_OBJ.var_Distributer_OIB = ""
        local_OBJ.var_Distributer_Osoba = ""
        local_OBJ.var_Distributer_Tvrtka = ""
        local_OBJ.var_Distributer_Password = ""

        local_OBJ.var_MAIN_HW_ID_CALCULATED = ""
        local_OBJ.var_MAIN_ACTIVATION_CODE = ""
        local_OBJ.var_MAIN_REGISTRATION_DATE = Nothing
        local_OBJ.var_MAIN_PROGRAM_TEXT = ""
        ' Each enum is set together with its text constant, str_TOUCH and str_BLAGAJNA, so the
        ' pair agrees.
        local_OBJ.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH
        local_OBJ.var_PROGRAM_TYPE_TEXT = str_TOUCH
        local_OBJ.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA
        local_OBJ.var_PROGRAM_KORISNIK_TYPE_TEXT = str_BLAGAJNA
        ' Status 0 is paired with the text str_NEAKTIVNO.
        local_OBJ.var_PROGRAM_STATUS_ENUM = 0
        local_OBJ.var_PROGRAM_STATUS_TEXT = str_NEAKTIVNO
        local_OBJ.var_PROGRAM_VERZIJA_TEXT = ""
        local_OBJ.var_PROGRAM_INCLUDE_TEXT = ""
        ' All four PROGRAM_USE_ feature switches and the demo flag are off.
        local_OBJ.var_PROGRAM_USE_TABLES = False
        local_OBJ.var_PROGRAM_USE_NARUDZBA = False
        local_OBJ.var_PROGRAM_USE_SKLADISTE = False
        local_OBJ.var_PROGRAM_USE_ANDROID_SERVER = False
        local_OBJ.var_ADD_DEMO = False

        ' All twenty object, company, contact and note texts are set to empty strings.
        local_OBJ.str_CONFIG_ObjectType = ""
        local_OBJ.str_CONFIG_ObjectName = ""
        local_OBJ.str_CONFIG_ObjectAddress_Name = ""
        local_OBJ.str_CONFIG_ObjectAddress_Broj = ""
        local_OBJ.str_CONFIG_ObjectPlace_Name = ""
        local_OBJ.str_CONFIG_ObjectPlace_PostanskiBroj = ""
        local_OBJ.str_CONFIG_CompanyName = ""
        local_OBJ.str_CONFIG_CompanyAddress_Name = ""
        local_OBJ.str_CONFIG_CompanyAddress_Broj = ""
        local_OBJ.str_CONFIG_CompanyPlace_Name = ""
        local_OBJ.str_CONFIG_CompanyPlace_PostanskiBroj = ""
        local_OBJ.str_CONFIG_CompanyDirector = ""
        local_OBJ.str_CONFIG_CompanyOIB = ""
        local_OBJ.str_CONFIG_CompanyIBAN = ""
        local_OBJ.str_CONFIG_CompanyTel = ""
        local_OBJ.str_CONFIG_CompanyFax = ""
        local_OBJ.str_CONFIG_Kontakt_Name = ""
        local_OBJ.str_CONFIG_Kontakt_Mob = ""
        local_OBJ.str_CONFIG_Kontakt_Email = ""
        local_OBJ.str_CONFIG_Napomena = ""
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_MAIN() As cls_settings_rad_osnovno
        Dim local_OBJ As New cls_settings_rad_osnovno
        ' The toolbar on forms and multiple starts are off, and the background image is on.
        local_OBJ.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = False
        local_OBJ.varConfig_BLUEPOS_MULTI_START = False
        local_OBJ.varConfig_BLUEPOS_POZADINSKA_SLIKA = True
        local_OBJ.varConfig_BLUEPOS_BARCODE_TYPE = 1
        local_OBJ.varConfig_BLUEPOS_DODATNI_SATI_NADNEVKA = 4
        ' The exit command text defaults to exit, and the automatic unit defaults to kom.
        local_OBJ.varConfig_BLUEPOS_NAREDBA_IZLAZ = "exit"
        local_OBJ.varConfig_BLUEPOS_JMJ_AUTO = "kom"
        ' The fiscalization check on start and exit and the PDV group check are both on.
        local_OBJ.varConfig_FISKALIZACIJA_ON_START_EXIT = True
        local_OBJ.varConfig_FISKALIZACIJA_PROVJERA_PDV_GRUPA = True

        local_OBJ.varConfig_KONOBAR_AUTOLOGIN = 0
        local_OBJ.varConfig_KONOBAR_ODABIR_OSOBE_BEZ_RF_ID = True
        local_OBJ.varConfig_KONOBAR_STOLOVI_PRIKAZ_NAPOMENE = False
        local_OBJ.varConfig_KONOBAR_AUTO_PONISTAVANJE_KORISTENJA_OTVORENOG_RACUNA = False
        local_OBJ.varConfig_KONOBAR_IZVJESTAJ_GOTO_LOGIN = False

        ' The OIB check for companies is on by default.
        local_OBJ.varConfig_TVRTKE_PROVJERA_OIB = True
        local_OBJ.varConfig_POLOG_INFO_NA_POKRETANJU = False
        local_OBJ.varConfig_POLOG_AUTOMATSKI = -1

        ' List font sizes are 9 for general and warehouse document lists and 8 for bills and
        ' offers.
        local_OBJ.varConfig_FONT_SIZE_LIST_OSNOVNO = 9
        local_OBJ.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE = 8
        local_OBJ.varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI = 9

        local_OBJ.varConfig_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA = 0
        ' The PDV percentage used when stock state is transferred defaults to 25.
        local_OBJ.varConfig_SKLADISTE_PREBACIVANJE_STANJA_PDV_POSTOTAK = 25
        local_OBJ.varConfig_SKLADISTE_PRIMKA_NEGATIVNA_KOLICINA = False
        local_OBJ.varConfig_SKLADISTE_PRIMKA_SISTEMSKI_BROJ_IZMJENA = True
        local_OBJ.varConfig_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE = False
        local_OBJ.varConfig_SKLADISTE_PRIMKA_UNOS_SIROVINA_TROSAK = False

        Return local_OBJ
    End Function
    Public Function Init_Config_Default_LANGUAGE() As cls_settings_language
        Dim local_OBJ As New cls_settings_language
        local_OBJ.Language_Index = 1
        Return local_OBJ
    End Function

    ''' <summary>
    ''' Waiter permissions. The manager part below uses the same class with its own file, so the two
    ''' sets of defaults must be kept field for field in step.
    ''' </summary>
    Public Function Init_Config_Default_KONOBARSKI_DIO() As cls_settings_konobar
        Dim local_OBJ As New cls_settings_konobar
        local_OBJ.var_CONFIG_Konobar_LOGIN_SIFRA = True
        local_OBJ.var_CONFIG_Konobar_LOGIN_KARTICE = True
        local_OBJ.var_CONFIG_Konobar_RACUN_LISTA = 2
        local_OBJ.var_CONFIG_Konobar_RACUN_STORNIRANJE = True
        local_OBJ.var_CONFIG_Konobar_RACUN_IZMJENA_VRSTE_PLACANJA = True
        local_OBJ.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK = True
        local_OBJ.var_CONFIG_Konobar_RACUN_POPUST_POPUSTNE_CIJENE = False
        local_OBJ.var_CONFIG_Konobar_RACUN_ARTIKAL_CIJENA = False
        local_OBJ.var_CONFIG_Konobar_RACUN_UKUPAN_IZNOS = False
        local_OBJ.var_CONFIG_Konobar_RACUN_NAKNADNI_ISPIS = False
        local_OBJ.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA = False
        local_OBJ.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 0
        local_OBJ.var_CONFIG_Konobar_OTVORENI_RACUN_IZMJENA_STAVKI = False
        local_OBJ.var_CONFIG_Konobar_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_PONISTAVANJE = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI = False
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_CIJENA_NARUCENIH_STAVKI = False
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI = False
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_ISPIS_KOPIJE_NARUDZBE = False
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_PORUKA = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_ISPIS_UKUPNE_NARUDZBE = False
        local_OBJ.var_CONFIG_Konobar_KONZUMACIJA_BRISANJE = False
        local_OBJ.var_CONFIG_Konobar_KONZUMACIJA_POPUST_NA_RACUN = False
        ' Waiters see their own daily turnover and the total, plus the tips and turnover-with-tips
        ' reports for themselves. The other daily reports are off.
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_KONOBARA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_UKUPNO = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_PO_DANIMA = False
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA = False
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA_ZA_KONOBARA = False
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE_ZA_KONOBARA = False
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE = False
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE_ZA_KONOBARA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE = False
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_ZA_KONOBARA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE = False
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_PRIMKE = 0
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_IZDATNICE = 0
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_OTPISI = 0
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_INVENTURE = 0
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_PREGLED = False
        ' Of the option switches, waiters keep the fiscalization status and persons. The other
        ' five are off.
        local_OBJ.var_CONFIG_Konobar_OPTION_FISKALIZACIJA_STATUS = True
        local_OBJ.var_CONFIG_Konobar_OPTION_PONUDE = False
        local_OBJ.var_CONFIG_Konobar_OPTION_SISTEMSKI_POPUST = False
        local_OBJ.var_CONFIG_Konobar_OPTION_TVRKTE = False
        local_OBJ.var_CONFIG_Konobar_OPTION_OSOBE = True
        local_OBJ.var_CONFIG_Konobar_OPTION_ARTIKLI = False
        local_OBJ.var_CONFIG_Konobar_OPTION_DNEVNI_POLOG = False
        Return local_OBJ
    End Function
    ''' <summary>
    ''' Compared with the waiter defaults, this turns on price, total and discount-price changes,
    ''' reprints, open-bill assignment, item edits, all reports, offers and the remaining options.
    ''' It uses 2 instead of 0 for the four warehouse fields and 1 instead of 0 for access to all
    ''' tables.
    ''' </summary>
    Public Function Init_Config_Default_VODITELJSKI_DIO() As cls_settings_konobar
        Dim local_OBJ As New cls_settings_konobar
        local_OBJ.var_CONFIG_Konobar_LOGIN_SIFRA = True
        local_OBJ.var_CONFIG_Konobar_LOGIN_KARTICE = True
        local_OBJ.var_CONFIG_Konobar_RACUN_LISTA = 2
        local_OBJ.var_CONFIG_Konobar_RACUN_STORNIRANJE = True
        local_OBJ.var_CONFIG_Konobar_RACUN_IZMJENA_VRSTE_PLACANJA = True
        local_OBJ.var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK = True
        local_OBJ.var_CONFIG_Konobar_RACUN_POPUST_POPUSTNE_CIJENE = True
        local_OBJ.var_CONFIG_Konobar_RACUN_ARTIKAL_CIJENA = True
        local_OBJ.var_CONFIG_Konobar_RACUN_UKUPAN_IZNOS = True
        local_OBJ.var_CONFIG_Konobar_RACUN_NAKNADNI_ISPIS = True
        local_OBJ.var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA = True
        local_OBJ.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA = 1
        local_OBJ.var_CONFIG_Konobar_OTVORENI_RACUN_IZMJENA_STAVKI = True
        local_OBJ.var_CONFIG_Konobar_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_PONISTAVANJE = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_CIJENA_NARUCENIH_STAVKI = True
        ' This is the one manager switch left False, the same as in the waiter default.
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI = False
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_ISPIS_KOPIJE_NARUDZBE = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_PORUKA = True
        local_OBJ.var_CONFIG_Konobar_NARUDZBE_ISPIS_UKUPNE_NARUDZBE = True
        local_OBJ.var_CONFIG_Konobar_KONZUMACIJA_BRISANJE = True
        local_OBJ.var_CONFIG_Konobar_KONZUMACIJA_POPUST_NA_RACUN = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_KONOBARA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_UKUPNO = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_PO_DANIMA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA_ZA_KONOBARA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE_ZA_KONOBARA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE_ZA_KONOBARA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_ZA_KONOBARA = True
        local_OBJ.var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE = True
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_PRIMKE = 2
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_IZDATNICE = 2
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_OTPISI = 2
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_INVENTURE = 2
        local_OBJ.var_CONFIG_Konobar_SKLADISTE_PREGLED = True
        local_OBJ.var_CONFIG_Konobar_OPTION_FISKALIZACIJA_STATUS = True
        local_OBJ.var_CONFIG_Konobar_OPTION_PONUDE = True
        local_OBJ.var_CONFIG_Konobar_OPTION_SISTEMSKI_POPUST = True
        local_OBJ.var_CONFIG_Konobar_OPTION_TVRKTE = True
        local_OBJ.var_CONFIG_Konobar_OPTION_OSOBE = True
        local_OBJ.var_CONFIG_Konobar_OPTION_ARTIKLI = True
        local_OBJ.var_CONFIG_Konobar_OPTION_DNEVNI_POLOG = True
        Return local_OBJ
    End Function


    Public Function Init_Config_Default_IZGLED_RACUNA() As cls_settings_print_izgled_racuna
        Dim local_OBJ As New cls_settings_print_izgled_racuna
        ' Header and footer are centred. Of the header extras, the owner is shown and the
        ' telephone and fax are not.
        local_OBJ.var_CONFIG_Printer_CENTERED_HEADER = True
        local_OBJ.var_CONFIG_Printer_CENTERED_BOTTOM = True
        local_OBJ.var_CONFIG_Printer_HEADER_SHOW_COMPANY_VLASNIK = True
        local_OBJ.var_CONFIG_Printer_HEADER_SHOW_COMPANY_TEL = False
        local_OBJ.var_CONFIG_Printer_HEADER_SHOW_COMPANY_FAX = False
        local_OBJ.var_CONFIG_Printer_SHOW_KONOBAR_NAME = False
        local_OBJ.var_CONFIG_Printer_SHOW_STOL_NUMBER = False
        local_OBJ.var_CONFIG_Printer_SHOW_STOL_NAME = False
        local_OBJ.var_CONFIG_Printer_SHOW_KASA = False
        local_OBJ.var_CONFIG_Printer_SHOW_OSOBA = False
        local_OBJ.var_CONFIG_Printer_SHOW_NAPOMENA = False
        ' The copy marking and the PLAVO info line are on. The three representation fields are
        ' off.
        local_OBJ.var_CONFIG_Printer_SHOW_KOPIJA_RACUNA = True
        local_OBJ.var_CONFIG_Printer_SHOW_PLAVO_INFO = True
        local_OBJ.var_CONFIG_Printer_SHOW_REPREZENTACIJA_POTPIS = False
        local_OBJ.var_CONFIG_Printer_SHOW_REPREZENTACIJA_IME_GOSTA = False
        local_OBJ.var_CONFIG_Printer_SHOW_REPREZENTACIJA_ODOBRIO = False
        local_OBJ.var_CONFIG_Printer_SHOW_POPUST = True
        local_OBJ.var_CONFIG_Printer_SHOW_REKAPITULACIJA_POREZA = True
        local_OBJ.var_CONFIG_Printer_ARTIKLI_RACUNA_2_LINIJE = False
        local_OBJ.var_CONFIG_Printer_FISKALIZACIJA_ZKI_JIR_2_LINIJE = False
        ' The QR code size and position are stored as index values, 0 and 3.
        local_OBJ.var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_VELICINA = 0
        local_OBJ.var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_POZICIJA = 3
        local_OBJ.var_CONFIG_Printer_PRINT_RACUN_DUPLO = False
        local_OBJ.var_CONFIG_Printer_PRINT_RACUN_DUPLO_REPREZENTACIJA = False
        local_OBJ.var_CONFIG_Printer_PRINT_RACUN_PRINERI_NARUDZBA = False
        local_OBJ.var_CONFIG_Printer_AUTO_LADICA = False
        local_OBJ.var_CONFIG_Printer_PRINT_OPTIONS_ZA_RACUN = False
        local_OBJ.var_CONFIG_Printer_PRINT_OPTIONS_VIRMANSKI_RACUN = False
        local_OBJ.var_CONFIG_Printer_SHOW_IMAGE_LOGO = False
        local_OBJ.var_CONFIG_Printer_SHOW_IMAGE_BILL = False
        ' Of the three images, the barcode is printed by default and the logo and receipt image
        ' are not.
        local_OBJ.var_CONFIG_Printer_SHOW_IMAGE_BARCODE = True

        local_OBJ.var_CONFIG_Printer_GRUPIRANJE_STAVKI = False

        ' The logo and the receipt image share a 130 by 70 box. The barcode is 110 by 15, and the
        ' QR code is 60 by 60.
        local_OBJ.var_CONFIG_Printer_LOGO_WIDTH = 130
        local_OBJ.var_CONFIG_Printer_LOGO_HEIGHT = 70
        local_OBJ.var_CONFIG_Printer_BILL_IMAGE_WIDTH = 130
        local_OBJ.var_CONFIG_Printer_BILL_IMAGE_HEIGHT = 70
        local_OBJ.var_CONFIG_Printer_BARCODE_WIDTH = 110
        local_OBJ.var_CONFIG_Printer_BARCODE_HEIGHT = 15
        local_OBJ.var_CONFIG_Printer_QRCODE_WIDTH = 60
        local_OBJ.var_CONFIG_Printer_QRCODE_HEIGHT = 60

        local_OBJ.var_CONFIG_Printer_SHOW_VALJANOST_RACUNA = 0
        local_OBJ.var_CONFIG_Printer_A4_PRINT_FORMAT = 0

        ' The first closing line has a fixed thank-you text, and the second and third are empty.
        local_OBJ.var_CONFIG_Printer_TEXT_ZAVRSNI_1 = "HVALA NA POVJERENJU"
        local_OBJ.var_CONFIG_Printer_TEXT_ZAVRSNI_2 = ""
        local_OBJ.var_CONFIG_Printer_TEXT_ZAVRSNI_3 = ""
        local_OBJ.var_CONFIG_Printer_TEXT_FOOTER_A4 = ""
        local_OBJ.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN = ""
        local_OBJ.var_CONFIG_Printer_TEXT_VIRMAN_R1_TEXT = ""
        ' The validity text is filled in although SHOW_VALJANOST_RACUNA is 0 above, so the text is
        ' ready if that option is changed.
        local_OBJ.var_CONFIG_Printer_TEXT_VALJANOST_RACUNA = "Račun je pravovaljan bez potpisa i pečata jer je izdan digitalnim putem."

        Return local_OBJ
    End Function
    Public Function Init_Config_Default_IZGLED_NARUDZBE() As cls_settings_print_izgled_narudzbe
        Dim local_OBJ As New cls_settings_print_izgled_narudzbe
        local_OBJ.var_CONFIG_Print_NARUDZBA_HEADER_NORMAL = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_NASLOV_BOLD = True
        local_OBJ.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_DNEVNI = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_SHOW_BROJ_UKUPNI = False
        ' Delivery location, waiter name and table use 1 and the waiter mark uses 0. These options
        ' are Integers, not Booleans.
        local_OBJ.var_CONFIG_Print_NARUDZBA_SHOW_LOKACIJA_ISPORUKE = 1
        local_OBJ.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_OZNAKA = 0
        local_OBJ.var_CONFIG_Print_NARUDZBA_SHOW_KONOBAR_NAME = 1
        local_OBJ.var_CONFIG_Print_NARUDZBA_SHOW_STOL = 1
        local_OBJ.var_CONFIG_Print_NARUDZBA_SHOW_CIJENA = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_STAVKE_VISE_LINIJA = True
        local_OBJ.var_CONFIG_Print_NARUDZBA_STAVKE_2_REDA = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_EXTRA_SPACE_ON_BOTTOM = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_BROJ_KOPIJA = 0
        local_OBJ.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA = True
        local_OBJ.var_CONFIG_Print_NARUDZBA_ISPIS_PONISTAVANJA_PREKO_ANDROIDA = True
        local_OBJ.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA = 0
        local_OBJ.var_CONFIG_Print_NARUDZBA_FONT_STAVKI = 3 'NORMAL
        local_OBJ.var_CONFIG_Print_NARUDZBA_FONT_STAVKI_VEZANE = 1 'BOLD_1

        local_OBJ.var_CONFIG_Print_NARUDZBA_UKUPNA_GRUPIRANJE_STAVKI = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_UKUPNA_PROSTOR_ZA_POTPIS = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_UKUPNA_EXTRA_SPACE_ON_BOTTOM = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_UKUPNA_NAPOMENA = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKA_NAPOMENA = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_UKUPNA_SHOW_CIJENA = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_UKUPNA_NASLOV_KONTROLNI_ISPIS = False
        local_OBJ.var_CONFIG_Print_NARUDZBA_UKUPNA_STAVKE_2_REDA = False

        ' No specific table is set: the number is 0 and the upper text is empty.
        local_OBJ.var_CONFIG_Print_STOL_SPECIFICNI_BROJ = 0
        local_OBJ.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT = ""
        local_OBJ.var_CONFIG_Print_STOL_SPECIFICNI_GORNJI_TEXT_FONT = 1

        Return local_OBJ
    End Function

    Public Function Init_Config_Default_IZGLED_PONUDE() As cls_settings_print_izgled_ponude
        Dim local_OBJ As New cls_settings_print_izgled_ponude
        local_OBJ.var_CONFIG_Printer_SHOW_NAPOMENA = False
        ' The first two closing lines say that taxes are included in the prices and that the offer
        ' is for information only.
        local_OBJ.var_CONFIG_Printer_TEXT_ZAVRSNI_1 = "PDV i PNP porezi su uračunati u cijene ponude."
        local_OBJ.var_CONFIG_Printer_TEXT_ZAVRSNI_2 = "Ova ponuda je informativnog karaktera i ne služi za odbitak pretporeza."
        local_OBJ.var_CONFIG_Printer_TEXT_ZAVRSNI_3 = ""

        local_OBJ.var_CONFIG_Printer_SHOW_IMAGE_BARCODE = True

        Return local_OBJ
    End Function

    Public Function Init_Config_Default_IZGLED_KONZUMACIJE() As cls_settings_print_izgled_konzumacije
        Dim local_OBJ As New cls_settings_print_izgled_konzumacije
        ' Consumption slips go to the printer without signature, duplicate, person or price.
        local_OBJ.var_CONFIG_Printer_KONZUMACIJA_ISPIS_NA_PRINTER = True
        local_OBJ.var_CONFIG_Printer_KONZUMACIJA_SHOW_POTPIS = False
        local_OBJ.var_CONFIG_Printer_KONZUMACIJA_DUPLI_ISPIS = False
        local_OBJ.var_CONFIG_Printer_KONZUMACIJA_PRIKAZ_OSOBE1 = False
        local_OBJ.var_CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA = False
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_PRINT_OPTIONS() As cls_settings_print_izvjestaji
        Dim local_OBJ As New cls_settings_print_izvjestaji
        ' Print time and taxes are shown on reports. The graph, article code and two-line options
        ' are off.
        local_OBJ.Config_SHOW_VRIJEME_ISPISA = True
        local_OBJ.Config_SHOW_GRAF_A4 = False
        local_OBJ.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = False
        local_OBJ.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = False
        local_OBJ.Config_SHOW_POREZI = True
        local_OBJ.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = False
        ' Pause values for auto-printing are 1 for bill lists and 3 for daily material reports.
        local_OBJ.Config_AUTOPRINT_SLEEP_LISTA_RACUNA = 1
        local_OBJ.Config_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO = 3
        local_OBJ.Config_FIN_KONOBARI_PLACANJA_INDEX = 0
        local_OBJ.Config_FIN_KASE_PLACANJA_INDEX = 0
        ' PDF and XLS files are not opened after printing.
        local_OBJ.Config_OPEN_FILE_AFTER_PRINT_PDF = False
        local_OBJ.Config_OPEN_FILE_AFTER_PRINT_XLS = False
        local_OBJ.Config_TEXT_ZAGLAVLJE_1 = ""
        local_OBJ.Config_TEXT_ZAGLAVLJE_2 = ""
        Return local_OBJ
    End Function


    ''' <summary>
    ''' The Android and main receipt printers share cls_settings_printer_pos_racun but use separate
    ''' files and separate default routines with identical values. A changed default has to be made
    ''' in both.
    ''' </summary>
    Public Function Init_Config_Default_PrintInfoObj_Android() As cls_settings_printer_pos_racun
        Dim local_OBJ As New cls_settings_printer_pos_racun

        ' The printer interface starts as FILE, with -1 marking id, port, speed and code page as
        ' not chosen.
        local_OBJ.CurrentPRINTER_INTERFACE = Enum_PrintInterface.FILE
        local_OBJ.CurrentPRINTER_ID = -1
        local_OBJ.CurrentPRINTER_NAME = ""
        local_OBJ.CurrentPRINTER_OPIS = ""
        local_OBJ.CurrentPRINTER_PORT = -1
        local_OBJ.CurrentPRINTER_PORT_SPEED = -1
        local_OBJ.CurrentPRINTER_PrintDelay_ms = 0
        local_OBJ.CurrentPRINTER_KODNA_STRANICA = -1
        local_OBJ.CurrentPRINTER_CORRECT_CHARS = False
        local_OBJ.CurrentPRINTER_BR_PRAZNIH_LINIJA = 4

        ' All five control strings and their five source strings are empty, so no printer commands
        ' are set until the printer is configured.
        local_OBJ.PrintSettingsObj.CONTROL_TextNormal = ""
        local_OBJ.PrintSettingsObj.CONTROL_TextBold_1 = ""
        local_OBJ.PrintSettingsObj.CONTROL_TextBold_2 = ""
        local_OBJ.PrintSettingsObj.CONTROL_Ladica = ""
        local_OBJ.PrintSettingsObj.CONTROL_Rezac = ""

        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_TextNormal = ""
        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = ""
        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = ""
        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_Ladica = ""
        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_Rezac = ""

        ' Every normal-text layout fills the same 48 characters. Left and right: 30 + 18. Three
        ' columns: 25 + 11 + 12. Four columns: 25 + 7 + 7 + 9. Right-hand four columns: 16 + 10 +
        ' 10 + 12. A changed width needs a matching change elsewhere in its group to keep the sum
        ' at the total.
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = 48
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = 30
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = 18
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = 25
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = 11
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = 12

        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = 25
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = 7
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = 7
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = 9
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = 16
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = 10
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = 10
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = 12

        ' Both bold sizes use the same 48 = 30 + 18 split as normal text.
        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = 48
        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = 30
        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = 18

        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = 48
        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = 30
        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = 18

        'ovo nema grananja, nema FONT SIZE ni nista. Potrebni su nam samo:
        '   - print_name
        '   - sirina papira
        local_OBJ.WinCurrentPRINTER_Name = ""
        ' The normal, bold 1 and bold 2 fonts use the same face at sizes 9, 12 and 14.
        local_OBJ.WinCurrentPRINTER_FontNormal_NAME = "Microsoft Sans Serif"
        local_OBJ.WinCurrentPRINTER_FontNormal_Size = 9
        local_OBJ.WinCurrentPRINTER_FontBold1_NAME = "Microsoft Sans Serif"
        local_OBJ.WinCurrentPRINTER_FontBold1_Size = 12
        local_OBJ.WinCurrentPRINTER_FontBold2_NAME = "Microsoft Sans Serif"
        local_OBJ.WinCurrentPRINTER_FontBold2_Size = 14

        ' With custom dimensions on, the width of 280 and the zero left margin below are the
        ' values used for the Windows printer.
        local_OBJ.WinCurrentPRINTER_Dimensions_Use_Custom = True
        local_OBJ.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
        local_OBJ.WinCurrentPRINTER_Dimensions_WIDTH = 280

        Return local_OBJ
    End Function
    Public Function Init_Config_Default_PrintInfoObj() As cls_settings_printer_pos_racun
        Dim local_OBJ As New cls_settings_printer_pos_racun

        local_OBJ.CurrentPRINTER_INTERFACE = Enum_PrintInterface.FILE
        local_OBJ.CurrentPRINTER_ID = -1
        local_OBJ.CurrentPRINTER_NAME = ""
        local_OBJ.CurrentPRINTER_OPIS = ""
        local_OBJ.CurrentPRINTER_PORT = -1
        local_OBJ.CurrentPRINTER_PORT_SPEED = -1
        local_OBJ.CurrentPRINTER_PrintDelay_ms = 0
        local_OBJ.CurrentPRINTER_KODNA_STRANICA = -1
        local_OBJ.CurrentPRINTER_CORRECT_CHARS = False
        local_OBJ.CurrentPRINTER_BR_PRAZNIH_LINIJA = 4

        local_OBJ.PrintSettingsObj.CONTROL_TextNormal = ""
        local_OBJ.PrintSettingsObj.CONTROL_TextBold_1 = ""
        local_OBJ.PrintSettingsObj.CONTROL_TextBold_2 = ""
        local_OBJ.PrintSettingsObj.CONTROL_Ladica = ""
        local_OBJ.PrintSettingsObj.CONTROL_Rezac = ""

        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_TextNormal = ""
        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_TextBold_1 = ""
        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_TextBold_2 = ""
        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_Ladica = ""
        local_OBJ.PrintSettingsObj.CONTROL_SOURCE_Rezac = ""

        ' Same widths as the Android receipt printer. Each group again adds up to 48 characters.
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = 48
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_LEFT_STRING = 30
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_RIGHT_STRING = 18
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_COL1_STRING = 25
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_COL2_STRING = 11
        local_OBJ.PrintSettingsObj.var_ChNr_NORMAL_COL3_STRING = 12

        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_COL1_STRING = 25
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_COL2_STRING = 7
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_COL3_STRING = 7
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_COL4_STRING = 9
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL1_STRING = 16
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL2_STRING = 10
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL3_STRING = 10
        local_OBJ.PrintSettingsObj.var_ChNr4_NORMAL_RIGHT_COL4_STRING = 12

        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_1_TOTALNUMBER = 48
        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_1_LEFT_STRING = 30
        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_1_RIGHT_STRING = 18

        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_2_TOTALNUMBER = 48
        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_2_LEFT_STRING = 30
        local_OBJ.PrintSettingsObj.var_ChNr_BOLD_2_RIGHT_STRING = 18

        'ovo nema grananja, nema FONT SIZE ni nista. Potrebni su nam samo:
        '   - print_name
        '   - sirina papira
        local_OBJ.WinCurrentPRINTER_Name = ""
        local_OBJ.WinCurrentPRINTER_FontNormal_NAME = "Microsoft Sans Serif"
        local_OBJ.WinCurrentPRINTER_FontNormal_Size = 9
        local_OBJ.WinCurrentPRINTER_FontBold1_NAME = "Microsoft Sans Serif"
        local_OBJ.WinCurrentPRINTER_FontBold1_Size = 12
        local_OBJ.WinCurrentPRINTER_FontBold2_NAME = "Microsoft Sans Serif"
        local_OBJ.WinCurrentPRINTER_FontBold2_Size = 14

        ' Custom dimensions with a width of 280 and a margin of 0, the same as for the Android
        ' printer.
        local_OBJ.WinCurrentPRINTER_Dimensions_Use_Custom = True
        local_OBJ.WinCurrentPRINTER_Dimensions_LEFT_MARGIN = 0
        local_OBJ.WinCurrentPRINTER_Dimensions_WIDTH = 280

        Return local_OBJ
    End Function

    ''' <summary>
    ''' A4 output defaults to the Windows XPS document writer. All other fields keep the class's own
    ''' initial values.
    ''' </summary>
    Public Function Init_Config_Default_PrintInfoObj_A4() As cls_settings_printer_a4
        Dim local_OBJ As New cls_settings_printer_a4
        local_OBJ.WinCurrentPRINTER_Name = "Microsoft XPS Document Writer"
        Return local_OBJ
    End Function

    ''' <summary>
    ''' No field is set here, so the order printer starts with the class's own initial values. The
    ''' same holds for the empty server user list and predefined order messages below.
    ''' </summary>
    Public Function Init_Config_Default_PrintNarudzbaInfoObj() As cls_settings_printer_pos_narudzba
        Dim local_OBJ As New cls_settings_printer_pos_narudzba

        Return local_OBJ
    End Function

    Public Function Init_Config_Default_KASA_INFO() As cls_settings_kasa_info
        Dim local_OBJ As New cls_settings_kasa_info
        ' -1 marks the register as not chosen, and the name and description start empty.
        local_OBJ.Kasa_ID = -1
        local_OBJ.Kasa_Name = ""
        local_OBJ.Kasa_Description = ""
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_DBASE() As cls_settings_dbase
        ' The default connection points to the local SQL Server Express instance with user sa. The
        ' database name is DBNamePrefix followed by "2000".
        Dim local_OBJ As New cls_settings_dbase("LOCALHOST\SQLEXPRESS", DBNamePrefix & "2000", "sa", "", 2000)
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_DBASE_EXTERNAL() As cls_settings_dbase
        ' Same server and user as the main default, but with the fixed database name
        ' "ExternalDBName".
        Dim local_OBJ As New cls_settings_dbase("LOCALHOST\SQLEXPRESS", "ExternalDBName", "sa", "", 2000)
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_SKIN() As cls_settings_skins
        Dim local_OBJ As New cls_settings_skins
        local_OBJ.var_CONFIG_SkinIndex = 1
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_TABLES() As cls_settings_stolovi
        Dim local_OBJ As New cls_settings_stolovi
        ' Table sizes are 110 for square, 200 for round, 140 by 140 for the plain horizontal and
        ' vertical shapes and 170 by 170 for the rounded ones. The terrace font size is 22.
        local_OBJ.var_CONFIG_Stolovi_BOJA = 1
        local_OBJ.var_CONFIG_Stolovi_Dimenzija_KOCKA = 110
        local_OBJ.var_CONFIG_Stolovi_Dimenzija_KRUG = 200
        local_OBJ.var_CONFIG_Stolovi_Dimenzija_HOR = 140
        local_OBJ.var_CONFIG_Stolovi_Dimenzija_VER = 140
        local_OBJ.var_CONFIG_Stolovi_Dimenzija_HOR_ROUND = 170
        local_OBJ.var_CONFIG_Stolovi_Dimenzija_VER_ROUND = 170

        local_OBJ.var_CONFIG_Terase_FONT_SIZE = 22

        Return local_OBJ
    End Function
    Public Function Init_Config_Default_BARCODE_SCANNER() As cls_settings_barcode_skener
        Dim local_OBJ As New cls_settings_barcode_skener
        ' The scanner is off by default. A code must have at least 5 characters and is read within
        ' 500 ms.
        local_OBJ.BarCode_IsUsed = False
        local_OBJ.BarCode_MinCodeLength = 5
        local_OBJ.BarCode_ReadCodeTimeout_MiliSec = 500
        local_OBJ.BarCode_SoundSignal = True
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_VAGA() As cls_settings_vaga
        Dim local_OBJ As New cls_settings_vaga
        ' The scale is off, and its default name is VAGA 1.
        local_OBJ.USE_VAGA = False

        local_OBJ.VagaType_Name = "VAGA 1"

        ' Serial defaults are COM port 1, 9600 baud and 8 data bits. The request text W is sent
        ' with Enter, not with WriteLine.
        local_OBJ.com_port_NUMBER = 1
        local_OBJ.com_port_SPEED = 9600
        local_OBJ.com_port_DATA_BITS = 8
        local_OBJ.sending_TEXT = "W"
        local_OBJ.sending_USE_WRITE_LINE = False
        local_OBJ.sending_USE_ENTER = True

        local_OBJ.Zvucni_Signal = False
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_KARTICA_KONOBAR() As cls_settings_kartica
        Dim local_OBJ As New cls_settings_kartica
        local_OBJ.Kartica_SoundSignal = False
        Return local_OBJ
    End Function
    ''' <summary>
    ''' The customer display lines split as 14 + 6 and 9 + 11, so both lines are 20 characters wide.
    ''' When one part of a line changes, the other must change with it to keep the line width.
    ''' </summary>
    Public Function Init_Config_Default_DISPLAY_KUPAC() As cls_settings_display_kupac
        Dim local_OBJ As New cls_settings_display_kupac
        local_OBJ.Display_IsUsed = False
        local_OBJ.Display_ShowCursor = False
        local_OBJ.Display_CorrectCroatianLetters = True

        local_OBJ.Display_NrOfChars_Line1_Left = 14
        local_OBJ.Display_NrOfChars_Line1_Right = 6
        local_OBJ.Display_NrOfChars_Line2_Left = 9
        local_OBJ.Display_NrOfChars_Line2_Right = 11

        ' The customer display defaults to COM port 4 at 9600 baud, with an empty device type
        ' name.
        local_OBJ.COM_Port = 4
        local_OBJ.COM_Speed = 9600
        local_OBJ.Display_DeviceTypeName = ""
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_M2PAY() As cls_settings_ext_sust_kartice_m2pay_main
        Dim local_OBJ As New cls_settings_ext_sust_kartice_m2pay_main
        ' Terminal use and automatic charging are off, with payment id -1, an empty payment name
        ' and an empty key.
        local_OBJ.M2Pay_IsUsed = False
        local_OBJ.M2Pay_AutoNaplata = False
        local_OBJ.M2Pay_Placanje_ID = -1
        local_OBJ.M2Pay_Placanje_NAME = ""
        local_OBJ.M2Pay_API_KEY_CLOUD = ""
        local_OBJ.M2Pay_ISPIS_TRANSAKCIJE_KUPAC = False
        local_OBJ.M2Pay_ISPIS_TRANSAKCIJE_TRGOVAC = False
        local_OBJ.M2Pay_KORISTENJE_NAPOJNICA = 0

        ' All five tip percentages and the manual tip entry start at 0, and the footer has a fixed
        ' text.
        local_OBJ.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_1 = 0
        local_OBJ.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_2 = 0
        local_OBJ.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_3 = 0
        local_OBJ.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_4 = 0
        local_OBJ.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_5 = 0
        local_OBJ.M2Pay_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE = 0
        local_OBJ.M2Pay_FOOTER_TEXT = "Thank you for tip !!!"
        ' The device list comes from mod_datatables_empty_Get_M2PAY_UREDAJI, so its columns are
        ' defined in one place for the default and for any other caller of that function.
        local_OBJ.M2Pay_Uredaji_DataTable = mod_datatables_empty_Get_M2PAY_UREDAJI()
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_BLUEPOS_SERVER() As cls_settings_android_server
        Dim local_OBJ As New cls_settings_android_server
        ' Port 9000 on the loopback address, so the default points at this machine. The server
        ' does not start by itself.
        local_OBJ.var_ServerPort = 9000
        local_OBJ.var_ServerAddress = "127.0.0.1"
        local_OBJ.var_ServerAutoStart = False
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_BLUEPOS_SERVER_USERS() As cls_settings_android_server_user_list
        Dim local_OBJ As New cls_settings_android_server_user_list
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_NARUDZBA_PREDEFINIRANE_PORUKE() As cls_settings_dod_narudzba_predefinirane_poruke
        Dim local_OBJ As New cls_settings_dod_narudzba_predefinirane_poruke
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_BLUEPOS_SERVER_SETTINGS() As cls_settings_android_server_settings
        Dim local_OBJ As New cls_settings_android_server_settings
        ' Server blink is on. Clients get 100 extra units of table spacing in X and Y. Automatic
        ' bills from orders are off, with no table excluded (0).
        local_OBJ.var_CONFIG_Server_Blink = True

        local_OBJ.var_CONFIG_Client_Table_Space_Additional_X = 100
        local_OBJ.var_CONFIG_Client_Table_Space_Additional_Y = 100

        local_OBJ.var_CONFIG_Narudzba_Automatski_racun = False
        local_OBJ.var_CONFIG_Narudzba_Automatski_racun_Stol_Exclude = 0

        local_OBJ.var_CONFIG_Racun_ZabranaReprezentacije = False
        Return local_OBJ
    End Function

    ''' <summary>
    ''' My.Resources builds a new Image on each access. The logo and the receipt image fallbacks are
    ''' therefore separate objects, even though both come from this one resource.
    ''' </summary>
    Public Function Init_Config_Default_PRINT_IMAGE() As Image
        Dim local_OBJ As Image
        local_OBJ = My.Resources.img_bluepos_logo_300_x_100
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_DISCOUNT() As cls_settings_popust
        Dim local_OBJ As New cls_settings_popust
        ' The system discount type is ISKLJUCENO, at 0 percent.
        local_OBJ.EnumPopustType = Enum_SISTEMSKI_POPUST_TYPE.ISKLJUCENO
        local_OBJ.PopustPostotak = 0
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_FISKALIZACIJA() As cls_settings_fiskalizacija
        Dim local_OBJ As New cls_settings_fiskalizacija
        ' Fiscalization is on, with empty business premises, device 1, sequence P and the PDV
        ' system flag on.
        local_OBJ.v_UseFiskalizacija = True
        local_OBJ.v_PoslProstor = ""
        local_OBJ.v_NapUredaj = 1
        local_OBJ.v_Slijednost = "P"
        local_OBJ.v_U_Sustavu_PDV = True
        local_OBJ.v_HostName = "https://cis.porezna-uprava.hr:8449/FiskalizacijaService"
        local_OBJ.v_Placanje_Po_Naknadi = False
        local_OBJ.v_Text_Porezne_Obveze = ""
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_CERTIFIKAT() As cls_settings_certifikat
        Dim local_OBJ As New cls_settings_certifikat
        local_OBJ.v_Password = "1234"
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_MDF_BACKUP() As cls_settings_backup_bak
        Dim local_OBJ As New cls_settings_backup_bak
        local_OBJ.AutoBackupOnExit = False
        ' No backup is made on exit, and the destination is the root of drive C.
        local_OBJ.Directory_Destination = "C:\"
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_CSV_BACKUP() As cls_settings_backup_csv
        Dim local_OBJ As New cls_settings_backup_csv
        ' Automatic and on-exit CSV backups are off, and the interval is 24.
        local_OBJ.CSV_Backup_AUTO = False
        local_OBJ.CSV_Backup_ON_EXIT = False
        local_OBJ.CSV_Backup_INTERVAL = 24
        Return local_OBJ
    End Function

    Public Function Init_Config_Default_AUTOPOREZ() As cls_settings_auto_porez
        Dim local_OBJ As New cls_settings_auto_porez
        ' All five tax fields start at -1, with no tax chosen.
        local_OBJ.Insert_Artikal_PICE_PDV = -1
        local_OBJ.Insert_Artikal_PICE_PNP = -1
        local_OBJ.Insert_Artikal_HRANA_PDV = -1
        local_OBJ.Insert_Artikal_OSTALO_PDV = -1
        local_OBJ.Insert_Sirovina_PDV = -1
        Return local_OBJ
    End Function

    ''' <summary>
    ''' The article filter is off by default. When switched on, it starts with codes 1 to 100.
    ''' </summary>
    Public Function Init_Config_Default_LISTA_ARTIKALA_FILTER() As cls_settings_filtrirani_artikli
        Dim local_OBJ As New cls_settings_filtrirani_artikli
        local_OBJ.v_UKLJUCENO = False
        local_OBJ.v_Sifra_POCETNA = 1
        local_OBJ.v_Sifra_ZAVRSNA = 100
        Return local_OBJ
    End Function
    ''' <summary>
    ''' Same code range as the plain article filter, with no payment type chosen.
    ''' </summary>
    Public Function Init_Config_Default_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK() As cls_settings_filtrirani_artikli_placanje_zakljucak
        Dim local_OBJ As New cls_settings_filtrirani_artikli_placanje_zakljucak
        local_OBJ.v_UKLJUCENO = False
        local_OBJ.v_Placanje_ID = -1
        local_OBJ.v_Placanje_Name = ""
        local_OBJ.v_Sifra_POCETNA = 1
        local_OBJ.v_Sifra_ZAVRSNA = 100
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_TOUCH_GRUPE_ARTIKLI() As cls_settings_touch_grupe_artikli
        Dim local_OBJ As New cls_settings_touch_grupe_artikli
        ' View index 0 and group font size 16. Colours, icons, prices and auto quantity are off,
        ' and the order index is 1.
        local_OBJ.varConfig_Touch_VIEW_INDEX = 0
        local_OBJ.varConfig_Touch_GRUPE_FONT_SIZE = 16
        local_OBJ.varConfig_Touch_GRUPE_FONT_NAME = "Tahoma"
        local_OBJ.varConfig_Touch_GRUPE_USE_COLORS = False
        local_OBJ.varConfig_Touch_ARTIKLI_USE_DISPLAY_ICONS = False
        local_OBJ.varConfig_Touch_ARTIKLI_USE_DISPLAY_CIJENA = False
        local_OBJ.varConfig_Touch_ARTIKLI_USE_AUTO_KOLICINA = False
        local_OBJ.varConfig_Touch_ARTIKLI_USE_REDOSLIJED = 1
        local_OBJ.varConfig_Touch_ARTIKLI_USE_SIZE_INDEX = False
        local_OBJ.varConfig_Touch_ARTIKLI_USE_COLORS_INDEX = 0

        Return local_OBJ
    End Function

    Public Function Init_Config_Default_TOP_ARTIKLI_TOUCH_GROUP() As cls_settings_touch_grupe_top_lista
        Dim local_OBJ As New cls_settings_touch_grupe_top_lista
        ' Off, with 30 articles and order index 4.
        local_OBJ.Use_TopArtikliTouchGroup = False
        local_OBJ.Broj_Artikala = 30
        local_OBJ.Redoslijed_Index = 4
        Return local_OBJ
    End Function


    Public Function Init_Config_Default_EMAIL_SENDER_PRILAGODENI() As cls_settings_email_senders_prilagodeni
        Dim local_OBJ As New cls_settings_email_senders_prilagodeni
        ' An empty sender, with SSL off and port -1 until it is configured.
        local_OBJ.Email_Address = ""
        local_OBJ.SMTP_Server = ""
        local_OBJ.UserName = ""
        local_OBJ.Password = ""
        local_OBJ.Use_SSL = False
        local_OBJ.Port = -1
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EMAIL_SENDERS_PREDEFINED() As cls_settings_email_senders_predefined
        Dim local_OBJ As New cls_settings_email_senders_predefined
        ' Predefined sender index 1, with its description taken from
        ' str_BLUEPOS_REPORT_PLAVO_ST_HR.
        local_OBJ.Email_Predefined_Index_Enum = 1
        local_OBJ.Email_Predefined_Opis = str_BLUEPOS_REPORT_PLAVO_ST_HR
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EMAIL_RECIPIENTS() As cls_settings_email_recipients
        Dim local_OBJ As New cls_settings_email_recipients
        ' The recipient table is created with its two columns, Email_Address as String and
        ' SortIndex as Int32. Code that adds or sorts recipients finds both columns before
        ' anything has been saved.
        local_OBJ.Emails_DTable = New DataTable
        local_OBJ.Emails_DTable.Columns.Add("Email_Address", Type.GetType("System.String"))
        local_OBJ.Emails_DTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EMAIL_SENDER_SETTINGS() As cls_settings_email_senders_settings
        Dim local_OBJ As New cls_settings_email_senders_settings
        ' Sender settings index 1.
        local_OBJ.Email_Settings_Index_Enum = 1
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EMAIL_TEXT() As cls_settings_email_text
        Dim local_OBJ As New cls_settings_email_text
        ' The subject and body are fixed texts, and the five footer lines are empty.
        local_OBJ.Naslov = "Blue POS izvještaj"
        local_OBJ.Sadrzaj = "Poštovani, izvjestaj iz Blue POS sustava nalazi se u privitku maila, sa štovanjem"
        local_OBJ.DonjiText_1 = ""
        local_OBJ.DonjiText_2 = ""
        local_OBJ.DonjiText_3 = ""
        local_OBJ.DonjiText_4 = ""
        local_OBJ.DonjiText_5 = ""
        Return local_OBJ
    End Function

    ''' <summary>
    ''' Font sizes fall as the article grid grows: 16 for 4 x 2, 4 x 3 and 5 x 3, down to 8 for 11 x
    ''' 5 and 12 x 5. Every entry is bold Tahoma.
    ''' </summary>
    Public Function Init_Config_Default_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD() As cls_settings_touch_grupe_artikli_fonts_standard
        Dim local_OBJ As New cls_settings_touch_grupe_artikli_fonts_standard

        local_OBJ.Articlematrix_04_X_02_FontSize = 16
        local_OBJ.Articlematrix_04_X_02_FontBold = True
        local_OBJ.Articlematrix_04_X_02_FontName = "Tahoma"

        local_OBJ.Articlematrix_04_X_03_FontSize = 16
        local_OBJ.Articlematrix_04_X_03_FontBold = True
        local_OBJ.Articlematrix_04_X_03_FontName = "Tahoma"

        local_OBJ.Articlematrix_05_X_03_FontSize = 16
        local_OBJ.Articlematrix_05_X_03_FontBold = True
        local_OBJ.Articlematrix_05_X_03_FontName = "Tahoma"

        local_OBJ.Articlematrix_06_X_03_FontSize = 13
        local_OBJ.Articlematrix_06_X_03_FontBold = True
        local_OBJ.Articlematrix_06_X_03_FontName = "Tahoma"

        local_OBJ.Articlematrix_07_X_03_FontSize = 12
        local_OBJ.Articlematrix_07_X_03_FontBold = True
        local_OBJ.Articlematrix_07_X_03_FontName = "Tahoma"

        local_OBJ.Articlematrix_08_X_03_FontSize = 12
        local_OBJ.Articlematrix_08_X_03_FontBold = True
        local_OBJ.Articlematrix_08_X_03_FontName = "Tahoma"

        local_OBJ.Articlematrix_09_X_03_FontSize = 11
        local_OBJ.Articlematrix_09_X_03_FontBold = True
        local_OBJ.Articlematrix_09_X_03_FontName = "Tahoma"

        local_OBJ.Articlematrix_10_X_03_FontSize = 10
        local_OBJ.Articlematrix_10_X_03_FontBold = True
        local_OBJ.Articlematrix_10_X_03_FontName = "Tahoma"

        local_OBJ.Articlematrix_08_X_04_FontSize = 10
        local_OBJ.Articlematrix_08_X_04_FontBold = True
        local_OBJ.Articlematrix_08_X_04_FontName = "Tahoma"

        local_OBJ.Articlematrix_09_X_04_FontSize = 9
        local_OBJ.Articlematrix_09_X_04_FontBold = True
        local_OBJ.Articlematrix_09_X_04_FontName = "Tahoma"

        local_OBJ.Articlematrix_10_X_04_FontSize = 9
        local_OBJ.Articlematrix_10_X_04_FontBold = True
        local_OBJ.Articlematrix_10_X_04_FontName = "Tahoma"

        local_OBJ.Articlematrix_11_X_04_FontSize = 9
        local_OBJ.Articlematrix_11_X_04_FontBold = True
        local_OBJ.Articlematrix_11_X_04_FontName = "Tahoma"

        local_OBJ.Articlematrix_12_X_04_FontSize = 9
        local_OBJ.Articlematrix_12_X_04_FontBold = True
        local_OBJ.Articlematrix_12_X_04_FontName = "Tahoma"

        local_OBJ.Articlematrix_10_X_05_FontSize = 9
        local_OBJ.Articlematrix_10_X_05_FontBold = True
        local_OBJ.Articlematrix_10_X_05_FontName = "Tahoma"

        local_OBJ.Articlematrix_11_X_05_FontSize = 8
        local_OBJ.Articlematrix_11_X_05_FontBold = True
        local_OBJ.Articlematrix_11_X_05_FontName = "Tahoma"

        local_OBJ.Articlematrix_12_X_05_FontSize = 8
        local_OBJ.Articlematrix_12_X_05_FontBold = True
        local_OBJ.Articlematrix_12_X_05_FontName = "Tahoma"

        Return local_OBJ
    End Function
    ''' <summary>
    ''' Extended view follows the same rule: 14 for 4 x 4, down to 8 for 10 x 10, all bold Tahoma.
    ''' </summary>
    Public Function Init_Config_Default_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA() As cls_settings_touch_grupe_artikli_fonts_prosirena
        Dim local_OBJ As New cls_settings_touch_grupe_artikli_fonts_prosirena

        local_OBJ.Articlematrix_04_X_04_FontSize = 14
        local_OBJ.Articlematrix_04_X_04_FontBold = True
        local_OBJ.Articlematrix_04_X_04_FontName = "Tahoma"

        local_OBJ.Articlematrix_04_X_05_FontSize = 13
        local_OBJ.Articlematrix_04_X_05_FontBold = True
        local_OBJ.Articlematrix_04_X_05_FontName = "Tahoma"

        local_OBJ.Articlematrix_05_X_05_FontSize = 13
        local_OBJ.Articlematrix_05_X_05_FontBold = True
        local_OBJ.Articlematrix_05_X_05_FontName = "Tahoma"

        local_OBJ.Articlematrix_05_X_06_FontSize = 12
        local_OBJ.Articlematrix_05_X_06_FontBold = True
        local_OBJ.Articlematrix_05_X_06_FontName = "Tahoma"

        local_OBJ.Articlematrix_05_X_07_FontSize = 12
        local_OBJ.Articlematrix_05_X_07_FontBold = True
        local_OBJ.Articlematrix_05_X_07_FontName = "Tahoma"

        local_OBJ.Articlematrix_06_X_07_FontSize = 11
        local_OBJ.Articlematrix_06_X_07_FontBold = True
        local_OBJ.Articlematrix_06_X_07_FontName = "Tahoma"

        local_OBJ.Articlematrix_06_X_08_FontSize = 11
        local_OBJ.Articlematrix_06_X_08_FontBold = True
        local_OBJ.Articlematrix_06_X_08_FontName = "Tahoma"

        local_OBJ.Articlematrix_07_X_08_FontSize = 10
        local_OBJ.Articlematrix_07_X_08_FontBold = True
        local_OBJ.Articlematrix_07_X_08_FontName = "Tahoma"

        local_OBJ.Articlematrix_08_X_08_FontSize = 10
        local_OBJ.Articlematrix_08_X_08_FontBold = True
        local_OBJ.Articlematrix_08_X_08_FontName = "Tahoma"

        local_OBJ.Articlematrix_08_X_09_FontSize = 9
        local_OBJ.Articlematrix_08_X_09_FontBold = True
        local_OBJ.Articlematrix_08_X_09_FontName = "Tahoma"

        local_OBJ.Articlematrix_09_X_09_FontSize = 9
        local_OBJ.Articlematrix_09_X_09_FontBold = True
        local_OBJ.Articlematrix_09_X_09_FontName = "Tahoma"

        local_OBJ.Articlematrix_09_X_10_FontSize = 9
        local_OBJ.Articlematrix_09_X_10_FontBold = True
        local_OBJ.Articlematrix_09_X_10_FontName = "Tahoma"

        local_OBJ.Articlematrix_10_X_10_FontSize = 8
        local_OBJ.Articlematrix_10_X_10_FontBold = True
        local_OBJ.Articlematrix_10_X_10_FontName = "Tahoma"

        Return local_OBJ
    End Function

    '-----------------------------------------------------------------------------------------------------------------------------------------
    Public Function Init_Config_Default_NIVO_CIJENA_OPIS() As cls_settings_nivo_cijena_nazivi
        Dim local_OBJ As New cls_settings_nivo_cijena_nazivi
        ' The three level names come from the str_Nivo_POPUST_ description texts, not from
        ' literals.
        local_OBJ.Nivo_POPUST_1_Description = str_Nivo_POPUST_1_Description
        local_OBJ.Nivo_POPUST_2_Description = str_Nivo_POPUST_2_Description
        local_OBJ.Nivo_POPUST_3_Description = str_Nivo_POPUST_3_Description

        Return local_OBJ
    End Function
    Public Function Init_Config_Default_NIVO_CIJENA_POSTAVKE() As cls_settings_nivo_cijena_postavke
        Dim local_OBJ As New cls_settings_nivo_cijena_postavke
        ' Choosing a person for representation is not required, and every discount and payment
        ' field below is 0.
        local_OBJ.varConfig_REPREZENTACIJA_OBAVEZAN_ODABIR_OSOBE = False

        local_OBJ.varConfig_RACUN_REPREZENTACIJA_POPUST_POSTOTAK = 0
        local_OBJ.varConfig_RACUN_REPREZENTACIJA_POPUST_INDEX = 0

        local_OBJ.varConfig_RACUN_OSOBA_POPUST_INDEX = 0
        local_OBJ.varConfig_KONZUMACIJA_OSOBA_POPUST_INDEX = 0

        local_OBJ.varConfig_AKCIJA_AUTO_UCITAVANJA_POPUSTIH_CIJENA1 = 0
        local_OBJ.varConfig_AKCIJA_AUTO_POPUST_NARUCENI_ARTIKLI = 0

        local_OBJ.varConfig_SPECIFICNO_PLACANJE_ID = 0
        local_OBJ.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX = 0
        local_OBJ.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK = 0

        local_OBJ.varConfig_SPECIFICNO_PLACANJE_ID_2 = 0
        local_OBJ.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_2 = 0
        local_OBJ.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_2 = 0

        local_OBJ.varConfig_SPECIFICNO_PLACANJE_ID_3 = 0
        local_OBJ.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_3 = 0
        local_OBJ.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_3 = 0

        Return local_OBJ
    End Function

    Public Function Init_Config_Default_CUSTOM_OPTIONS() As cls_settings_custom_options
        Dim local_OBJ As New cls_settings_custom_options
        ' Four custom options, in order: KALKULATOR, FISKALIZACIJA, NAPOJNICE, POPUST_RACUN.
        local_OBJ.CustomOption_1_Enum = Enum_CUSTOM_OPTIONS.KALKULATOR
        local_OBJ.CustomOption_2_Enum = Enum_CUSTOM_OPTIONS.FISKALIZACIJA
        local_OBJ.CustomOption_3_Enum = Enum_CUSTOM_OPTIONS.NAPOJNICE
        local_OBJ.CustomOption_4_Enum = Enum_CUSTOM_OPTIONS.POPUST_RACUN
        Return local_OBJ
    End Function

    ''' <summary>
    ''' The working-hours check is off. All four period hours start at -1 until set.
    ''' </summary>
    Public Function Init_Config_Default_RADNO_VRIJEME() As cls_settings_radno_vrijeme
        Dim local_OBJ As New cls_settings_radno_vrijeme
        local_OBJ.Is_Used = False
        local_OBJ.Period_1_Hours_START = -1
        local_OBJ.Period_1_Hours_END = -1
        local_OBJ.Period_2_Hours_START = -1
        local_OBJ.Period_2_Hours_END = -1

        Return local_OBJ
    End Function
    Public Function Init_Config_Default_POVIJEST_AKTIVNOSTI() As cls_settings_sys_povijest_aktivnosti
        Dim local_OBJ As New cls_settings_sys_povijest_aktivnosti
        ' Tracking and access are on, and deletion is off.
        local_OBJ.var_PovAkt_Settings_PRACENJE_DA_NE = True
        local_OBJ.var_PovAkt_Settings_PRISTUP_DA_NE = True
        local_OBJ.var_PovAkt_Settings_BRISANJE_DA_NE = False

        ' Waiter login, turnover view and open-bill item deletion are not logged. Moving items to
        ' a table, reissuing orders and printing total orders are logged.
        local_OBJ.var_PovAkt_Use_KONOBAR_LOGIN = False
        local_OBJ.var_PovAkt_Use_KONOBAR_PREGLED_PROMETA = False
        local_OBJ.var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_STAVKE = False
        local_OBJ.var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_SVIH_STAVKI = False
        local_OBJ.var_PovAkt_Use_KONOBAR_OTV_RACUN_PREBACIVANJE_STAVKI_NA_STOL = True
        local_OBJ.var_PovAkt_Use_KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE = True
        local_OBJ.var_PovAkt_Use_KONOBAR_NARUDZBA_ISPIS_UKUPNE = True

        ' All six admin deletion actions are logged.
        local_OBJ.var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE = True
        local_OBJ.var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE_SVE = True
        local_OBJ.var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_STAVKA = True
        local_OBJ.var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_SVE1 = True
        local_OBJ.var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_STAVKA = True
        local_OBJ.var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_SVE = True

        ' Article, norm, waiter, reprint and all four stock document actions are logged.
        local_OBJ.var_PovAkt_Use_ARTIKAL_UNOS_IZMJENA_BRISANJE = True
        local_OBJ.var_PovAkt_Use_NORMATIV_IZMJENA = True
        local_OBJ.var_PovAkt_Use_KONOBAR_UNOS = True
        local_OBJ.var_PovAkt_Use_RACUN_NAKNADNI_ISPIS = True
        local_OBJ.var_PovAkt_Use_PRIMKE_RAD = True
        local_OBJ.var_PovAkt_Use_IZDATNICE_RAD = True
        local_OBJ.var_PovAkt_Use_OTPIS_RAD = True
        local_OBJ.var_PovAkt_Use_INVENTURE_RAD = True

        Return local_OBJ
    End Function

    Public Function Init_Config_Default_WORK_VARIABLES() As cls_settings_work_variables
        Dim local_OBJ As New cls_settings_work_variables
        ' The previous years' fiscalization check starts as not done.
        local_OBJ.var_Work_FISKALIZACIJA_PREDHODNIH_GODINA_PROVJERENA = False
        ' A fixed early date is used instead of an unset one, so the value is never year 1.
        local_OBJ.var_Work_LAST_CSV_ARCHIVE = New Date(2000, 1, 1)
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_PODESAVANJE_RADA_RACUNI() As cls_settings_rad_racuni
        Dim local_OBJ As New cls_settings_rad_racuni
        ' Choosing discount prices and requiring a payment choice are off. Decimal quantities are
        ' on and negative quantities off, and the action indexes are 0.
        local_OBJ.varConfig_ODABIR_POPUSTNIH_CIJENA = False
        local_OBJ.varConfig_OBAVEZAN_ODABIR_PLACANJA = False
        local_OBJ.varConfig_DECIMALNA_KOLICINA_ARTIKLA = True
        local_OBJ.varConfig_NEGATIVNA_KOLICINA_ARTIKLA = False
        local_OBJ.varConfig_AKCIJA_IZMJENE_CIJENE_ARTIKLA = 0
        local_OBJ.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA = 0
        local_OBJ.varConfig_OSTATAK_CALCULATOR = False
        local_OBJ.varConfig_POVRATAK_OPTION = False
        local_OBJ.varConfig_FISKALIZACIJA_SAVE_XML = False
        local_OBJ.varConfig_TRANSAKCIJSKI_RACUN_ODABIR_DATUMA_DOSTAVE_DOSPIJECA = False

        Return local_OBJ
    End Function
    Public Function Init_Config_Default_PODESAVANJE_RADA_NARUDZBE() As cls_settings_rad_narudzbe
        Dim local_OBJ As New cls_settings_rad_narudzbe
        ' Saving to the database is the one switch turned on. Every other order option is False or
        ' 0.
        local_OBJ.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = False
        local_OBJ.var_CONFIG_OBAVEZNA_PRIJE_RACUNA = False
        local_OBJ.var_CONFIG_AUTO_NARUDZBA_PRIJE_UKUPNE_NARUDZBE = False
        local_OBJ.var_CONFIG_OBAVEZNA_PRIJE_UKUPNE_NARUDZBE = False
        local_OBJ.var_CONFIG_ISPIS_UKUPNE_NARUDZBE_BRISI_OTVORENI_STOL = False
        local_OBJ.var_CONFIG_OBAVEZNA_PRIJE_POVRATKA_NA_LOGIN = False
        local_OBJ.var_CONFIG_SPREMANJE_U_BAZU = True
        local_OBJ.var_CONFIG_SLIJEDOVI = False
        local_OBJ.var_CONFIG_ACTION_AFTER = 0
        local_OBJ.var_CONFIG_PREDEFINIRANA_NAPOMENA_EXTEND = False
        local_OBJ.var_CONFIG_PREDEFINIRANA_NAPOMENA_MULTISELECT = False
        local_OBJ.var_CONFIG_PONISTAVANJE_SELECT_ALL_BY_DEFAULT = False
        local_OBJ.var_CONFIG_POPUSTNE_CIJENE_PRIJE_IZDAVANJA = False
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_PODESAVANJE_RADA_KONZUMACIJE() As cls_settings_rad_konzumacije
        Dim local_OBJ As New cls_settings_rad_konzumacije
        ' All three consumption options are off.
        local_OBJ.varConfig_ZAKLJUCAK_GLAVNI_BOTUN = False
        local_OBJ.varConfig_INFO_LOGIN_EKRAN = False
        local_OBJ.varConfig_NAPLATA_KONZUMACIJE_PERIOD = False
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_PODESAVANJE_RADA_NAPOJNICE() As cls_settings_rad_napojnice
        Dim local_OBJ As New cls_settings_rad_napojnice
        local_OBJ.var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO = 0
        local_OBJ.var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO_TOTAL = False
        local_OBJ.var_CONFIG_NAPOJNICA_AUTO_PLACANJE = False
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_PODESAVANJE_RADA_TABLICA_RACUN() As cls_settings_rad_tablica_racun
        Dim local_OBJ As New cls_settings_rad_tablica_racun
        local_OBJ.var_CONFIG_TablicaRacun_FONT_SIZE_PC = 18
        ' Touch screens use font size 13, and the PC size is 18.
        local_OBJ.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH = 13
        local_OBJ.var_CONFIG_TablicaRacun_FONT_SIZE_PC = 18
        ' Article add mode, list mode, new-row cell and scale quantity change all start at 0, and
        ' the detail and note views are off.
        local_OBJ.var_CONFIG_TablicaRacun_ADD_ARTICLE_SIFRA_OR_BARCODE = 0
        local_OBJ.var_CONFIG_TablicaRacun_ADD_ARTICLE_LIST = 0
        local_OBJ.var_CONFIG_TablicaRacun_SEL_NEW_ROW_CELL = 0
        local_OBJ.var_CONFIG_TablicaRacun_DETALJNO = False
        local_OBJ.var_CONFIG_TablicaRacun_PRIKAZ_ARTIKAL_NAPOMENA = False
        local_OBJ.var_CONFIG_TablicaRacun_CHANGE_KOL_VAGA = 0
        Return local_OBJ
    End Function



    Public Function Init_Config_Default_EXT_SUSTAVI_MOJ_E_RACUN() As cls_settings_ext_sust_moj_e_racun
        Dim local_OBJ As New cls_settings_ext_sust_moj_e_racun
        ' Credentials for the external systems all start as empty strings until the user enters
        ' them.
        local_OBJ.v_Korisnicko_Ime = ""
        local_OBJ.v_Lozinka = ""
        local_OBJ.v_Email = ""
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EXT_SUSTAVI_IE_RACUNI() As cls_settings_ext_sust_ie_racun
        Dim local_OBJ As New cls_settings_ext_sust_ie_racun
        local_OBJ.v_Token = ""
        local_OBJ.v_Email = ""
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EXT_SUSTAVI_E_POSLOVANJE() As cls_settings_ext_sust_eposlovanje
        Dim local_OBJ As New cls_settings_ext_sust_eposlovanje
        local_OBJ.v_Korisnicko_Ime = ""
        local_OBJ.v_Lozinka = ""
        local_OBJ.v_Email = ""
        local_OBJ.v_API_KEY = ""
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EXT_SUSTAVI_QR_KOD_CJENIK() As cls_settings_ext_sust_cjenik_qr_kod
        Dim local_OBJ As New cls_settings_ext_sust_cjenik_qr_kod
        local_OBJ.v_Lozinka = ""
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EXT_SUSTAVI_LANRERA() As cls_settings_ext_sust_lanrera
        Dim local_OBJ As New cls_settings_ext_sust_lanrera
        local_OBJ.v_Korisnicko_Ime = ""
        local_OBJ.v_Lozinka = ""
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EXT_SUSTAVI_GOCRYPTO() As cls_settings_ext_sust_go_crypto
        Dim local_OBJ As New cls_settings_ext_sust_go_crypto
        local_OBJ.v_Korisnicko_Ime = ""
        local_OBJ.v_Lozinka = ""
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EXT_SUSTAVI_SOLVEVO() As cls_settings_ext_sust_solvevo
        Dim local_OBJ As New cls_settings_ext_sust_solvevo
        local_OBJ.v_Lozinka = ""
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EXTERNAL_BLUEPOS() As cls_settings_ext_sust_bluepos
        Dim local_OBJ As New cls_settings_ext_sust_bluepos
        ' The table of other BluePOS databases gets its seven columns here: name, description,
        ' host, database name, user, password and an Int32 index. Rows are added elsewhere.
        local_OBJ.var_DataTable = New DataTable

        local_OBJ.var_DataTable.Columns.Add("ext_name", Type.GetType("System.String"))
        local_OBJ.var_DataTable.Columns.Add("ext_description", Type.GetType("System.String"))
        local_OBJ.var_DataTable.Columns.Add("ext_db_host", Type.GetType("System.String"))
        local_OBJ.var_DataTable.Columns.Add("ext_db_name", Type.GetType("System.String"))
        local_OBJ.var_DataTable.Columns.Add("ext_db_user", Type.GetType("System.String"))
        local_OBJ.var_DataTable.Columns.Add("ext_db_password", Type.GetType("System.String"))
        local_OBJ.var_DataTable.Columns.Add("ext_index", Type.GetType("System.Int32"))

        Return local_OBJ
    End Function
    Public Function Init_Config_Default_EXTERNAL_ERACUN_POSREDNIK() As cls_settings_ext_sust_eracun_posrednik
        Dim local_OBJ As New cls_settings_ext_sust_eracun_posrednik
        ' With BEZ_PROVIDERA and an empty name, no provider is chosen.
        local_OBJ.v_ERacun_Provider_Index = Enum_ERACUN_PROVIDERI.BEZ_PROVIDERA
        local_OBJ.v_ERacun_Provider = ""
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_SQL_SERVER_SERVICE() As cls_settings_sql_service
        Dim local_OBJ As New cls_settings_sql_service
        local_OBJ.USE_MANUAL_START = False
        ' MSSQL$SQLEXPRESS is the Windows service name of the named instance SQLEXPRESS, the same
        ' instance the default connection in Init_Config_Default_DBASE points to. If one changes,
        ' the other must follow.
        local_OBJ.SQL_Service_NAME = "MSSQL$SQLEXPRESS"
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_IZVJESCA_KNJIGOVODJA() As cls_settings_ext_sust_knjig_izvjestaji
        Dim local_OBJ As New cls_settings_ext_sust_knjig_izvjestaji
        ' Reports on by default: basic financial, payment types, tips, turnover with tips,
        ' consumption tax, sold articles, the daily turnover book by payments and by taxes, and
        ' stock state.
        local_OBJ.UseReport_IZVJ_FIN_OSNOVNO = True
        local_OBJ.UseReport_IZVJ_FIN_KONOBARI = False
        local_OBJ.UseReport_IZVJ_FIN_KONOBARI_PLACANJA = False
        local_OBJ.UseReport_IZVJ_FIN_VRSTE_PLACANJA = True
        local_OBJ.UseReport_IZVJ_FIN_VRSTE_PLACANJA_POREZI = False
        local_OBJ.UseReport_IZVJ_FIN_GRUPAMA = False
        local_OBJ.UseReport_IZVJ_FIN_KATEG_ARTIKALA = False
        local_OBJ.UseReport_IZVJ_FIN_KASAMA = False
        local_OBJ.UseReport_IZVJ_FIN_SMJENE = False

        local_OBJ.UseReport_IZVJ_FIN_NAPOJNICE = True
        local_OBJ.UseReport_IZVJ_FIN_PROMET_I_NAPOJNICE = True
        local_OBJ.UseReport_IZVJ_POREZ_NA_POTROSNJU = True

        local_OBJ.UseReport_IZVJ_MAT_PRODANI_ARTIKLI = True
        local_OBJ.UseReport_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA = False
        local_OBJ.UseReport_IZVJ_MAT_UTROSAK_SIROVINE = False

        local_OBJ.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA = False
        local_OBJ.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA = True
        local_OBJ.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA = True
        local_OBJ.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_I_POREZIMA = False

        local_OBJ.UseReport_SKLAD_LISTA_PRIMKI = False
        local_OBJ.UseReport_SKLAD_LISTA_INVENTURA = False
        local_OBJ.UseReport_SKLAD_LISTA_OTPISA = False
        local_OBJ.UseReport_SKLAD_LISTA_IZDATNICA = False
        local_OBJ.UseReport_SKLAD_STANJE = True

        local_OBJ.UseReport_RACUNI_LISTA = False
        local_OBJ.UseReport_RACUNI_LISTA_SA_STAVKAMA = False
        Return local_OBJ
    End Function
    Public Function Init_Config_Default_ERACUN_POSTAVKE() As cls_settings_ext_sust_eracun_postavke
        Dim local_OBJ As New cls_settings_ext_sust_eracun_postavke
        ' Item descriptions in the XML and the option display are off, and no default business
        ' process is set.
        local_OBJ.var_CONFIG_ERacun_OPIS_STAVKE_U_XML = False
        local_OBJ.var_CONFIG_ERacun_PRIKAZ_OPCIJA = False
        local_OBJ.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT = ""
        ' The due date and delivery date offsets are day counts, 7 and 0.
        local_OBJ.var_CONFIG_ERacun_DATUM_DOSPJECA_BROJ_DANA = 7
        local_OBJ.var_CONFIG_ERacun_DATUM_ISPORUKE_BROJ_DANA = 0
        Return local_OBJ
    End Function
    ''' <summary>
    ''' Both receipt ids start at 0 when the watcher file cannot be read.
    ''' </summary>
    Public Function Init_Config_Default_RACUN_LAST_ID_WATCHER() As cls_settings_racun_last_id_watcher
        Dim local_obj As New cls_settings_racun_last_id_watcher
        local_obj.var_CONFIG_Racun_ID_PREVIOUS = 0
        local_obj.var_CONFIG_Racun_ID_CURRENT = 0
        Return local_obj
    End Function
End Module
