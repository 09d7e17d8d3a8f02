' Applies the stored settings to the touch-screen waiter control. It sets the main button text
' from language strings and starts or removes the PS2 barcode listener. It maps each of the four
' configurable buttons to a caption from its configured option and picks which grid instance
' UltraGrid_Main refers to. INIT_BaseOnUserSettings reads the shared varConfig_* objects and the
' str_* captions and writes controls and fields of this class, ending with View_Info_INIT_VIEW
' once the grid reference is chosen. The Load handler only forces a first layout pass of the
' article panel.
Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Every step sits inside one Try block, so an exception in any step ends the method there. For
    ''' example, a failure while building the barcode listener leaves the custom button captions and
    ''' UltraGrid_Main as they were before the call, and View_Info_INIT_VIEW is not reached.
    ''' </summary>
    Public Sub INIT_BaseOnUserSettings()
        Try
            'TOUCH SCREEN SETTINGS BASE ON LANGUAGE
            'Konobar
            btn_main_ZAKLJUCAK.Text = str_UC_Konobar_Btn_ZAKLJUCAK
            ' Only the text depends on the language string. The font is fixed at Tahoma 20, and a
            ' new Font object is assigned on every call.
            btn_main_ZAKLJUCAK.Font = New Drawing.Font("Tahoma", 20)

            ''BARCODE
            If varConfig_BARCODE_SCANNER.BarCode_IsUsed = False Then
                'BARCODE
                If PS2_barcode_lisener IsNot Nothing Then
                    ' The handler is detached before the field is cleared because the listener
                    ' holds a delegate to this control. Setting the field to Nothing alone would
                    ' leave EVENT_HANDLER_BarCodeRecieved subscribed to the old listener.
                    RemoveHandler PS2_barcode_lisener.CodeRecieved, AddressOf EVENT_HANDLER_BarCodeRecieved
                    ' Nothing in this field marks scanning as off. The IsNot Nothing guard above
                    ' makes this branch do nothing when no listener was ever created.
                    PS2_barcode_lisener = Nothing
                End If
            Else
                'INIT BARCODE
                PS2_barcode_lisener = New cls_rest_BARCODE_PS2(varConfig_BARCODE_SCANNER.BarCode_ReadCodeTimeout_MiliSec, varConfig_BARCODE_SCANNER.BarCode_MinCodeLength)
                ' Subscribing right after construction routes scanned codes to
                ' EVENT_HANDLER_BarCodeRecieved. The read timeout in milliseconds and the minimum
                ' code length go to the listener's constructor straight from the scanner settings.
                AddHandler PS2_barcode_lisener.CodeRecieved, AddressOf EVENT_HANDLER_BarCodeRecieved
            End If
            'CUSTOM OPTIONS LABELS
            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_1_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    btn_main_CUSTOM_1.Text = str_Btn_KALK
                Case Enum_CUSTOM_OPTIONS.LADICA
                    btn_main_CUSTOM_1.Text = str_Btn_LADICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    btn_main_CUSTOM_1.Text = str_CAP_ZAKLJUCAK_NACINI_PLACANJA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    btn_main_CUSTOM_1.Text = str_Btn_ZAKLJUCAK_GOTOVINA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    btn_main_CUSTOM_1.Text = str_Btn_ZAKLJUCAK_KARTICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    btn_main_CUSTOM_1.Text = str_CAP_ZAKLJUCAK_KONZUMACIJE
                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    btn_main_CUSTOM_1.Text = str_Btn_POPUST_NA_RACUN
                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    btn_main_CUSTOM_1.Text = str_Btn_POPUST_NA_STAVKU
                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    btn_main_CUSTOM_1.Text = str_Btn_NAP_STAVKE
                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    btn_main_CUSTOM_1.Text = str_CAP_RACUN_NAPOMENA
                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    btn_main_CUSTOM_1.Text = str_CAP_CIJENA_ARTIKLA
                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    btn_main_CUSTOM_1.Text = str_Btn_POPUSTNE_CIJENE
                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    btn_main_CUSTOM_1.Text = str_CAP_IZVJESTAJI
                Case Enum_CUSTOM_OPTIONS.PONUDE
                    btn_main_CUSTOM_1.Text = str_CAP_PONUDE
                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    btn_main_CUSTOM_1.Text = str_CAP_TVRTKE
                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    btn_main_CUSTOM_1.Text = str_CAP_FISKALIZACIJA
                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    btn_main_CUSTOM_1.Text = str_CAP_VAGA
                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    btn_main_CUSTOM_1.Text = str_Btn_SLIJ
                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    btn_main_CUSTOM_1.Text = str_Btn_UKUPNA_NARUDZBA
                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    btn_main_CUSTOM_1.Text = str_Btn_NARUDZBA_PONISTI_ALL
                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    btn_main_CUSTOM_1.Text = str_Btn_LISTA_STOLOVA
                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    btn_main_CUSTOM_1.Text = str_Btn_OSTATAK
                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    btn_main_CUSTOM_1.Text = str_UC_Konobar_Btn_NAPOJNICE
                ' An option value not listed above leaves button 1 with an empty caption. Button 2
                ' below behaves the same way.
                Case Else
                    btn_main_CUSTOM_1.Text = ""
            End Select
            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_2_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    btn_main_CUSTOM_2.Text = str_Btn_KALK
                Case Enum_CUSTOM_OPTIONS.LADICA
                    btn_main_CUSTOM_2.Text = str_Btn_LADICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    btn_main_CUSTOM_2.Text = str_CAP_ZAKLJUCAK_NACINI_PLACANJA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    btn_main_CUSTOM_2.Text = str_Btn_ZAKLJUCAK_GOTOVINA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    btn_main_CUSTOM_2.Text = str_Btn_ZAKLJUCAK_KARTICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    btn_main_CUSTOM_2.Text = str_CAP_ZAKLJUCAK_KONZUMACIJE
                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    btn_main_CUSTOM_2.Text = str_Btn_POPUST_NA_RACUN
                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    btn_main_CUSTOM_2.Text = str_Btn_POPUST_NA_STAVKU
                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    btn_main_CUSTOM_2.Text = str_Btn_NAP_STAVKE
                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    btn_main_CUSTOM_2.Text = str_CAP_RACUN_NAPOMENA
                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    btn_main_CUSTOM_2.Text = str_CAP_CIJENA_ARTIKLA
                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    btn_main_CUSTOM_2.Text = str_Btn_POPUSTNE_CIJENE
                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    btn_main_CUSTOM_2.Text = str_CAP_IZVJESTAJI
                Case Enum_CUSTOM_OPTIONS.PONUDE
                    btn_main_CUSTOM_2.Text = str_CAP_PONUDE
                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    btn_main_CUSTOM_2.Text = str_CAP_TVRTKE
                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    btn_main_CUSTOM_2.Text = str_CAP_FISKALIZACIJA
                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    btn_main_CUSTOM_2.Text = str_CAP_VAGA
                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    btn_main_CUSTOM_2.Text = str_Btn_SLIJ
                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    btn_main_CUSTOM_2.Text = str_Btn_UKUPNA_NARUDZBA
                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    btn_main_CUSTOM_2.Text = str_Btn_NARUDZBA_PONISTI_ALL
                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    btn_main_CUSTOM_2.Text = str_Btn_LISTA_STOLOVA
                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    btn_main_CUSTOM_2.Text = str_Btn_OSTATAK
                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    btn_main_CUSTOM_2.Text = str_UC_Konobar_Btn_NAPOJNICE
                Case Else
                    btn_main_CUSTOM_2.Text = ""
            End Select
            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_3_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    btn_main_CUSTOM_3.Text = str_Btn_KALK
                Case Enum_CUSTOM_OPTIONS.LADICA
                    btn_main_CUSTOM_3.Text = str_Btn_LADICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    btn_main_CUSTOM_3.Text = str_CAP_ZAKLJUCAK_NACINI_PLACANJA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    btn_main_CUSTOM_3.Text = str_Btn_ZAKLJUCAK_GOTOVINA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    btn_main_CUSTOM_3.Text = str_Btn_ZAKLJUCAK_KARTICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    btn_main_CUSTOM_3.Text = str_CAP_ZAKLJUCAK_KONZUMACIJE
                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    btn_main_CUSTOM_3.Text = str_Btn_POPUST_NA_RACUN
                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    btn_main_CUSTOM_3.Text = str_Btn_POPUST_NA_STAVKU
                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    btn_main_CUSTOM_3.Text = str_Btn_NAP_STAVKE
                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    btn_main_CUSTOM_3.Text = str_CAP_RACUN_NAPOMENA
                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    btn_main_CUSTOM_3.Text = str_CAP_CIJENA_ARTIKLA
                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    btn_main_CUSTOM_3.Text = str_Btn_POPUSTNE_CIJENE
                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    btn_main_CUSTOM_3.Text = str_CAP_IZVJESTAJI
                Case Enum_CUSTOM_OPTIONS.PONUDE
                    btn_main_CUSTOM_3.Text = str_CAP_PONUDE
                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    btn_main_CUSTOM_3.Text = str_CAP_TVRTKE
                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    btn_main_CUSTOM_3.Text = str_CAP_FISKALIZACIJA
                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    btn_main_CUSTOM_3.Text = str_CAP_VAGA
                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    btn_main_CUSTOM_3.Text = str_Btn_SLIJ
                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    btn_main_CUSTOM_3.Text = str_Btn_UKUPNA_NARUDZBA
                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    btn_main_CUSTOM_3.Text = str_Btn_NARUDZBA_PONISTI_ALL
                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    btn_main_CUSTOM_3.Text = str_Btn_LISTA_STOLOVA
                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    btn_main_CUSTOM_3.Text = str_Btn_OSTATAK
                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    btn_main_CUSTOM_3.Text = str_UC_Konobar_Btn_NAPOJNICE
                ' Unlike buttons 1 and 2, an unlisted option value here does not give an empty
                ' text. Button 3 shows str_Btn_POPUST_NA_RACUN, the same caption as the
                ' POPUST_RACUN case.
                Case Else
                    btn_main_CUSTOM_3.Text = str_Btn_POPUST_NA_RACUN
            End Select
            Select Case varConfig_CUSTOM_OPTIONS.CustomOption_4_Enum
                Case Enum_CUSTOM_OPTIONS.KALKULATOR
                    btn_main_CUSTOM_4.Text = str_Btn_KALK
                Case Enum_CUSTOM_OPTIONS.LADICA
                    btn_main_CUSTOM_4.Text = str_Btn_LADICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_VRSTE_PLACANJA1
                    btn_main_CUSTOM_4.Text = str_CAP_ZAKLJUCAK_NACINI_PLACANJA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_GOTOVINA
                    btn_main_CUSTOM_4.Text = str_Btn_ZAKLJUCAK_GOTOVINA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KARTICE
                    btn_main_CUSTOM_4.Text = str_Btn_ZAKLJUCAK_KARTICA
                Case Enum_CUSTOM_OPTIONS.ZAKLJUCAK_KONZUMACIJE
                    btn_main_CUSTOM_4.Text = str_CAP_ZAKLJUCAK_KONZUMACIJE
                Case Enum_CUSTOM_OPTIONS.POPUST_RACUN
                    btn_main_CUSTOM_4.Text = str_Btn_POPUST_NA_RACUN
                Case Enum_CUSTOM_OPTIONS.POPUST_STAVKA
                    btn_main_CUSTOM_4.Text = str_Btn_POPUST_NA_STAVKU
                Case Enum_CUSTOM_OPTIONS.NAPOMENA_STAVKA
                    btn_main_CUSTOM_4.Text = str_Btn_NAP_STAVKE
                Case Enum_CUSTOM_OPTIONS.RACUN_NAPOMENA
                    btn_main_CUSTOM_4.Text = str_CAP_RACUN_NAPOMENA
                Case Enum_CUSTOM_OPTIONS.CIJENA_ARTIKLA
                    btn_main_CUSTOM_4.Text = str_CAP_CIJENA_ARTIKLA
                Case Enum_CUSTOM_OPTIONS.UCITAVANJE_POPUSTNIH_CIJENA
                    btn_main_CUSTOM_4.Text = str_Btn_POPUSTNE_CIJENE
                Case Enum_CUSTOM_OPTIONS.IZVJESTAJI
                    btn_main_CUSTOM_4.Text = str_CAP_IZVJESTAJI
                Case Enum_CUSTOM_OPTIONS.PONUDE
                    btn_main_CUSTOM_4.Text = str_CAP_PONUDE
                Case Enum_CUSTOM_OPTIONS.TVRTKE
                    btn_main_CUSTOM_4.Text = str_CAP_TVRTKE
                Case Enum_CUSTOM_OPTIONS.FISKALIZACIJA
                    btn_main_CUSTOM_4.Text = str_CAP_FISKALIZACIJA
                Case Enum_CUSTOM_OPTIONS.VAGA_KOLICINA
                    btn_main_CUSTOM_4.Text = str_CAP_VAGA
                Case Enum_CUSTOM_OPTIONS.SLIJEDOVI
                    btn_main_CUSTOM_4.Text = str_Btn_SLIJ
                Case Enum_CUSTOM_OPTIONS.UKUPNA_NARUDZBA
                    btn_main_CUSTOM_4.Text = str_Btn_UKUPNA_NARUDZBA
                Case Enum_CUSTOM_OPTIONS.NARUDZBA_PONISTAVANJE_ALL
                    btn_main_CUSTOM_4.Text = str_Btn_NARUDZBA_PONISTI_ALL
                Case Enum_CUSTOM_OPTIONS.LISTA_STOLOVA
                    btn_main_CUSTOM_4.Text = str_Btn_LISTA_STOLOVA
                Case Enum_CUSTOM_OPTIONS.OSTATAK_ZA_VRACANJE
                    btn_main_CUSTOM_4.Text = str_Btn_OSTATAK
                Case Enum_CUSTOM_OPTIONS.NAPOJNICE
                    btn_main_CUSTOM_4.Text = str_UC_Konobar_Btn_NAPOJNICE
                ' The fallback for button 4 is str_UC_Konobar_Btn_NAPOJNICE, the same caption as
                ' the NAPOJNICE case. An unlisted option value on this button therefore looks the
                ' same as NAPOJNICE.
                Case Else
                    btn_main_CUSTOM_4.Text = str_UC_Konobar_Btn_NAPOJNICE
            End Select
            'SELECT MAIN GRID BASED ON SELECTED VIEW
            If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_VIEW_INDEX = 0 Then
                ' With view index 0, a True detailed flag selects UltraGrid_Main_VIEW_1_B and
                ' False selects UltraGrid_Main_VIEW_1_A. Any other index, such as 1, selects
                ' UltraGrid_Main_VIEW_2 without reading the detailed flag.
                If varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_DETALJNO = True Then
                    ' UltraGrid_Main receives a reference to the existing grid control, not a
                    ' copy. Later code that goes through UltraGrid_Main acts directly on the grid
                    ' chosen here.
                    UltraGrid_Main = UltraGrid_Main_VIEW_1_B
                Else
                    UltraGrid_Main = UltraGrid_Main_VIEW_1_A
                End If
            Else
                UltraGrid_Main = UltraGrid_Main_VIEW_2
            End If
            ' Called only after the captions are set and UltraGrid_Main points at the grid for the
            ' current view. Anything it reads from those fields therefore reflects this call's
            ' settings.
            View_Info_INIT_VIEW()
        Catch ex As Exception
            ' The numeric prefix identifies this catch site in the error file, with the full
            ' exception text on the following line. The exception is not rethrown, so the caller
            ' gets no sign that initialisation stopped early.
            mod_log_ErrorFileWrite("25011976001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the control raises its Load event.
    ''' </summary>
    Private Sub UserControl_Touch_Konobar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The resize handler is called directly so the article panel is laid out once at load
            ' time, without waiting for a real resize. Any use of sender or e inside that handler
            ' sees Nothing on this call.
            panel_MAIN_TOUCH_ARTIKLI_Resize(Nothing, Nothing)
        Catch ex As Exception
            ' A separate log code from the one in INIT_BaseOnUserSettings keeps a load-time layout
            ' failure distinguishable in the error file.
            mod_log_ErrorFileWrite("25011976002" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
