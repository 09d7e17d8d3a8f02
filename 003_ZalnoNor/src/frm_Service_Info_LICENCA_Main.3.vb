' Moves licence settings between a cls_settings_licence object and this form's controls, in both
' directions. SetData copies every licence, feature, object, company and contact value into a
' paired text box and label, keeps the object in CurObj, and then calls the visibility routines so
' the shown controls match the user type and enum_FormMode. Get_NewObject goes the other way,
' building a fresh object from the text boxes, the numeric *_int labels and the date combos, so it
' depends on SetData or the user having filled those controls first. The labels
' lbl_licenca_type_int, lbl_program_type_int and lbl_korisnik_type_int are the shared state that
' carries the enum values between the two directions.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports System.Drawing.Printing

Partial Public Class frm_Service_Info_LICENCA_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every control from inObjLic. In each text box and label pair, the text box is the
    ''' editable copy and the label the read-only copy. Any exception is written to the error log
    ''' and swallowed, so a failure midway leaves some controls holding new values and the rest
    ''' holding old ones. The method ends by calling the two visibility routines, which read labels
    ''' written here, so those calls must stay after the assignments.
    ''' </summary>
    Sub SetData(ByVal inObjLic As cls_settings_licence)
        Try
            '! --------------------------------------------------------------------
            CurObj = inObjLic


            ' A _NONE program type is shown as blank text; this clears the text on CurObj itself,
            ' not only on the form, so later readers of CurObj see the blank too.
            If CurObj.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE._NONE Then
                CurObj.var_PROGRAM_TYPE_TEXT = ""
            End If


            ' Same rule for the user type: _NONE gives empty text on both CurObj and the controls
            ' below.
            If CurObj.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX._NONE Then
                CurObj.var_PROGRAM_KORISNIK_TYPE_TEXT = ""
            End If


            lbl_program_type.Text = CurObj.var_PROGRAM_TYPE_TEXT
            txt_program_type.Text = CurObj.var_PROGRAM_TYPE_TEXT
            ' Assigning the enum to Text stores its numeric value as a string, so a value of 2
            ' becomes "2". Get_NewObject reads this label back with CInt, so it must stay numeric.
            lbl_program_type_int.Text = CurObj.var_PROGRAM_TYPE_ENUM

            '-no translations
            txt_korisnik_type.Text = CurObj.var_PROGRAM_KORISNIK_TYPE_TEXT
            '-no translations

            '-no translations
            lbl_korisnik_type.Text = CurObj.var_PROGRAM_KORISNIK_TYPE_TEXT
            '-no translations
            lbl_korisnik_type_int.Text = CurObj.var_PROGRAM_KORISNIK_TYPE_ENUM


            '-no translations
            txt_licenca_type.Text = CurObj.var_LIC_TYPE_TEXT
            '-no translations
            lbl_licenca_type.Text = CurObj.var_LIC_TYPE_TEXT
            ' The licence type number is kept here as well, and the unregistered branch below
            ' overwrites it.
            lbl_licenca_type_int.Text = CurObj.var_LIC_TYPE_ENUM

            ' Permanent licences carry no period. The start and end labels are blanked and the
            ' date combos are given the whole current calendar year, from 1 January to 31
            ' December, so the pickers hold a full-year range rather than stale values.
            If CurObj.var_LIC_TYPE_ENUM = Enum_Lic_Type.TRAJNO Then
                lbl_licenca_start.Text = ""
                lbl_licenca_end.Text = ""

                UltraCalCombo_Datum_Lic_START.Value = New Date(Now.Year, 1, 1)
                UltraCalCombo_Datum_Lic_END.Value = New Date(Now.Year, 12, 31)

            ElseIf CurObj.var_LIC_TYPE_ENUM = Enum_Lic_Type.NEREGISTRIRANO Then
                '-no translations
                lbl_licenca_type_int.Text = 1
                '-no translations
                txt_licenca_type.Text = str_TRAJNO
                '-no translations
                lbl_licenca_type.Text = str_TRAJNO
                ' An unregistered licence is displayed with the permanent type text and the type
                ' number 1 written just above. Get_NewObject matches txt_licenca_type against
                ' str_TRAJNO, so it turns this licence into a TRAJNO object. The dates are handled
                ' as in the permanent case.
                lbl_licenca_start.Text = ""
                lbl_licenca_end.Text = ""

                UltraCalCombo_Datum_Lic_START.Value = New Date(Now.Year, 1, 1)
                UltraCalCombo_Datum_Lic_END.Value = New Date(Now.Year, 12, 31)

            Else
                ' Every other type shows its period as zero-padded day, month and four-digit year
                ' separated by dots; the fifth of March gives "05.03." followed by the year. The
                ' combos receive the same dates for editing.
                lbl_licenca_start.Text = CurObj.var_LIC_DATE_START.ToString("dd.MM.yyyy")
                lbl_licenca_end.Text = CurObj.var_LIC_DATE_END.ToString("dd.MM.yyyy")

                UltraCalCombo_Datum_Lic_START.Value = CurObj.var_LIC_DATE_START
                UltraCalCombo_Datum_Lic_END.Value = CurObj.var_LIC_DATE_END

            End If

            '------------------------------------------------------------------------
            'ID
            If CurObj.v_ID = 0 Or CurObj.v_ID = -1 Then
                ' IDs 0 and -1 both mean no stored record. Get_NewObject uses -1, so a freshly
                ' built object shows an empty ID.
                lbl_lic_ID.Text = ""
            Else
                lbl_lic_ID.Text = CurObj.v_ID
            End If

            '------------------------------------------------------------------------
            '! --------------------------------------------------------------------
            lbl_admin_name.Text = CurObj.var_Distributer_Osoba
            ' The distributor OIB passes through mod_public_Get_StarsPasswordString before
            ' display, while the company OIB further down is shown as stored.
            lbl_admin_oib.Text = mod_public_Get_StarsPasswordString(CurObj.var_Distributer_OIB)
            ' The hardware ID comes from HW_ID_Short, not from the licence, so it sits beside the
            ' calculated ID on the next label for comparison.
            lbl_main_hardware_ID.Text = HW_ID_Short
            lbl_calc_hardware_ID.Text = CurObj.var_MAIN_HW_ID_CALCULATED
            lbl_activation_code.Text = CurObj.var_MAIN_ACTIVATION_CODE
            lbl_datum_registracije.Text = CurObj.var_MAIN_REGISTRATION_DATE
            lbl_program_status.Text = CurObj.var_PROGRAM_STATUS_TEXT

            ' Each feature flag is shown as str_D or str_N in both the text box and the label, and
            ' only the label gets the skin's OK or error colour. Get_NewObject turns the text box
            ' back into a Boolean by comparing it with str_D.
            If CurObj.var_PROGRAM_USE_TABLES = True Then
                txt_stolovi.Text = str_D
                lbl_stolovi.Text = str_D
                lbl_stolovi.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                txt_stolovi.Text = str_N
                lbl_stolovi.Text = str_N
                lbl_stolovi.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            If CurObj.var_PROGRAM_USE_NARUDZBA = True Then
                txt_narudzba.Text = str_D
                lbl_narudzba.Text = str_D
                lbl_narudzba.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                txt_narudzba.Text = str_N
                lbl_narudzba.Text = str_N
                lbl_narudzba.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            If CurObj.var_PROGRAM_USE_SKLADISTE = True Then
                txt_skladiste.Text = str_D
                lbl_skladiste.Text = str_D
                lbl_skladiste.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                txt_skladiste.Text = str_N
                lbl_skladiste.Text = str_N
                lbl_skladiste.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            If CurObj.var_PROGRAM_USE_ANDROID_SERVER = True Then
                txt_android.Text = str_D
                lbl_android.Text = str_D
                lbl_android.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                txt_android.Text = str_N
                lbl_android.Text = str_N
                lbl_android.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            '------------------------------------------------------------------------
            If CurObj.var_ADD_DEMO = True Then
                ' The demo-licence flag follows the same D/N pattern, with the text box and label
                ' written in the opposite order.
                lbl_add_demo_licenca.Text = str_D
                txt_add_demo_licenca.Text = str_D
                lbl_add_demo_licenca.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_add_demo_licenca.Text = str_N
                txt_add_demo_licenca.Text = str_N
                lbl_add_demo_licenca.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If
            '------------------------------------------------------------------------
            '------------------------------------------------------------------------
            txt_tip_objekta.Text = CurObj.str_CONFIG_ObjectType
            ' A label treats a single & as a mnemonic marker and hides it, so the ampersand is
            ' doubled for the label only. A name "A & B" is passed to the label as "A && B" and
            ' displays as "A & B", while the text box keeps the raw value.
            lbl_tip_objekta.Text = CurObj.str_CONFIG_ObjectType.Replace("&", "&&")

            txt_naziv_objekta.Text = CurObj.str_CONFIG_ObjectName
            lbl_naziv_objekta.Text = CurObj.str_CONFIG_ObjectName.Replace("&", "&&")

            txt_adresa_objekta_naziv.Text = CurObj.str_CONFIG_ObjectAddress_Name
            lbl_adresa_objekta_naziv.Text = CurObj.str_CONFIG_ObjectAddress_Name

            txt_adresa_objekta_broj.Text = CurObj.str_CONFIG_ObjectAddress_Broj
            lbl_adresa_objekta_broj.Text = CurObj.str_CONFIG_ObjectAddress_Broj

            txt_postanski_broj_objekta.Text = CurObj.str_CONFIG_ObjectPlace_PostanskiBroj
            lbl_postanski_broj_objekta.Text = CurObj.str_CONFIG_ObjectPlace_PostanskiBroj

            txt_mjesto_objekta.Text = CurObj.str_CONFIG_ObjectPlace_Name
            lbl_mjesto_objekta.Text = CurObj.str_CONFIG_ObjectPlace_Name
            '------------------------------------------------------------------------
            '------------------------------------------------------------------------
            txt_naziv_tvrtke.Text = CurObj.str_CONFIG_CompanyName
            ' The company name gets the same doubling. The address, place and contact labels below
            ' receive their strings unchanged.
            lbl_naziv_tvrtke.Text = CurObj.str_CONFIG_CompanyName.Replace("&", "&&")

            txt_adresa_tvrtke_naziv.Text = CurObj.str_CONFIG_CompanyAddress_Name
            lbl_adresa_tvrtke_naziv.Text = CurObj.str_CONFIG_CompanyAddress_Name

            txt_adresa_tvrtke_broj.Text = CurObj.str_CONFIG_CompanyAddress_Broj
            lbl_adresa_tvrtke_broj.Text = CurObj.str_CONFIG_CompanyAddress_Broj

            txt_postanski_broj_tvrtke.Text = CurObj.str_CONFIG_CompanyPlace_PostanskiBroj
            lbl_postanski_broj_tvrtke.Text = CurObj.str_CONFIG_CompanyPlace_PostanskiBroj

            txt_mjesto_tvrtke.Text = CurObj.str_CONFIG_CompanyPlace_Name
            lbl_mjesto_tvrtke.Text = CurObj.str_CONFIG_CompanyPlace_Name

            txt_vlasnik.Text = CurObj.str_CONFIG_CompanyDirector
            lbl_vlasnik.Text = CurObj.str_CONFIG_CompanyDirector

            ' The company OIB is written to both controls exactly as stored, unlike the
            ' distributor OIB above.
            txt_oib.Text = CurObj.str_CONFIG_CompanyOIB
            lbl_oib.Text = CurObj.str_CONFIG_CompanyOIB

            txt_IBAN.Text = CurObj.str_CONFIG_CompanyIBAN
            lbl_IBAN.Text = CurObj.str_CONFIG_CompanyIBAN

            txt_tel.Text = CurObj.str_CONFIG_CompanyTel
            lbl_tel.Text = CurObj.str_CONFIG_CompanyTel

            txt_fax.Text = CurObj.str_CONFIG_CompanyFax
            lbl_fax.Text = CurObj.str_CONFIG_CompanyFax
            '------------------------------------------------------------------------
            '------------------------------------------------------------------------
            txt_kontakt_osoba.Text = CurObj.str_CONFIG_Kontakt_Name
            lbl_kontakt_osoba.Text = CurObj.str_CONFIG_Kontakt_Name

            txt_kontakt_mob.Text = CurObj.str_CONFIG_Kontakt_Mob
            lbl_kontakt_mob.Text = CurObj.str_CONFIG_Kontakt_Mob

            txt_kontakt_email.Text = CurObj.str_CONFIG_Kontakt_Email
            lbl_kontakt_email.Text = CurObj.str_CONFIG_Kontakt_Email
            '------------------------------------------------------------------------
            txt_napomena.Text = ""

            '------------------------------------------------------------------------
            Select Case CurObj.var_LIC_TYPE_ENUM
                ' Only NEREGISTRIRANO is reported as not registered, in the error colour. TRAJNO,
                ' SEZONSKI and NAJAM share the registered message in the OK colour, and any other
                ' value leaves lbl_main as it was.
                Case Enum_Lic_Type.NEREGISTRIRANO
                    lbl_main.Text = frm_lic_regInfo_REG_NOT_OK
                    lbl_main.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                Case Enum_Lic_Type.TRAJNO
                    lbl_main.Text = frm_lic_regInfo_REG_OK
                    lbl_main.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Case Enum_Lic_Type.SEZONSKI
                    lbl_main.Text = frm_lic_regInfo_REG_OK
                    lbl_main.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Case Enum_Lic_Type.NAJAM
                    lbl_main.Text = frm_lic_regInfo_REG_OK
                    lbl_main.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            End Select
            '------------------------------------------------------------------------
            Detalji_Objekta_Set_Visible_Based_Of_Program_User()

            '! ------------------------------------------------------------------------
            TipLicence_Set_Visible_Based_Of_Params()
            '! ------------------------------------------------------------------------

        Catch ex As Exception
            ' Errors are logged with this fixed code followed by the exception text and are not
            ' rethrown, so callers cannot tell that SetData failed.
            mod_log_ErrorFileWrite("56007604" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new cls_settings_licence from the form controls instead of copying CurObj. Identity
    ''' and distributor fields are reset, the status is set to inactive and the registration date is
    ''' the moment of the call. The rest comes from the text boxes, the *_int labels and the date
    ''' combos. There is no exception handler, so a conversion failure reaches the caller.
    ''' </summary>
    Private Function Get_NewObject() As cls_settings_licence

        Dim tmpObjLic As New cls_settings_licence

        ' -1 marks an unsaved record; SetData displays it as an empty ID.
        tmpObjLic.v_ID = -1

        tmpObjLic.var_Distributer_ID = -1
        tmpObjLic.var_Distributer_Osoba = ""
        tmpObjLic.var_Distributer_Tvrtka = ""
        tmpObjLic.var_Distributer_OIB = ""
        tmpObjLic.var_Distributer_Password = ""

        tmpObjLic.var_MAIN_HW_ID_CALCULATED = ""
        tmpObjLic.var_MAIN_ACTIVATION_CODE = ""
        ' The registration date is taken from the clock at build time, not from
        ' lbl_datum_registracije.
        tmpObjLic.var_MAIN_REGISTRATION_DATE = Now
        tmpObjLic.var_MAIN_PROGRAM_TEXT = str_UGOSTITELJSTVO

        ' CInt on the label text throws when the label is empty or non-numeric, as it may be
        ' before SetData has run. The enum read here is kept only when the type text matches none
        ' of the three names below.
        tmpObjLic.var_LIC_TYPE_ENUM = CInt(lbl_licenca_type_int.Text)
        tmpObjLic.var_LIC_TYPE_TEXT = txt_licenca_type.Text

        ' The type text, not the number, decides the type. str_TRAJNO gives TRAJNO with both dates
        ' set to Date's default value, while the seasonal and rental texts take their period from
        ' the two combos through CDate. After SetData on an unregistered licence the text box
        ' holds str_TRAJNO, so the result is TRAJNO. Unmatched text keeps the label's enum and
        ' leaves the dates unassigned here.
        If tmpObjLic.var_LIC_TYPE_TEXT = str_TRAJNO Then
            tmpObjLic.var_LIC_TYPE_ENUM = Enum_Lic_Type.TRAJNO
            tmpObjLic.var_LIC_DATE_START = New Date()
            tmpObjLic.var_LIC_DATE_END = New Date()
        ElseIf tmpObjLic.var_LIC_TYPE_TEXT = mod_LANGUAGE_NEW.str_SEZONSKI Then
            tmpObjLic.var_LIC_TYPE_ENUM = Enum_Lic_Type.SEZONSKI
            tmpObjLic.var_LIC_DATE_START = CDate(UltraCalCombo_Datum_Lic_START.Value)
            tmpObjLic.var_LIC_DATE_END = CDate(UltraCalCombo_Datum_Lic_END.Value)
        ElseIf tmpObjLic.var_LIC_TYPE_TEXT = mod_LANGUAGE_NEW.str_NAJAM Then
            tmpObjLic.var_LIC_TYPE_ENUM = Enum_Lic_Type.NAJAM
            tmpObjLic.var_LIC_DATE_START = CDate(UltraCalCombo_Datum_Lic_START.Value)
            tmpObjLic.var_LIC_DATE_END = CDate(UltraCalCombo_Datum_Lic_END.Value)
        End If

        ' Every object built here starts inactive, whatever status the form shows.
        tmpObjLic.var_PROGRAM_STATUS_ENUM = Enum_PROGRAM_STATUS.NEAKTIVNO
        tmpObjLic.var_PROGRAM_STATUS_TEXT = str_NEAKTIVNO

        ' The program type number is trimmed before CInt, and its text is looked up from that
        ' number rather than read from txt_program_type, so the two cannot disagree. The user
        ' type, by contrast, keeps the text from txt_korisnik_type.
        tmpObjLic.var_PROGRAM_TYPE_ENUM = CInt(lbl_program_type_int.Text.Trim)
        tmpObjLic.var_PROGRAM_TYPE_TEXT = mod_master_Get_Description_By_Index_PROGRAM_TYPE(tmpObjLic.var_PROGRAM_TYPE_ENUM)
        tmpObjLic.var_PROGRAM_KORISNIK_TYPE_ENUM = CInt(lbl_korisnik_type_int.Text.Trim)
        tmpObjLic.var_PROGRAM_KORISNIK_TYPE_TEXT = txt_korisnik_type.Text.Trim

        ' The version is read from varConfig_Version_PROGRAM at build time rather than from any
        ' form control.
        tmpObjLic.var_PROGRAM_VERZIJA_TEXT = varConfig_Version_PROGRAM.Get_Version_String()

        ' mod_public_Get_Licenca_Program_Include_Text receives the object as filled so far. The
        ' licence, program and user-type fields are set, but the feature flags are assigned only
        ' below, so reordering these steps changes what it sees.
        tmpObjLic.var_PROGRAM_INCLUDE_TEXT = mod_public_Get_Licenca_Program_Include_Text(tmpObjLic)

        ' A flag is True only when the trimmed text equals mod_LANGUAGE.str_D, so surrounding
        ' spaces do not matter. str_N, empty or any other text gives False.
        If txt_stolovi.Text.Trim = mod_LANGUAGE.str_D Then
            tmpObjLic.var_PROGRAM_USE_TABLES = True
        Else
            tmpObjLic.var_PROGRAM_USE_TABLES = False
        End If

        If txt_narudzba.Text.Trim = mod_LANGUAGE.str_D Then
            tmpObjLic.var_PROGRAM_USE_NARUDZBA = True
        Else
            tmpObjLic.var_PROGRAM_USE_NARUDZBA = False
        End If

        If txt_skladiste.Text.Trim = mod_LANGUAGE.str_D Then
            tmpObjLic.var_PROGRAM_USE_SKLADISTE = True
        Else
            tmpObjLic.var_PROGRAM_USE_SKLADISTE = False
        End If

        If txt_android.Text.Trim = mod_LANGUAGE.str_D Then
            tmpObjLic.var_PROGRAM_USE_ANDROID_SERVER = True
        Else
            tmpObjLic.var_PROGRAM_USE_ANDROID_SERVER = False
        End If

        ' The demo flag is read the same way as the feature flags above.
        If txt_add_demo_licenca.Text.Trim = mod_LANGUAGE.str_D Then
            tmpObjLic.var_ADD_DEMO = True
        Else
            tmpObjLic.var_ADD_DEMO = False
        End If

        ' For KNJIGOVODSTVO users the object fields are saved empty, whatever the text boxes hold.
        ' For every other user type they are trimmed and then case-normalised.
        If tmpObjLic.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
            tmpObjLic.str_CONFIG_ObjectType = ""
            tmpObjLic.str_CONFIG_ObjectName = ""
            tmpObjLic.str_CONFIG_ObjectAddress_Name = ""
            tmpObjLic.str_CONFIG_ObjectAddress_Broj = ""
            tmpObjLic.str_CONFIG_ObjectPlace_PostanskiBroj = ""
            tmpObjLic.str_CONFIG_ObjectPlace_Name = ""
        Else
            tmpObjLic.str_CONFIG_ObjectType = txt_tip_objekta.Text.Trim
            tmpObjLic.str_CONFIG_ObjectName = txt_naziv_objekta.Text.Trim
            tmpObjLic.str_CONFIG_ObjectAddress_Name = txt_adresa_objekta_naziv.Text.Trim
            tmpObjLic.str_CONFIG_ObjectAddress_Broj = txt_adresa_objekta_broj.Text.Trim
            tmpObjLic.str_CONFIG_ObjectPlace_PostanskiBroj = txt_postanski_broj_objekta.Text.Trim
            tmpObjLic.str_CONFIG_ObjectPlace_Name = txt_mjesto_objekta.Text.Trim

            ' The object type gets an uppercase first letter, while the name, house number and
            ' place are fully uppercased. A house number typed as "12a" is stored as "12A", and
            ' the street name keeps its case.
            tmpObjLic.str_CONFIG_ObjectType = mod_public_Get_String_UppercaseFirstLetter(tmpObjLic.str_CONFIG_ObjectType)
            tmpObjLic.str_CONFIG_ObjectName = tmpObjLic.str_CONFIG_ObjectName.ToUpper
            tmpObjLic.str_CONFIG_ObjectAddress_Broj = tmpObjLic.str_CONFIG_ObjectAddress_Broj.ToUpper
            tmpObjLic.str_CONFIG_ObjectPlace_Name = tmpObjLic.str_CONFIG_ObjectPlace_Name.ToUpper
        End If

        tmpObjLic.str_CONFIG_CompanyName = txt_naziv_tvrtke.Text.Trim
        tmpObjLic.str_CONFIG_CompanyAddress_Name = txt_adresa_tvrtke_naziv.Text.Trim
        tmpObjLic.str_CONFIG_CompanyAddress_Broj = txt_adresa_tvrtke_broj.Text.Trim
        tmpObjLic.str_CONFIG_CompanyPlace_PostanskiBroj = txt_postanski_broj_tvrtke.Text.Trim
        tmpObjLic.str_CONFIG_CompanyPlace_Name = txt_mjesto_tvrtke.Text.Trim

        tmpObjLic.str_CONFIG_CompanyDirector = txt_vlasnik.Text.Trim
        tmpObjLic.str_CONFIG_CompanyOIB = txt_oib.Text.Trim
        tmpObjLic.str_CONFIG_CompanyIBAN = txt_IBAN.Text.Trim
        tmpObjLic.str_CONFIG_CompanyTel = txt_tel.Text.Trim
        tmpObjLic.str_CONFIG_CompanyFax = txt_fax.Text.Trim

        ' Company fields follow a similar rule. The house number and place are uppercased, the
        ' director's name gets every word capitalised by
        ' mod_public_Get_String_Uppercase_EveryWord, and the company name and street keep the case
        ' as typed.
        tmpObjLic.str_CONFIG_CompanyAddress_Broj = tmpObjLic.str_CONFIG_CompanyAddress_Broj.ToUpper
        tmpObjLic.str_CONFIG_CompanyPlace_Name = tmpObjLic.str_CONFIG_CompanyPlace_Name.ToUpper
        tmpObjLic.str_CONFIG_CompanyDirector = mod_public_Get_String_Uppercase_EveryWord(tmpObjLic.str_CONFIG_CompanyDirector)


        tmpObjLic.str_CONFIG_Kontakt_Name = txt_kontakt_osoba.Text.Trim
        tmpObjLic.str_CONFIG_Kontakt_Mob = txt_kontakt_mob.Text.Trim
        tmpObjLic.str_CONFIG_Kontakt_Email = txt_kontakt_email.Text.Trim

        ' The note comes from txt_napomena, which SetData always empties, so it holds only text
        ' typed since the last SetData.
        tmpObjLic.str_CONFIG_Napomena = txt_napomena.Text.Trim


        Return tmpObjLic
    End Function

    ''' <summary>
    ''' Hides the labels for the licence ID, distributor name and OIB, both hardware IDs,
    ''' registration date and activation code. SetData never sets these back to visible, and errors
    ''' are logged with their own code and swallowed.
    ''' </summary>
    Sub Detalji_Licence_Set_Unvisible()
        Try

            '! ------------------------------------------------------------------------------------------------------
            lbl_lic_ID.Visible = False
            lbl_admin_name.Visible = False
            lbl_admin_oib.Visible = False
            lbl_main_hardware_ID.Visible = False
            lbl_calc_hardware_ID.Visible = False
            lbl_datum_registracije.Visible = False
            lbl_activation_code.Visible = False
            '! ------------------------------------------------------------------------------------------------------

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007642" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses whether the six object-detail fields show their editable text boxes or their
    ''' read-only labels, based on the user type number in lbl_korisnik_type_int and on
    ''' enum_FormMode. Types 1, 2 and every value other than 3 behave alike: VIEW_EDIT shows the
    ''' text boxes and hides the labels, VIEW_READONLY does the reverse, and any other mode changes
    ''' nothing. Type 3 hides both sets in every mode.
    ''' </summary>
    Sub Detalji_Objekta_Set_Visible_Based_Of_Program_User()
        Try
            ' mod_convert_data_STRING_To_INTEGER is used here instead of CInt. When called from
            ' SetData, the label has just been written with the user type number.
            Select Case mod_convert_data_STRING_To_INTEGER(lbl_korisnik_type_int.Text.Trim)
                Case 1
                    ' In edit mode the user types into the text boxes that Get_NewObject reads; in
                    ' read-only mode the labels filled by SetData are shown instead.
                    Select Case enum_FormMode
                        Case Enum_DialogMode.VIEW_EDIT
                            '-------------------------------------
                            txt_tip_objekta.Visible = True
                            txt_naziv_objekta.Visible = True
                            txt_adresa_objekta_naziv.Visible = True
                            txt_adresa_objekta_broj.Visible = True
                            txt_postanski_broj_objekta.Visible = True
                            txt_mjesto_objekta.Visible = True
                            '-------------------------------------
                            '-------------------------------------
                            lbl_tip_objekta.Visible = False
                            lbl_naziv_objekta.Visible = False
                            lbl_adresa_objekta_naziv.Visible = False
                            lbl_adresa_objekta_broj.Visible = False
                            lbl_postanski_broj_objekta.Visible = False
                            lbl_mjesto_objekta.Visible = False

                        Case Enum_DialogMode.VIEW_READONLY
                            '-------------------------------------
                            txt_tip_objekta.Visible = False
                            txt_naziv_objekta.Visible = False
                            txt_adresa_objekta_naziv.Visible = False
                            txt_adresa_objekta_broj.Visible = False
                            txt_postanski_broj_objekta.Visible = False
                            txt_mjesto_objekta.Visible = False
                            '-------------------------------------
                            '-------------------------------------
                            lbl_tip_objekta.Visible = True
                            lbl_naziv_objekta.Visible = True
                            lbl_adresa_objekta_naziv.Visible = True
                            lbl_adresa_objekta_broj.Visible = True
                            lbl_postanski_broj_objekta.Visible = True
                            lbl_mjesto_objekta.Visible = True

                    End Select

                Case 2
                    Select Case enum_FormMode
                        Case Enum_DialogMode.VIEW_EDIT
                            '-------------------------------------
                            txt_tip_objekta.Visible = True
                            txt_naziv_objekta.Visible = True
                            txt_adresa_objekta_naziv.Visible = True
                            txt_adresa_objekta_broj.Visible = True
                            txt_postanski_broj_objekta.Visible = True
                            txt_mjesto_objekta.Visible = True
                            '-------------------------------------
                            '-------------------------------------
                            lbl_tip_objekta.Visible = False
                            lbl_naziv_objekta.Visible = False
                            lbl_adresa_objekta_naziv.Visible = False
                            lbl_adresa_objekta_broj.Visible = False
                            lbl_postanski_broj_objekta.Visible = False
                            lbl_mjesto_objekta.Visible = False

                        Case Enum_DialogMode.VIEW_READONLY
                            '-------------------------------------
                            txt_tip_objekta.Visible = False
                            txt_naziv_objekta.Visible = False
                            txt_adresa_objekta_naziv.Visible = False
                            txt_adresa_objekta_broj.Visible = False
                            txt_postanski_broj_objekta.Visible = False
                            txt_mjesto_objekta.Visible = False
                            '-------------------------------------
                            '-------------------------------------
                            lbl_tip_objekta.Visible = True
                            lbl_naziv_objekta.Visible = True
                            lbl_adresa_objekta_naziv.Visible = True
                            lbl_adresa_objekta_broj.Visible = True
                            lbl_postanski_broj_objekta.Visible = True
                            lbl_mjesto_objekta.Visible = True

                    End Select

                ' Type 3 hides both the text boxes and the labels whatever the form mode. The
                ' values stay in the controls, and Get_NewObject still reads the text boxes unless
                ' the user type is KNJIGOVODSTVO.
                Case 3

                    '-------------------------------------
                    txt_tip_objekta.Visible = False
                    txt_naziv_objekta.Visible = False
                    txt_adresa_objekta_naziv.Visible = False
                    txt_adresa_objekta_broj.Visible = False
                    txt_postanski_broj_objekta.Visible = False
                    txt_mjesto_objekta.Visible = False
                    '-------------------------------------
                    '-------------------------------------
                    lbl_tip_objekta.Visible = False
                    lbl_naziv_objekta.Visible = False
                    lbl_adresa_objekta_naziv.Visible = False
                    lbl_adresa_objekta_broj.Visible = False
                    lbl_postanski_broj_objekta.Visible = False
                    lbl_mjesto_objekta.Visible = False

                ' Unlisted user types, including 0, fall back to the same edit and read-only
                ' switch as types 1 and 2.
                Case Else

                    Select Case enum_FormMode
                        Case Enum_DialogMode.VIEW_EDIT
                            '-------------------------------------
                            txt_tip_objekta.Visible = True
                            txt_naziv_objekta.Visible = True
                            txt_adresa_objekta_naziv.Visible = True
                            txt_adresa_objekta_broj.Visible = True
                            txt_postanski_broj_objekta.Visible = True
                            txt_mjesto_objekta.Visible = True
                            '-------------------------------------
                            '-------------------------------------
                            lbl_tip_objekta.Visible = False
                            lbl_naziv_objekta.Visible = False
                            lbl_adresa_objekta_naziv.Visible = False
                            lbl_adresa_objekta_broj.Visible = False
                            lbl_postanski_broj_objekta.Visible = False
                            lbl_mjesto_objekta.Visible = False

                        Case Enum_DialogMode.VIEW_READONLY
                            '-------------------------------------
                            txt_tip_objekta.Visible = False
                            txt_naziv_objekta.Visible = False
                            txt_adresa_objekta_naziv.Visible = False
                            txt_adresa_objekta_broj.Visible = False
                            txt_postanski_broj_objekta.Visible = False
                            txt_mjesto_objekta.Visible = False
                            '-------------------------------------
                            '-------------------------------------
                            lbl_tip_objekta.Visible = True
                            lbl_naziv_objekta.Visible = True
                            lbl_adresa_objekta_naziv.Visible = True
                            lbl_adresa_objekta_broj.Visible = True
                            lbl_postanski_broj_objekta.Visible = True
                            lbl_mjesto_objekta.Visible = True

                    End Select

            End Select
        Catch ex As Exception
            ' Errors are logged with their own code and swallowed, leaving the visibility as it
            ' was set up to the failing line.
            mod_log_ErrorFileWrite("56337642" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
