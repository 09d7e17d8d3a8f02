' Turns a scanned barcode into a line on the waiter's bill, and arranges the screen in one of two
' layouts. EVENT_HANDLER_BarCodeRecieved looks the code up, picks a unit price from the article
' row according to the configured discount mode, adds the row to the main grid, and signals the
' result with beeps or a timed error dialog. View_Info_INIT_MAIN docks the panels and places the
' parts that belong to only one view. View_Info_INIT_VIEW then moves the shared panels (touch
' articles, total labels, main buttons) into the selected view and hides the other view. The
' Resize handlers recompute sizes and positions from class-level spacing and width fields, and
' every method logs exceptions with a numeric tag instead of passing them on.
Imports ZalnoNor.mod_CONSTANTS
Imports Infragistics.Win.UltraWinTabControl
Imports ZalnoNor.mod_BARCODE_PARSER
Imports ZalnoNor.mod_Barcode
Imports System.Data.SqlClient
Imports ZalnoNor.mod_SQL
Imports ZalnoNor.mod_CONFIGURATION
Imports ZalnoNor.mod_LANGUAGE
Imports ZalnoNor.mod_KONOBAR
Imports ZalnoNor.mod_BAZA_PODATAKA
Imports ZalnoNor.mod_PUBLIC_VARIABLES
Imports ZalnoNor.mod_TOUCH_GRUPE_ARTIKLI
Imports ZalnoNor.mod_FISKALNI_PRINTER
Imports ZalnoNor.mod_POSLOVNICA
Imports ZalnoNor.mod_Transfer_Promise
Imports ZalnoNor.mod_CONVERT_DATA
Imports Infragistics.Win.UltraWinGrid
Imports ZalnoNor.mod_Audio
Imports ZalnoNor.mod_SPLITED_BILL_DATA
Imports System.Windows
Imports System.Media
Imports System.ServiceProcess
Imports System.Management
Imports ZalnoNor.mod_PRINTER
Imports ZalnoNor.mod_DateTime
Imports System.Net.Sockets
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net.Http
Imports Infragistics.Win
Imports ZalnoNor.mod_REST_DB_TRANSFER_OBJECT_SHEMA
Imports ZalnoNor.mod_EXCEL_EXPORT
Imports Infragistics.Controls.Charts
Imports System.Drawing.Drawing2D
Imports Infragistics.Win.UltraWinChart
Imports System.Security.Cryptography
Imports Infragistics.Win.Misc
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinSchedule
Imports ZXing
Imports ZXing.Common
Imports ZXing.Aztec
Imports Gma.QrCodeNet.Encoding


Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Handles one scanned code: the parser returns a result whose Article_Row is Nothing when no
    ''' article matched. The price fields written here are class-level, so after the call they keep
    ''' the values of the last article that was found.
    ''' </summary>
    Public Sub EVENT_HANDLER_BarCodeRecieved(ByVal in_CodeText As String)
        Try
            '.................................................................................................
            ' EVENT - BARCODE  reader - > unos artikla u listu
            '.................................................................................................

            Dim VarBarcodeSearchResult As cls_rest_BARCODE_RESULT = mod_BARCODE.mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_MAIN(in_CodeText)

            '.............................................................
            ' artikl je pronadjen ...
            '.............................................................
            If VarBarcodeSearchResult.Article_Row IsNot Nothing Then

                '................................................................................
                ' U slucaju da je sistem sa popustima ...
                ' izracunamo cijenu artikla sa vazecim popustom ...
                '................................................................................
                var_cijena_artikla_bez_popusta = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(VarBarcodeSearchResult.Article_Row("ar_cijena"))
                ' Reads the base price and the three discount price columns from the matched
                ' article row, converted to Double by the shared conversion helper.
                var_cijena_artikla_sa_popustom = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(VarBarcodeSearchResult.Article_Row("ar_cijena_popust"))
                var_cijena_artikla_sa_popustom_2 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(VarBarcodeSearchResult.Article_Row("ar_cijena_popust_2"))
                var_cijena_artikla_sa_popustom_3 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(VarBarcodeSearchResult.Article_Row("ar_cijena_popust_3"))

                '................................................................
                ' Ako je onaj artikal bez popusta, onda cijena bez popusta == cijena sa popustom
                '................................................................
                If var_cijena_artikla_sa_popustom = 0 Then var_cijena_artikla_sa_popustom = var_cijena_artikla_bez_popusta
                ' A zero discount price means the article has no price at that level, so it falls
                ' back to the base price; e.g. ar_cijena 10 and ar_cijena_popust_2 0 gives 10 for
                ' level 2.
                If var_cijena_artikla_sa_popustom_2 = 0 Then var_cijena_artikla_sa_popustom_2 = var_cijena_artikla_bez_popusta
                If var_cijena_artikla_sa_popustom_3 = 0 Then var_cijena_artikla_sa_popustom_3 = var_cijena_artikla_bez_popusta


                '......................................................
                ' Racunanje cijene ovisno o tipu popusta ....
                '......................................................
                Select Case varConfig_DISCOUNT.EnumPopustType
                    ' Chooses which of the prepared prices goes on the bill line, using the
                    ' system-wide discount mode from varConfig_DISCOUNT.
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                        var_cijena_artikla = var_cijena_artikla_sa_popustom
                        Exit Select
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                        var_cijena_artikla = var_cijena_artikla_sa_popustom_2
                        Exit Select
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                        var_cijena_artikla = var_cijena_artikla_sa_popustom_3
                        Exit Select
                    Case Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN 'UKUPNI POPUST postotak
                        ' Applies a percentage to the base price instead of using a stored column,
                        ' e.g. base 10 with PopustPostotak 15 gives 10 * 85 / 100 = 8.5; the
                        ' division is floating point, so no rounding happens here.
                        var_cijena_artikla = var_cijena_artikla_bez_popusta * (100 - varConfig_DISCOUNT.PopustPostotak) / 100
                        Exit Select
                    ' Any other discount mode, including no discount, bills the plain base price.
                    Case Else
                        var_cijena_artikla = var_cijena_artikla_bez_popusta
                        Exit Select
                End Select


                '.............................................................
                ' Unos artikla u tabelu ...
                '.............................................................
                UltraGrid_Main_ADD_ARTIKAL_DATAROW_WITH_KOLICINA_CIJENA(VarBarcodeSearchResult.Article_Row,
                                                                       VarBarcodeSearchResult.Kolicina,
                                                                       var_cijena_artikla)


                '............................................
                ' BEEP Pozitivan
                '...........................................
                If varConfig_BARCODE_SCANNER.BarCode_SoundSignal Then
                    ' One short beep confirms a successful scan, but only when the scanner sound
                    ' option is on.
                    mod_Audio_PLAY_BEEP_X_1()
                End If
            Else

                '.............................................................
                ' artikl nije pronadjen ..............
                '.............................................................

                '............................................
                ' BEEP Negativan
                '...........................................
                If varConfig_BARCODE_SCANNER.BarCode_SoundSignal Then
                    ' Three beeps mark an unknown code, so the operator can tell failure from
                    ' success without looking; this also depends on the sound option.
                    mod_Audio_PLAY_BEEP_X_3()
                End If

                ' The message includes the scanned text so the operator can see exactly what was
                ' read. ShowDialog blocks until the dialog closes, and the form is disposed by
                ' hand afterwards because a form shown modally is not disposed when it closes.
                Dim varMsgBox As New frm_Pub_MESSAGEBOX_TIMER(str_UC_Konobar_MsgBox_BarCodeNoArticles + " - " + in_CodeText + ".", Enum_MessageBox.MSG_ERROR)
                varMsgBox.ShowDialog()
                varMsgBox.Dispose()

            End If

        Catch ex As Exception
            ' Any exception during lookup, pricing or grid insertion is only logged, so the scan
            ' is silently lost and no beep follows when the failure happens before the beep step.
            mod_log_ErrorFileWrite("250119760046" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the docking and the view-specific children once. The panels shared by both views are
    ''' placed later by View_Info_INIT_VIEW.
    ''' </summary>
    Public Sub View_Info_INIT_MAIN()
        Try
            '......................................................
            ' Ovisno kojim view-om prikazujemo ... 
            '......................................................

            panel_MAIN_VIEW_1.Dock = DockStyle.Fill
            ' Both top-level view panels fill the whole control. They overlap, so
            ' View_Info_INIT_VIEW must hide one of them for the other to be usable.
            panel_MAIN_VIEW_2.Dock = DockStyle.Fill

            '..................................................
            '  Bitno za prikaz view-a A
            '..................................................
            panel_SUB_VIEW_1_GRID_MAIN.Controls.Add(panel_SRC_GRID_MAIN_FULL)


            '..................................................
            '  Bitno za prikaz view-a B
            '..................................................
            panel_SUB_VIEW_2_GRID_MAIN.Controls.Add(UltraGrid_Main_VIEW_2)
            ' The full grid panel goes only into view 1, and UltraGrid_Main_VIEW_2 with the B rest
            ' buttons goes only into view 2. These never move, unlike the shared panels.
            panel_SUB_VIEW_2_BUTTONS_REST.Controls.Add(panel_SRC_BUTTONS_REST_B_FULL)


            '..................................................
            '  Zajednicki dijelovi view-a-ova
            '..................................................
            panel_MAIN_TOUCH_ARTIKLI.Dock = DockStyle.Fill
            ' With Fill docking, each shared panel takes the size of whichever sub-panel hosts it
            ' at the moment. Its real size is therefore set by the sub-panel sizes in the view
            ' Resize handlers.
            panel_SRC_BUTTONS_MAIN.Dock = DockStyle.Fill
            panel_SRC_GRID_MAIN_FULL.Dock = DockStyle.Fill

            ' The total labels panel is moved between the views, so Fill lets it fit either host
            ' without any extra sizing code.
            panel_SRC_TOTAL_LABELS_FULL.Dock = DockStyle.Fill
            UltraGrid_Main_VIEW_2.Dock = DockStyle.Fill

            ' Filling its host makes panel_SRC_BUTTONS_REST_B_FULL resize with
            ' panel_SUB_VIEW_2_BUTTONS_REST. That in turn runs its own Resize handler, which
            ' splits it into the B_1 and B_2 halves.
            panel_SRC_BUTTONS_REST_B_FULL.Dock = DockStyle.Fill

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760200" + vbCrLf + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the configuration: which bill grid variant to show and which of the two layouts
    ''' hosts the shared panels. It relies on the Dock settings from View_Info_INIT_MAIN so that the
    ''' moved panels fill their new hosts.
    ''' </summary>
    Public Sub View_Info_INIT_VIEW()
        Try
            ' ============================================================================================================
            '                   TABELA KONOBARSKOG RAČUNA
            ' -------------------------------------------------------------------------------------
            ' -- 0- Usštednu varijantu, gdje će se prikazivati samo jedan artikl shodno broju artikla
            ' -- 1- Detaljniju varijantu gde će se svaki put ispisivati kupljen artikal - Prikazuje se razbijeni artikl
            ' ---================================================================================================
            If varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_DETALJNO = True Then
                ' In detailed mode each purchased unit appears as its own row in grid B. Otherwise
                ' grid A shows one row per article with a quantity. Exactly one of the two is
                ' visible.
                Me.UltraGrid_Main_VIEW_1_A.Visible = False
                Me.UltraGrid_Main_VIEW_1_B.Visible = True
            Else
                Me.UltraGrid_Main_VIEW_1_A.Visible = True
                Me.UltraGrid_Main_VIEW_1_B.Visible = False
            End If


            '...................................................................
            ' Napuni touch artikle u panel ...
            '...................................................................

            '.................................................................
            ' VIEW 1 INICIJALIZACIJA
            '.................................................................
            If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_VIEW_INDEX = 0 Then

                ' Index 0 selects view 1. Any other value, not only 1, selects view 2.
                panel_MAIN_VIEW_1.Visible = True
                panel_MAIN_VIEW_2.Visible = False

                ' Adding a control to another Controls collection removes it from its previous
                ' parent. Calling this method again with a different index therefore moves the
                ' shared panels rather than duplicating them.
                panel_SUB_VIEW_1_TOUCH_ARTIKLI.Controls.Add(panel_MAIN_TOUCH_ARTIKLI)
                panel_SUB_VIEW_1_TOTAL_LABELS.Controls.Add(panel_SRC_TOTAL_LABELS_FULL)
                panel_SUB_VIEW_1_BUTTONS_MAIN.Controls.Add(panel_SRC_BUTTONS_MAIN)

            Else

                '.................................................................
                ' VIEW 2 INICIJALIZACIJA
                '.................................................................

                panel_MAIN_VIEW_1.Visible = False
                panel_MAIN_VIEW_2.Visible = True

                ' The same three shared panels are placed into the view 2 hosts. Only the order of
                ' the Add calls differs from view 1, and it has no effect on layout because each
                ' goes into a separate host.
                panel_SUB_VIEW_2_BUTTONS_MAIN.Controls.Add(panel_SRC_BUTTONS_MAIN)
                panel_SUB_VIEW_2_TOUCH_ARTIKLI.Controls.Add(panel_MAIN_TOUCH_ARTIKLI)
                panel_SUB_VIEW_2_TOTAL_LABELS.Controls.Add(panel_SRC_TOTAL_LABELS_FULL)

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760201" + vbCrLf + ex.ToString)
        End Try
    End Sub


    ' --------------------------------------------------------------
    ' USAGE
    ' Event after RESIZE
    ' --------------------------------------------------------------
    Private Sub panel_MAIN_VIEW_1_Resize(sender As Object, e As EventArgs) Handles panel_MAIN_VIEW_1.Resize
        ' Lays out view 1: the grid at top left, total labels at top right, main buttons below the
        ' labels, and the touch article panel across the bottom half. All gaps are
        ' var_Space_Between_SUB_PANELS.
        Try
            '....................................................................
            ' Odredi totalne širine/visine panela touch labela ...
            '....................................................................
            panel_SUB_VIEW_1_TOTAL_LABELS.Width = var_Panel_TotalLabels_Width
            panel_SUB_VIEW_1_TOTAL_LABELS.Height = var_Panel_TotalLabels_Heigth
            panel_SUB_VIEW_1_TOUCH_ARTIKLI.Width = panel_MAIN_VIEW_1.Width

            ' The touch panel gets half the height minus one gap. CInt rounds a half to the
            ' nearest even number, e.g. a height of 600 with a gap of 5 gives 300 - 5 = 295.
            panel_SUB_VIEW_1_TOUCH_ARTIKLI.Height = CInt(panel_MAIN_VIEW_1.Height / 2 - var_Space_Between_SUB_PANELS)

            panel_SUB_VIEW_1_GRID_MAIN.Width = panel_MAIN_VIEW_1.Width - panel_SUB_VIEW_1_TOTAL_LABELS.Width - var_Space_Between_SUB_PANELS
            ' Worked case, 800x600 with labels 300x200 and gap 5: the grid is 495 wide and 600 -
            ' 295 - 5 = 300 high, so the grid ends at y 300 and the touch panel starts at 305
            ' after one gap.
            panel_SUB_VIEW_1_GRID_MAIN.Height = panel_MAIN_VIEW_1.Height - panel_SUB_VIEW_1_TOUCH_ARTIKLI.Height - var_Space_Between_SUB_PANELS

            panel_SUB_VIEW_1_BUTTONS_MAIN.Width = var_Panel_TotalLabels_Width
            ' The buttons take what remains of the right column after the labels, the touch panel
            ' and two gaps, e.g. 600 - 200 - 295 - 10 = 95. This goes negative if the fixed label
            ' height is larger than the space left.
            panel_SUB_VIEW_1_BUTTONS_MAIN.Height = panel_MAIN_VIEW_1.Height - panel_SUB_VIEW_1_TOTAL_LABELS.Height - panel_SUB_VIEW_1_TOUCH_ARTIKLI.Height - 2 * var_Space_Between_SUB_PANELS

            panel_SUB_VIEW_1_GRID_MAIN.Location = New Point(0, 0)
            panel_SUB_VIEW_1_TOTAL_LABELS.Location = New Point(panel_SUB_VIEW_1_GRID_MAIN.Width + var_Space_Between_SUB_PANELS, 0)

            ' In the same example the buttons sit at (500, 205), directly under the labels, and
            ' end at y 300, level with the bottom of the grid.
            panel_SUB_VIEW_1_BUTTONS_MAIN.Location = New Point(panel_SUB_VIEW_1_GRID_MAIN.Width + var_Space_Between_SUB_PANELS, panel_SUB_VIEW_1_TOTAL_LABELS.Height + var_Space_Between_SUB_PANELS)
            panel_SUB_VIEW_1_TOUCH_ARTIKLI.Location = New Point(0, panel_SUB_VIEW_1_GRID_MAIN.Height + var_Space_Between_SUB_PANELS)

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760202" + vbCrLf + ex.ToString)
        End Try
    End Sub


    ' --------------------------------------------------------------
    ' USAGE
    ' Event after RESIZE
    ' --------------------------------------------------------------
    Private Sub panel_MAIN_VIEW_2_Resize(sender As Object, e As EventArgs) Handles panel_MAIN_VIEW_2.Resize
        ' Lays out view 2: touch articles fill the left side at full height. A middle column, as
        ' wide as the labels, stacks labels, grid and main buttons. The rest-button column sits at
        ' the far right.
        Try
            '....................................................................
            ' Odredi totalne širine/visine panela touch labela ...
            '....................................................................
            panel_SUB_VIEW_2_TOTAL_LABELS.Width = var_Panel_TotalLabels_Width
            panel_SUB_VIEW_2_TOTAL_LABELS.Height = var_Panel_TotalLabels_Heigth

            panel_SUB_VIEW_2_BUTTONS_MAIN.Width = var_Panel_TotalLabels_Width
            ' The main buttons take 3/10 of the height left under the labels, e.g. (600 - 100) * 3
            ' / 10 = 150.
            panel_SUB_VIEW_2_BUTTONS_MAIN.Height = CInt((panel_MAIN_VIEW_2.Height - panel_SUB_VIEW_2_TOTAL_LABELS.Height) * 3 / 10)

            panel_SUB_VIEW_2_GRID_MAIN.Width = var_Panel_TotalLabels_Width
            ' The grid takes the rest of the middle column minus two gaps, e.g. 600 - 150 - 100 -
            ' 10 = 340.
            panel_SUB_VIEW_2_GRID_MAIN.Height = panel_MAIN_VIEW_2.Height - panel_SUB_VIEW_2_BUTTONS_MAIN.Height - panel_SUB_VIEW_2_TOTAL_LABELS.Height - 2 * var_Space_Between_SUB_PANELS

            panel_SUB_VIEW_2_BUTTONS_REST.Width = var_Panel_ButtonsRest_Width
            panel_SUB_VIEW_2_BUTTONS_REST.Height = panel_MAIN_VIEW_2.Height

            ' The touch panel width is whatever the two fixed-width columns and two gaps leave,
            ' e.g. 1000 - 10 - 150 - 300 = 540. It can become negative or zero on a narrow
            ' control.
            panel_SUB_VIEW_2_TOUCH_ARTIKLI.Width = panel_MAIN_VIEW_2.Width - 2 * var_Space_Between_SUB_PANELS - panel_SUB_VIEW_2_BUTTONS_REST.Width - panel_SUB_VIEW_2_BUTTONS_MAIN.Width
            panel_SUB_VIEW_2_TOUCH_ARTIKLI.Height = panel_MAIN_VIEW_2.Height

            panel_SUB_VIEW_2_TOUCH_ARTIKLI.Location = New Point(0, 0)
            panel_SUB_VIEW_2_TOTAL_LABELS.Location = New Point(panel_SUB_VIEW_2_TOUCH_ARTIKLI.Width + var_Space_Between_SUB_PANELS, 0)
            panel_SUB_VIEW_2_GRID_MAIN.Location = New Point(panel_SUB_VIEW_2_TOUCH_ARTIKLI.Width + var_Space_Between_SUB_PANELS, panel_SUB_VIEW_2_TOTAL_LABELS.Height + var_Space_Between_SUB_PANELS)
            ' With the numbers above the main buttons start at y 340 + 100 + 10 = 450 and end at
            ' 600, flush with the bottom.
            panel_SUB_VIEW_2_BUTTONS_MAIN.Location = New Point(panel_SUB_VIEW_2_TOUCH_ARTIKLI.Width + var_Space_Between_SUB_PANELS, panel_SUB_VIEW_2_GRID_MAIN.Height + panel_SUB_VIEW_2_TOTAL_LABELS.Height + 2 * var_Space_Between_SUB_PANELS)
            ' The rest column starts at 540 + 300 + 10 = 850 and ends at 850 + 150 = 1000, the
            ' right edge of the view.
            panel_SUB_VIEW_2_BUTTONS_REST.Location = New Point(panel_SUB_VIEW_2_TOUCH_ARTIKLI.Width + panel_SUB_VIEW_2_TOTAL_LABELS.Width + 2 * var_Space_Between_SUB_PANELS, 0)


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760203" + vbCrLf + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Stacks five buttons vertically with equal heights and var_RazmakIzmedjuBotuna gaps. The
    ''' variable named for width actually holds the panel height.
    ''' </summary>
    Private Sub panel_SRC_BUTTONS_REST_A_1_Resize(sender As Object, e As EventArgs) Handles panel_SRC_BUTTONS_REST_A_1.Resize
        Try
            Dim varBrojButtona As Integer = 5
            Dim varSirinaPanela As Integer = Me.panel_SRC_BUTTONS_REST_A_1.Height
            Dim varVisinaButtona As Integer

            ' Each button gets an equal share of the height after the four gaps, e.g. (500 - 4 *
            ' 5) / 5 = 96.
            varVisinaButtona = CInt((varSirinaPanela - (varBrojButtona - 1) * var_RazmakIzmedjuBotuna) / varBrojButtona)

            Me.btn_list_KOL_PLUS.Height = varVisinaButtona
            Me.btn_list_KOL_MINUS.Height = varVisinaButtona

            Me.btn_list_UP.Height = varVisinaButtona
            Me.btn_list_DOWN.Height = varVisinaButtona

            Me.btn_list_KOL.Height = varVisinaButtona


            Me.btn_list_KOL_PLUS.Location = New Point(btn_list_KOL_PLUS.Location.X, 0)
            ' Button n starts at n * (height + gap), so with 96 and 5 the tops are 0, 101, 202,
            ' 303, 404.
            Me.btn_list_KOL_MINUS.Location = New Point(btn_list_KOL_MINUS.Location.X, varVisinaButtona + var_RazmakIzmedjuBotuna)

            Me.btn_list_UP.Location = New Point(btn_list_UP.Location.X, 2 * (varVisinaButtona + var_RazmakIzmedjuBotuna))
            Me.btn_list_DOWN.Location = New Point(btn_list_DOWN.Location.X, 3 * (varVisinaButtona + var_RazmakIzmedjuBotuna))

            Me.btn_list_KOL.Location = New Point(btn_list_KOL.Location.X, 4 * (varVisinaButtona + var_RazmakIzmedjuBotuna))
            ' The last button is stretched or shrunk to reach the panel bottom, absorbing
            ' rounding. With height 503 the share rounds to 97, the tops are 0, 102, 204, 306 and
            ' 408, and the last button becomes 95 high.
            Me.btn_list_KOL.Height = panel_SRC_BUTTONS_REST_A_1.Height - btn_list_KOL.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760204" + vbCrLf + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Lays out seven buttons in a row with equal widths, keeping each button's vertical position.
    ''' </summary>
    Private Sub panel_SRC_BUTTONS_REST_A_2_Resize(sender As Object, e As EventArgs) Handles panel_SRC_BUTTONS_REST_A_2.Resize
        Try

            Dim varBrojButtona As Integer = 7
            Dim varSirinaPanela As Integer = Me.panel_SRC_BUTTONS_REST_A_2.Width
            Dim varVisinaPanela As Integer = Me.panel_SRC_BUTTONS_REST_A_2.Height
            Dim varSirinaButtona As Integer


            ' Example: a width of 700 with a gap of 4 gives (700 - 24) / 7 = 96.57, which CInt
            ' rounds to 97.
            varSirinaButtona = CInt((varSirinaPanela - (varBrojButtona - 1) * var_RazmakIzmedjuBotuna) / varBrojButtona)

            Me.btn_list_UNOS_SIFRE.Width = varSirinaButtona
            Me.btn_list_UNOS_ARTIKLA.Width = varSirinaButtona
            Me.btn_list_BRISI_STAVKU.Width = varSirinaButtona
            Me.btn_list_BRISI_SVE_STAVKE.Width = varSirinaButtona
            Me.btn_list_NAPOMENA_NARUDZBA.Width = varSirinaButtona
            Me.btn_list_POPUST_NA_STAVKU.Width = varSirinaButtona
            Me.btn_list_CIJENA_STAVKE.Width = varSirinaButtona

            Me.btn_list_UNOS_SIFRE.Location = New Point(0, btn_list_UNOS_ARTIKLA.Location.Y)
            ' Button n starts at x = n * (width + gap), so with 97 and 4 the last one starts at 6
            ' * 101 = 606.
            Me.btn_list_UNOS_ARTIKLA.Location = New Point(varSirinaButtona + var_RazmakIzmedjuBotuna, btn_list_UNOS_ARTIKLA.Location.Y)
            Me.btn_list_BRISI_STAVKU.Location = New Point(2 * (varSirinaButtona + var_RazmakIzmedjuBotuna), btn_list_BRISI_STAVKU.Location.Y)
            Me.btn_list_BRISI_SVE_STAVKE.Location = New Point(3 * (varSirinaButtona + var_RazmakIzmedjuBotuna), btn_list_BRISI_SVE_STAVKE.Location.Y)

            Me.btn_list_NAPOMENA_NARUDZBA.Location = New Point(4 * (varSirinaButtona + var_RazmakIzmedjuBotuna), btn_list_NAPOMENA_NARUDZBA.Location.Y)
            Me.btn_list_POPUST_NA_STAVKU.Location = New Point(5 * (varSirinaButtona + var_RazmakIzmedjuBotuna), btn_list_POPUST_NA_STAVKU.Location.Y)
            Me.btn_list_CIJENA_STAVKE.Location = New Point(6 * (varSirinaButtona + var_RazmakIzmedjuBotuna), btn_list_CIJENA_STAVKE.Location.Y)
            ' The last button's width is set to reach the right edge, here 700 - 606 = 94,
            ' absorbing the rounding from the equal share.
            Me.btn_list_CIJENA_STAVKE.Width = panel_SRC_BUTTONS_REST_A_2.Width - btn_list_CIJENA_STAVKE.Location.X


        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760205" + vbCrLf + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Works like the A_1 handler for the second set of five stacked buttons used in view 2. The
    ''' last one likewise absorbs rounding at the bottom.
    ''' </summary>
    Private Sub panel_SRC_BUTTONS_REST_B_1_Resize(sender As Object, e As EventArgs) Handles panel_SRC_BUTTONS_REST_B_1.Resize
        Try
            Dim varBrojButtona As Integer = 5
            Dim varSirinaPanela As Integer = CInt(Me.panel_SRC_BUTTONS_REST_B_1.Height)
            Dim varVisinaButtona As Integer

            ' Example: a height of 250 with a gap of 5 gives (250 - 20) / 5 = 46, with tops at 0,
            ' 51, 102, 153 and 204.
            varVisinaButtona = CInt((varSirinaPanela - (varBrojButtona - 1) * var_RazmakIzmedjuBotuna) / varBrojButtona)

            Me.btn_list_KOL_PLUS_2.Height = varVisinaButtona
            Me.btn_list_KOL_MINUS_2.Height = varVisinaButtona
            Me.btn_list_UP_2.Height = varVisinaButtona
            Me.btn_list_DOWN_2.Height = varVisinaButtona
            Me.btn_list_KOL_2.Height = varVisinaButtona

            Me.btn_list_KOL_PLUS_2.Location = New Point(btn_list_KOL_PLUS_2.Location.X, 0)
            Me.btn_list_KOL_MINUS_2.Location = New Point(btn_list_KOL_MINUS_2.Location.X, varVisinaButtona + var_RazmakIzmedjuBotuna)
            Me.btn_list_UP_2.Location = New Point(btn_list_UP_2.Location.X, 2 * (varVisinaButtona + var_RazmakIzmedjuBotuna))
            Me.btn_list_DOWN_2.Location = New Point(btn_list_DOWN_2.Location.X, 3 * (varVisinaButtona + var_RazmakIzmedjuBotuna))
            Me.btn_list_KOL_2.Location = New Point(btn_list_KOL_2.Location.X, 4 * (varVisinaButtona + var_RazmakIzmedjuBotuna))
            ' The last button becomes 250 - 204 = 46 high here, but it differs from the others
            ' whenever the share was rounded.
            Me.btn_list_KOL_2.Height = panel_SRC_BUTTONS_REST_B_1.Height - btn_list_KOL_2.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760206" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks seven buttons vertically, unlike the A_2 handler, which places its seven buttons in a
    ''' row. This matches the narrow right-hand column of view 2.
    ''' </summary>
    Private Sub panel_SRC_BUTTONS_REST_B_2_Resize(sender As Object, e As EventArgs) Handles panel_SRC_BUTTONS_REST_B_2.Resize
        Try
            Dim varBrojButtona As Integer = 7
            Dim varSirinaPanela As Integer = Me.panel_SRC_BUTTONS_REST_B_2.Height
            Dim varVisinaButtona As Integer

            ' Example: a height of 350 with a gap of 5 gives (350 - 30) / 7 = 45.71, which CInt
            ' rounds to 46.
            varVisinaButtona = CInt((varSirinaPanela - (varBrojButtona - 1) * var_RazmakIzmedjuBotuna) / varBrojButtona)

            Me.btn_list_UNOS_SIFRE_2.Height = varVisinaButtona
            Me.btn_list_UNOS_ARTIKLA_2.Height = varVisinaButtona
            Me.btn_list_BRISI_STAVKU_2.Height = varVisinaButtona
            Me.btn_list_BRISI_SVE_STAVKE_2.Height = varVisinaButtona
            Me.btn_list_NAPOMENA_NARUDZBA_2.Height = varVisinaButtona
            Me.btn_list_POPUST_NA_STAVKU_2.Height = varVisinaButtona
            Me.btn_list_CIJENA_STAVKE_2.Height = varVisinaButtona

            Me.btn_list_UNOS_SIFRE_2.Location = New Point(btn_list_UNOS_SIFRE_2.Location.X, 0)
            Me.btn_list_UNOS_ARTIKLA_2.Location = New Point(btn_list_UNOS_ARTIKLA_2.Location.X, varVisinaButtona + var_RazmakIzmedjuBotuna)
            Me.btn_list_BRISI_STAVKU_2.Location = New Point(btn_list_BRISI_STAVKU_2.Location.X, 2 * (varVisinaButtona + var_RazmakIzmedjuBotuna))
            Me.btn_list_BRISI_SVE_STAVKE_2.Location = New Point(btn_list_BRISI_SVE_STAVKE_2.Location.X, 3 * (varVisinaButtona + var_RazmakIzmedjuBotuna))

            Me.btn_list_NAPOMENA_NARUDZBA_2.Location = New Point(btn_list_NAPOMENA_NARUDZBA_2.Location.X, 4 * (varVisinaButtona + var_RazmakIzmedjuBotuna))
            Me.btn_list_POPUST_NA_STAVKU_2.Location = New Point(btn_list_POPUST_NA_STAVKU_2.Location.X, 5 * (varVisinaButtona + var_RazmakIzmedjuBotuna))
            Me.btn_list_CIJENA_STAVKE_2.Location = New Point(btn_list_CIJENA_STAVKE_2.Location.X, 6 * (varVisinaButtona + var_RazmakIzmedjuBotuna))
            ' The seventh button starts at 6 * 51 = 306 and is resized to 350 - 306 = 44, so it
            ' ends exactly at the panel bottom.
            Me.btn_list_CIJENA_STAVKE_2.Height = panel_SRC_BUTTONS_REST_B_2.Height - btn_list_CIJENA_STAVKE_2.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760207" + vbCrLf + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Splits the view 2 rest-button column into 13 equal units: 5 units for B_1, one unit of empty
    ''' gap, and the rest for B_2. Changing those heights raises their own Resize handlers, which
    ''' lay out the buttons.
    ''' </summary>
    Private Sub panel_SRC_BUTTONS_REST_B_FULL_Resize(sender As Object, e As EventArgs) Handles panel_SRC_BUTTONS_REST_B_FULL.Resize
        Try
            ' Example: a height of 650 gives a unit of 50, so B_1 is 250 high and B_2 is 650 - 250
            ' - 50 = 350.
            Dim varVisinaRazmaka As Integer = CInt(panel_SRC_BUTTONS_REST_B_FULL.Height / 13)

            ' Heights below 6.5 round the unit to 0, so it is forced to 1 to keep a non-zero
            ' split.
            If varVisinaRazmaka = 0 Then
                varVisinaRazmaka = 1
            End If

            panel_SRC_BUTTONS_REST_B_1.Height = varVisinaRazmaka * 5
            panel_SRC_BUTTONS_REST_B_2.Height = panel_SRC_BUTTONS_REST_B_FULL.Height - panel_SRC_BUTTONS_REST_B_1.Height - varVisinaRazmaka

            panel_SRC_BUTTONS_REST_B_1.Location = New Point(0, 0)
            ' B_2 is placed so its bottom meets the container bottom, in the example at y 650 -
            ' 350 = 300, just below B_1 and the one-unit gap.
            panel_SRC_BUTTONS_REST_B_2.Location = New Point(0, panel_SRC_BUTTONS_REST_B_FULL.Height - panel_SRC_BUTTONS_REST_B_2.Height)
            ' The height is then taken again from the final location, so B_2 always ends at the
            ' container's bottom edge.
            panel_SRC_BUTTONS_REST_B_2.Height = panel_SRC_BUTTONS_REST_B_FULL.Height - panel_SRC_BUTTONS_REST_B_2.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("250119760208" + vbCrLf + ex.ToString)
        End Try
    End Sub


End Class
