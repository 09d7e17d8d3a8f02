''' <summary>
''' Builds and keeps up to date the on-screen card for one order of an open bill. The card is a
''' Windows Forms panel with a header (status picture, order number, time, table, waiter), one row
''' per item taken from Var_STAVKE_DView, and a details button at the bottom. Recalculate_REST walks
''' the same item view to count items still in preparation against ready ones and to sum the tax and
''' amount totals. The var_Count_U_PRIPREMI value it sets decides whether Fill_GRAPHIC_ALL and each
''' styling call use the in-progress or the all-delivered look. Fill_GRAPHIC_ALL lays the controls
''' out top to bottom with a running Y offset, hands each item row to Fill_GRAPHIC_NARUDZBA_ITEM,
''' records the full height, and wires panel_Main_Resize so the button caption changes when the card
''' is shown shorter than that height. Colours and images for each state come from mod_GUI_NARUDZBA,
''' and the button click is passed to mod_Narudzba_Clicked_Button_CLICK_EVENT.
''' </summary>
Public Class cls_NARUDZBA_ITEM_GUI

    Public var_OTVORENI_RACUN_ID As Integer

    ''' <summary> Id Konobara </summary>
    Public var_KONOBAR_ID As Integer

    ''' <summary> Ime Konobara </summary>
    Public var_KONOBAR_NAME As String

    ''' <summary> Id Stola </summary>
    Public var_STOL_ID As Integer

    ''' <summary> Broj Stola </summary>
    Public var_STOL_BROJ As Integer

    ''' <summary> Naziv Stola </summary>
    Public var_STOL_NAME As String

    ''' <summary> Vrijeme Racuna </summary>
    Public var_VRIJEME As Date

    ''' <summary> Id new Order </summary>
    Public var_NARUDZBA_ID As Integer
    Public var_NARUDZBA_BROJ As Integer
    Public var_NARUDZBA_BROJ_FULL As Integer
    Public var_NAPOMENA As String

    ''' <summary>
    ''' Chooses the header picture in Fill_GRAPHIC_ALL: True gives the EDIT status image and False
    ''' the FREE one, before the state-specific picture styling from mod_GUI_NARUDZBA is applied.
    ''' </summary>
    Public var_IS_USED As Boolean

    ''' <summary> PDV Ukupno Svakog artikla skupa ( + Napomena artikla skupa ) bez napomene narudzbe</summary>
    Public var_UKUPNO_PDV As Double = 0
    ''' <summary> PNP Ukupno Svakog artikla skupa ( + Napomena artikla skupa ) bez napomene narudzbe</summary>
    Public var_UKUPNO_PNP As Double = 0

    ''' <summary> Hi Order exist - Do include also Placeholder items  </summary>
    Public var_UKUPNO_IZNOS_BEZ_POPUSTA As Double = 0
    ''' <summary> Hi Order exist - Do Not include also Placeholder items  </summary>
    Public var_UKUPNO_IZNOS As Double = 0

    ''' <summary>
    ''' Item rows of this order. The routines here read the columns ar_naziv, wkss_kolicina,
    ''' wkss_nar_napomena, wkss_nar_vrijeme_spremnosti, wkss_pdv, wkss_pnp, wkss_iznos_bez_popusta
    ''' and wkss_iznos, so the table returned by mod_DEMO_DATA must carry all of them.
    ''' </summary>
    Public Var_STAVKE_DTable As Data.DataTable = mod_DEMO_DATA.mod_demoData_Get_DTable_Empty_RACUN_OTVORENI_STAVKE_FOR_NARUDZBE()
    ''' <summary>
    ''' The table's DefaultView, so rows added to Var_STAVKE_DTable show up here. The item loop in
    ''' Fill_GRAPHIC_ALL and the loop in Recalculate_REST both iterate this view, and a sort set on
    ''' it in Fill_GRAPHIC_ALL stays in place for later passes.
    ''' </summary>
    Public Var_STAVKE_DView As Data.DataView = Var_STAVKE_DTable.DefaultView

    ''' <summary>
    ''' Root panel of the card, created anew by each Fill_GRAPHIC_ALL call. Right after building,
    ''' its height equals v_HEIGTH_MAX; the resize handler reacts to any later change of that
    ''' height.
    ''' </summary>
    Public WithEvents gui_panel_main As Panel

    ''' <summary>
    ''' Holds every item row. It is anchored on all four sides, so it shrinks together with the main
    ''' panel, and rows placed below its visible area are cut off.
    ''' </summary>
    Private gui_panel_items As Panel

    ''' <summary>
    ''' Header controls are created once per instance and added to whichever main panel
    ''' Fill_GRAPHIC_ALL builds.
    ''' </summary>
    Private gui_picbox_NARUDZBA As New PictureBox
    Private gui_label_NARUDZBA As New Label
    Private gui_label_VRIJEME As New Label
    Private gui_label_STOL As New Label
    Private gui_label_KONOBAR As New Label
    ''' <summary>
    ''' Bottom button. Its AccessibleDescription carries the order id, and panel_Main_Resize
    ''' switches its caption between the details text and the remaining-items text.
    ''' </summary>
    Private WithEvents gui_Button_DETALJI As New Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' Full content height, computed at the end of Fill_GRAPHIC_ALL. panel_Main_Resize compares the
    ''' current panel height with it to tell whether item rows are being clipped.
    ''' </summary>
    Private v_HEIGTH_MAX As Integer

    ''' <summary>
    ''' Counters filled by Recalculate_REST: items with a ready time, items without one (year 1, the
    ''' default Date), and all rows. Any non-zero var_Count_U_PRIPREMI selects the in-progress
    ''' styling throughout the class, so these values need to be current before Fill_GRAPHIC_ALL
    ''' runs.
    ''' </summary>
    Public var_Count_ISPORUCENO As Integer
    Public var_Count_U_PRIPREMI As Integer
    Public var_Count_UKUPNO As Integer
    '''' <summary>Fill_GRAPHIC_ALL controls for ALL_RACUN_TABLE PanelBack Items </summary>
    Public Sub Fill_GRAPHIC_ALL()
        '' MAIN PANEL
        gui_panel_main = New Panel
        ' Fixed card width of 400 pixels. Every horizontal position and width below is derived
        ' from it; for example, right-aligned labels sit at 400 minus their own width.
        gui_panel_main.Width = 400
        ''*****************************************************
        ''*****  GUI_NARUDZBA - Pannel - ITEM  - HEAD - START  *****
        ''*****************************************************
        If Me.var_Count_U_PRIPREMI <> 0 Then
            ' At least one item is still in preparation, so the whole card gets the in-progress
            ' look. The else branch covers zero pending items, which includes an order with no
            ' rows at all.
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_MAIN_PANEL_PROGRESS(gui_panel_main)
        Else ' ISPORUCENO [VAR_COUNT_U_PRIPREMI = 0]
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_MAIN_PANEL_ISPORUCENO(gui_panel_main)
        End If


        ''*****************************************************
        ''*****  GUI_NARUDZBA - Pannel - ITEM_ITMES - START  *****
        ''*****************************************************
        gui_panel_items = New Panel

        ''*****************************************************
        ''*****  GUI_NARUDZBA - Pannel - DRAW START *****
        ''*****************************************************
        gui_panel_main.Controls.Add(gui_panel_items)

        gui_panel_main.Controls.Add(gui_picbox_NARUDZBA)
        gui_panel_main.Controls.Add(gui_label_NARUDZBA)
        gui_panel_main.Controls.Add(gui_label_VRIJEME)
        gui_panel_main.Controls.Add(gui_label_STOL)
        gui_panel_main.Controls.Add(gui_label_KONOBAR)
        gui_panel_main.Controls.Add(gui_Button_DETALJI)
        ''*****************************************************
        ''*****  GUI_NARUDZBA - Pannel - DRAW END/FINISHED *****
        ''*****************************************************

        ''*****************************************************
        ''*****  GUI - Pannel - head - Vrijednosti update  *****
        ''*****************************************************
        ' init
        Dim Space_Heigth As Integer = 0

        ' Picbox new Order SPLIT FROM BILL
        ''*****************************************************
        ''*****  GUI_NARUDZBA -Item - PICTUREBOX PRVI RED NARUDZBA *****
        ''*****************************************************
        If var_IS_USED Then
            gui_picbox_NARUDZBA.Image = My.Resources.OtvRacun_Status_EDIT
        Else
            gui_picbox_NARUDZBA.Image = My.Resources.OtvRacun_Status_FREE
        End If
        ' The picture takes the left 36 pixels of both header rows, and the header labels start at
        ' X = 36. Its 32-pixel height is later either stretched to fit the two rows or used as the
        ' minimum header height.
        gui_picbox_NARUDZBA.Location = New Point(0, Space_Heigth)
        gui_picbox_NARUDZBA.Width = 36
        gui_picbox_NARUDZBA.Height = 32

        ''*****************************************************
        ''*****  GUI_NARUDZBA -Item - LABEL PRVI RED VRIJEME *****
        ''*****************************************************
        'GUI_NARUDZBA
        gui_label_VRIJEME.Font = New System.Drawing.Font(
            varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME,
            varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_VRIJEME, System.Drawing.FontStyle.Regular)

        ' Text :  VRIJEME
        gui_label_VRIJEME.Text = var_VRIJEME.ToString("HH:mm")

        gui_label_VRIJEME.AutoEllipsis = True
        gui_label_VRIJEME.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' Compatible rendering makes the label draw through GDI+, the same engine
        ' Graphics.MeasureString uses for the sizes below, so the drawn text fits the measured
        ' box.
        gui_label_VRIJEME.UseCompatibleTextRendering = True

        'SET Label height    
        Dim graphic As Graphics = gui_label_VRIJEME.CreateGraphics()
        ' Height is measured from a single "X", so it depends only on the font, while width comes
        ' from the actual text. Both are SizeF values rounded to whole pixels by CInt.
        Dim stringHeigth As Integer = CInt(graphic.MeasureString("X", gui_label_VRIJEME.Font).Height)
        Dim stringWidth As Integer = CInt(graphic.MeasureString(gui_label_VRIJEME.Text, gui_label_VRIJEME.Font).Width)
        ' Each Graphics object from CreateGraphics is disposed right after measuring, and the same
        ' variable is reused for every later label.
        graphic.Dispose()

        gui_label_VRIJEME.Height = stringHeigth

        'SET Label Width to 120%
        stringWidth = stringWidth + (stringWidth * 0.2)
        ' Width gets 20% extra space over the measured text. The Integer plus Double sum is
        ' converted back implicitly, so 50 becomes 60. The label is then placed flush with the
        ' 400-pixel right edge on the first row.
        gui_label_VRIJEME.Width = stringWidth

        'Label  - X and Y Point - LOKACIJA
        gui_label_VRIJEME.Location = New Point(gui_panel_main.Width - gui_label_VRIJEME.Width, Space_Heigth)


        ''*****************************************************
        ''*****  GUI_NARUDZBA - Label NARUDZBA  *****
        ''*****************************************************
        ' GUI_NARUDZBA - font and Text
        gui_label_NARUDZBA.Font = New System.Drawing.Font(
                  varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME,
                  varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_NARUDZBA, System.Drawing.FontStyle.Regular)
        gui_label_NARUDZBA.Text = str_CAP_PT_NARUDZBA + " " + Me.var_NARUDZBA_BROJ.ToString()

        ' GUI_NARUDZBA - AutoEllipsis and TextAlign &  CreateGraphics
        gui_label_NARUDZBA.AutoEllipsis = True
        gui_label_NARUDZBA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        gui_label_NARUDZBA.UseCompatibleTextRendering = True

        'SET Label Height  
        graphic = gui_label_NARUDZBA.CreateGraphics()
        stringHeigth = CInt(graphic.MeasureString("X", gui_label_NARUDZBA.Font).Height)
        stringWidth = CInt(graphic.MeasureString(gui_label_NARUDZBA.Text, gui_label_NARUDZBA.Font).Width)
        graphic.Dispose()

        gui_label_NARUDZBA.Height = stringHeigth

        ' The order label takes whatever space the picture and the time label leave on the first
        ' row, e.g. 400 - (60 + 36) = 304 pixels, and starts right after the picture. AutoEllipsis
        ' trims it when the text is longer than that.
        gui_label_NARUDZBA.Width = gui_panel_main.Width - (gui_label_VRIJEME.Width + gui_picbox_NARUDZBA.Width)

        gui_label_NARUDZBA.Location = New Point(gui_picbox_NARUDZBA.Width, Space_Heigth)

        ''*****************************************************
        ''*****  GUI_NARUDZBA - Label VRIJEME - move to head and small correction of Height *****
        ''*****************************************************

        If gui_label_NARUDZBA.Height < gui_label_VRIJEME.Height Then
            ' Both first-row labels get the taller of their two heights. That common height then
            ' becomes the Y of the second row, so the second row never overlaps the first.
            gui_label_NARUDZBA.Height = gui_label_VRIJEME.Height
        Else
            gui_label_VRIJEME.Height = gui_label_NARUDZBA.Height
        End If

        ' Set Space_Heigth
        Space_Heigth = gui_label_NARUDZBA.Height

        ''*****************************************************
        ''*****  GUI_NARUDZBA - Label - STOL - HEIGTH size  *****
        ''*****************************************************
        'SET STOL - move to head and small correction of Height
        gui_label_STOL.Font = New System.Drawing.Font(
           varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME,
           varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_STOL, System.Drawing.FontStyle.Regular)
        ' Table name, right-aligned on the second row like the time label above it.
        gui_label_STOL.Text = Me.var_STOL_NAME

        gui_label_STOL.AutoEllipsis = True
        gui_label_STOL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        gui_label_STOL.UseCompatibleTextRendering = True

        ' Table label is measured like the time label: height from one "X", width from its own
        ' text.
        graphic = gui_label_STOL.CreateGraphics()
        stringHeigth = CInt(graphic.MeasureString("X", gui_label_STOL.Font).Height)
        stringWidth = CInt(graphic.MeasureString(gui_label_STOL.Text, gui_label_STOL.Font).Width)
        graphic.Dispose()

        'SET Label - Heigth    
        gui_label_STOL.Height = stringHeigth

        'SET Label - Width to 120%    
        stringWidth = stringWidth + (stringWidth * 0.2)
        ' Same 20% extra width as the time label. The table label sits flush right at Y equal to
        ' the first-row height.
        gui_label_STOL.Width = stringWidth

        'SET Label - X and Y Point -  LOKACIJA  
        gui_label_STOL.Location = New Point(gui_panel_main.Width - gui_label_STOL.Width, Space_Heigth)


        ''*****************************************************
        ''*****  GUI_NARUDZBA - Label - KONOBAR - HEIGTH size  *****
        ''*****************************************************
        gui_label_KONOBAR.Font = New System.Drawing.Font(
                  varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME,
                  varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_HEAD_KONOBAR, System.Drawing.FontStyle.Regular)
        gui_label_KONOBAR.Text = Me.var_KONOBAR_NAME


        'CENTER - and CreateGraphics
        gui_label_KONOBAR.AutoEllipsis = True
        gui_label_KONOBAR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        gui_label_KONOBAR.UseCompatibleTextRendering = True

        'SET Label Height    
        graphic = gui_label_KONOBAR.CreateGraphics()
        stringHeigth = CInt(graphic.MeasureString("X", gui_label_KONOBAR.Font).Height)
        stringWidth = CInt(graphic.MeasureString(gui_label_KONOBAR.Text, gui_label_KONOBAR.Font).Width)
        graphic.Dispose()

        ' The waiter label fills the second row between the picture and the table label, e.g. 400
        ' - (70 + 36) = 294 pixels, starting at X = 36.
        gui_label_KONOBAR.Height = stringHeigth

        'SET Label Width    
        gui_label_KONOBAR.Width = gui_panel_main.Width - (gui_label_STOL.Width + gui_picbox_NARUDZBA.Width)

        'SET Label  - X and Y Point - LOKACIJA  
        gui_label_KONOBAR.Location = New Point(gui_picbox_NARUDZBA.Width, Space_Heigth)
        ''*****************************************************
        ''*****  GUI_NARUDZBA - Label KONOBAR *****
        ''*****************************************************
        If gui_label_KONOBAR.Height < gui_label_STOL.Height Then
            ' Second row is equalised the same way as the first: both labels take the taller
            ' height.
            gui_label_KONOBAR.Height = gui_label_STOL.Height
        Else
            gui_label_STOL.Height = gui_label_KONOBAR.Height
        End If

        ' Styling happens only after all header sizes are fixed, so anything these setters change
        ' does not alter the heights and widths measured above.
        If Me.var_Count_U_PRIPREMI <> 0 Then
            '' USLOV IN PROGRESS
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_PICBOX_NARUDZBA_PROGRESS(gui_picbox_NARUDZBA)
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_NARUDZBA_PROGRESS(gui_label_NARUDZBA)
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_STOL_PROGRESS(gui_label_STOL)
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_VRIJEME_PROGRESS(gui_label_VRIJEME)
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_KONOBAR_PROGRESS(gui_label_KONOBAR)
        Else
            '' ISPORUCENO ALL - case
            'GUI_NARUDZBA_ISPORUCENO 
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_PICBOX_NARUDZBA_ISPORUCENO(gui_picbox_NARUDZBA)
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_NARUDZBA_ISPORUCENO(gui_label_NARUDZBA)
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_STOL_ISPORUCENO(gui_label_STOL)
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_VRIJEME_ISPORUCENO(gui_label_VRIJEME)
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_KONOBAR_ISPORUCENO(gui_label_KONOBAR)
        End If

        'SET Label  - padding ITEMS - Location smjestaj novih labela 
        If gui_picbox_NARUDZBA.Height < gui_label_NARUDZBA.Height + gui_label_KONOBAR.Height Then
            ' The picture has to span both header rows. If the two rows together are taller, the
            ' picture grows to match. Otherwise the second-row labels stretch down to the
            ' picture's bottom; for example, rows of 14 and 14 against a 32-pixel picture give the
            ' waiter and table labels 32 - 14 = 18 pixels.
            gui_picbox_NARUDZBA.Height = gui_label_NARUDZBA.Height + gui_label_KONOBAR.Height
        Else
            gui_label_KONOBAR.Height = gui_picbox_NARUDZBA.Height - gui_label_KONOBAR.Location.Y
            gui_label_STOL.Height = gui_picbox_NARUDZBA.Height - gui_label_STOL.Location.Y
        End If

        ''*****************************************************
        ''*****  GUI_NARUDZBA - recalculation of Space_Heigth , JOB is done *****
        ''*****************************************************
        Space_Heigth = Space_Heigth + gui_label_KONOBAR.Height + pub_Space_ITEM_PANEL_UP_DOWN

        ' ITEMS MAIN PANEL 
        gui_panel_items.Location = New Point(pub_Space_PANEL_MAIN_Margin, Space_Heigth)
        ' The header is now as tall as the picture (first row plus second row). The items panel
        ' starts below it after pub_Space_ITEM_PANEL_UP_DOWN and is inset by
        ' pub_Space_PANEL_MAIN_Margin on both sides.
        gui_panel_items.Width = gui_panel_main.Width - (2 * pub_Space_PANEL_MAIN_Margin)

        ' Running Y inside the items panel. Each call to the row builder receives it and returns
        ' the Y just below what that call drew.
        Dim Space_Heigth_ITEMS As Integer = 0
        ''*****************************************************
        ''*****  GUI_NARUDZBA - START - LOOP FOR ITEMS  ******* 
        ''*****************************************************
        ' SORT BY "wkss_nar_vrijeme_spremnosti" polje , if CONFIG ==1 '
        If varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Prikaz_PRVO_STAVKE_U_CEKANJU Then
            ' Optional ascending sort on the ready-time column of this instance's view. The sort
            ' stays on the view, so Recalculate_REST and any later build iterate in the same
            ' order. Without the setting, the view keeps the table's row order.
            Me.Var_STAVKE_DView.Sort = "wkss_nar_vrijeme_spremnosti"
        End If

        ' Per-row values are converted from their database form by the mod_convert_data_DB_To_APP
        ' helpers before being passed to the row builder.
        Dim Var_Naziv As String
        Dim Var_Kolicina As Double
        Dim Var_Napomena As String
        Dim Var_VrijemeSpremnosti As Date
        ' One row is drawn per item, in view order. The items panel height is set only after the
        ' loop, so rows are laid out against the panel's width alone. The final Y becomes the
        ' panel height, and an order with no items leaves a zero-height items panel.
        For Each row As Data.DataRowView In Me.Var_STAVKE_DView
            ''*****************************************************
            ''*****  GET FROM ROW - DATA ITEM   ******* 
            ''*****************************************************
            Var_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(row("ar_naziv"))
            Var_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(row("wkss_kolicina"))
            Var_Napomena = mod_convert_data_DB_To_APP_Get_TEXT(row("wkss_nar_napomena"))
            ' A ready time whose year is 1 marks an item as still in preparation, both in the row
            ' builder and in Recalculate_REST.
            Var_VrijemeSpremnosti = mod_convert_data_DB_To_APP_Get_DATE(row("wkss_nar_vrijeme_spremnosti"))

            ''*****************************************************
            ''*****  GET FROM ROW - FILL GRAPHIC ELEMENTS FOR ITEM  ** RETURN Added HEIGHT for the ITEM
            ''*****************************************************
            Space_Heigth_ITEMS = Fill_GRAPHIC_NARUDZBA_ITEM(gui_panel_items, Space_Heigth_ITEMS, Var_Naziv, Var_Kolicina, Var_Napomena, Var_VrijemeSpremnosti)
        Next
        ''*****************************************************
        ''*****  GUI_NARUDZBA - END - CREATE ITEM TABLE for BILL  *****
        ''*****************************************************

        ''*****************************************************
        ''*****  GUI_NARUDZBA - recalculation of Space_Heigth for adding ULTRAButton */
        ''*****************************************************
        gui_panel_items.Height = Space_Heigth_ITEMS

        'GUI_NARUDZBA
        Space_Heigth = Space_Heigth + gui_panel_items.Height + 2

        ''*****************************************************
        ''*****  GUI_NARUDZBA - ULTRA BUTTON ADD REST ITEMS  *****
        ''*****************************************************
        gui_Button_DETALJI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' The button sits 2 pixels below the items panel and spans the same inset width. Its
        ' height comes from configuration, and the main panel ends one margin below it, which
        ' gives the value stored in v_HEIGTH_MAX.
        gui_Button_DETALJI.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

        'BUTTON STLYE
        gui_Button_DETALJI.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless

        ' no focus button 
        gui_Button_DETALJI.AcceptsFocus = False
        'CURSOR
        gui_Button_DETALJI.Cursor = Cursors.Hand

        'GUI_NARUDZBA 
        gui_Button_DETALJI.Text = str_CAP_DETALJI
        ' The order id is written into AccessibleDescription, converted to text, so it travels
        ' with the button that UltraButton_DETALJI_Click passes on.
        gui_Button_DETALJI.AccessibleDescription = var_NARUDZBA_ID

        'GUI_NARUDZBA 
        If Me.var_Count_U_PRIPREMI <> 0 Then
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_PROGRESS_DETALJI(gui_Button_DETALJI)
        Else
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_ISPORUCENO_DETALJI(gui_Button_DETALJI)
        End If

        'Width
        gui_Button_DETALJI.Width = gui_panel_main.Width - (2 * pub_Space_PANEL_MAIN_Margin)
        'Height
        gui_Button_DETALJI.Height = varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Dimension_BTN_DETALJI_Heigth

        'FONT
        gui_Button_DETALJI.Font = New System.Drawing.Font(
            varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME,
            varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_BTN_DETALJI, System.Drawing.FontStyle.Regular)

        'Location
        gui_Button_DETALJI.Location = New Point(pub_Space_PANEL_MAIN_Margin, Space_Heigth)

        ' SET Space_Heigth for Panel MAIN
        Space_Heigth = Space_Heigth + gui_Button_DETALJI.Height + pub_Space_PANEL_MAIN_Margin

        'GUI_NARUDZBA
        gui_panel_main.Height = Space_Heigth
        ''*****************************************************
        ''*****  GUI_NARUDZBA - Hidde butons  if needed , && ANCHOR PROP.*****
        ''*****************************************************
        Me.v_HEIGTH_MAX = Space_Heigth

        ' Anchors decide what happens when the card is later resized. The left header labels
        ' stretch sideways, the time and table labels stay pinned right, the items panel stretches
        ' in both directions, and the button stays at the bottom. A shorter card therefore clips
        ' the lowest item rows rather than the button.
        gui_picbox_NARUDZBA.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
        gui_panel_items.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles))

        gui_Button_DETALJI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        gui_label_NARUDZBA.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        gui_label_KONOBAR.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        gui_label_STOL.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        ' After the anchors, the resize handler is attached to the new main panel and the click
        ' handler to the button. An immediate call with Nothing arguments then sets the initial
        ' caption; at that moment the panel height equals v_HEIGTH_MAX, so the details caption is
        ' chosen.
        gui_label_VRIJEME.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)

        ''*****************************************************
        ''*****  Resize BUTTON and anchor - change by itemS */
        ''*****************************************************
        AddHandler gui_panel_main.Resize, AddressOf panel_Main_Resize

        ''*****************************************************
        ''*****MAIN PANEL - Add OnClick Event - BUTTON Handler  with methode ****************
        ''*****************************************************
        AddHandler gui_Button_DETALJI.Click, AddressOf UltraButton_DETALJI_Click

        ''*****************************************************
        ''******* Init Resize*********
        ''*****************************************************
        panel_Main_Resize(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Draws one item row into in_panel starting at in_location_y and returns the Y just below it,
    ''' including the optional note and separator line. Fill_GRAPHIC_ALL passes that value to the
    ''' next row. Each row has the status picture on the left, the name after it and the quantity
    ''' flush right. Ready items also show their ready time just left of the quantity, and a note
    ''' goes on a second line under the name.
    ''' </summary>
    Private Function Fill_GRAPHIC_NARUDZBA_ITEM(
                        ByRef in_panel As Panel,
                        ByVal in_location_y As Integer,
                        ByVal in_naziv As String,
                        ByVal in_kolicna As Double,
                        ByVal in_napomena As String,
                        ByVal in_vrijeme_spremnosti As Date) As Integer
        ''*****************************************************
        ''*****  GUI_NARUDZBA - Add ITEMS to bill
        ''*****************************************************
        Dim gui_ItemPicBox_Item As New PictureBox
        Dim gui_ItemLabel_ITEM_Kolicina As New Label
        Dim gui_ItemLabel_ITEM_Naziv As New Label

        ' These optional controls stay Nothing unless their condition holds. The styling section
        ' below checks for Nothing before touching them.
        Dim gui_ItemLabel_ITEM_LINE As Label = Nothing
        Dim gui_ItemLabel_ITEM_Napomena As Label = Nothing
        Dim gui_ItemLabel_ITEM_VRIJEME_ISPORUKE As Label = Nothing

        ' Y_LOCATION moves down as parts of the row are placed and is returned at the end.
        Dim Y_LOCATION As Integer = in_location_y

        '' ********************* PICTUREBOX *************************
        ''*****************************************************
        ''*****  GUI_NARUDZBA - Add ITEM - GRAPHIC ELEMENTS PICTUREBOX ITEM START
        ''*****************************************************
        'ADD CONTROLS
        in_panel.Controls.Add(gui_ItemPicBox_Item)
        'SET 
        gui_ItemPicBox_Item.Location = New Point(0, Y_LOCATION)
        ' Default picture size is 30x24. It is later resized to the row's tallest label and
        ' extended by the note height.
        gui_ItemPicBox_Item.Width = 30
        gui_ItemPicBox_Item.Height = 24

        ' Year 1 is the default Date value and stands for "no ready time yet", so the item gets
        ' the in-progress image; any real time gives the done image.
        If in_vrijeme_spremnosti.Year = 1 Then
            'IN_PROGRESS-  Can be removed Or Silenced - Not Mandatory - STYLE 
            gui_ItemPicBox_Item.Image = My.Resources.Status_EDIT
        Else
            gui_ItemPicBox_Item.Image = My.Resources.Status_DONE
        End If


        '' ********************* STAVKA KOLICINA PRIKAZ LABEL *************************'
        'ADD CONTROLS
        in_panel.Controls.Add(gui_ItemLabel_ITEM_Kolicina)

        'Font
        gui_ItemLabel_ITEM_Kolicina.Font = New System.Drawing.Font(
             varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME,
             varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_KOLICINA, System.Drawing.FontStyle.Regular)

        ' Text
        gui_ItemLabel_ITEM_Kolicina.Text = in_kolicna.ToString("####,##0.00")

        'CENTER - and CreateGraphics
        gui_ItemLabel_ITEM_Kolicina.AutoEllipsis = True
        ' The quantity text uses grouping and two decimals, e.g. 1234.5 shows as 1,234.50 with the
        ' current culture's separators, right-aligned in its label.
        gui_ItemLabel_ITEM_Kolicina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        gui_ItemLabel_ITEM_Kolicina.UseCompatibleTextRendering = True

        'SET Label height    
        Dim graphic As Graphics = gui_ItemLabel_ITEM_Kolicina.CreateGraphics()
        Dim stringHeigth As Integer = CInt(graphic.MeasureString("X", gui_ItemLabel_ITEM_Kolicina.Font).Height)
        Dim stringWidth As Integer = CInt(graphic.MeasureString(gui_ItemLabel_ITEM_Kolicina.Text, gui_ItemLabel_ITEM_Kolicina.Font).Width)
        graphic.Dispose()

        gui_ItemLabel_ITEM_Kolicina.Height = stringHeigth

        'SET Label Width to 120%    
        stringWidth = stringWidth + (stringWidth * 0.2)
        ' Quantity width gets 20% extra space, and the label is placed flush with the panel's
        ' right edge. Its X then becomes the reference point for the ready-time label.
        gui_ItemLabel_ITEM_Kolicina.Width = stringWidth

        'SET Label  - X and Y Point - LOKACIJA  
        gui_ItemLabel_ITEM_Kolicina.Location = New Point(in_panel.Width - gui_ItemLabel_ITEM_Kolicina.Width, Y_LOCATION)

        ' ************************ Vrijeme Isporuke ************************ '
        If Not in_vrijeme_spremnosti.Year = 1 Then ''Cond - if item is DONE
            'GUI_ITEM_NARUDZBE - create Object
            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE = New Label
            'ADD CONTROLS
            in_panel.Controls.Add(gui_ItemLabel_ITEM_VRIJEME_ISPORUKE)

            'GUI_ITEM_NARUDZBE - TEXT To add
            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Text = "(" + in_vrijeme_spremnosti.ToString("HH:mm") + ")"
            ' Only ready items get the time label, shown in brackets as hours and minutes, and it
            ' is anchored right like the quantity it sits next to.
            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)

            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Font = New System.Drawing.Font(
                       varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME,
                       varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_VRIJEME_ISPORUKE, System.Drawing.FontStyle.Regular)

            'GUI_ITEM_NARUDZBE - Label props -  ellipsis and TextAlign &  CreateGraphics
            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.AutoEllipsis = True
            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.UseCompatibleTextRendering = True

            ' GUI_ITEM_NARUDZBE - Label props - Set Label height      
            graphic = gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.CreateGraphics()
            stringHeigth = CInt(graphic.MeasureString("X", gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Font).Height)
            stringWidth = CInt(graphic.MeasureString(gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Text, gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Font).Width)
            graphic.Dispose()

            'GUI_ITEM_NARUDZBE - Label props - Heigth    
            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Height = stringHeigth

            'GUI_ITEM_NARUDZBE - Label props - Width to 120%    
            stringWidth = stringWidth + (stringWidth * 0.2)
            ' Width gets the usual 20% extra. The label is placed immediately left of the quantity
            ' with a pub_Space_ITEM_LABELS_ALL gap, so its X is the quantity X minus the gap minus
            ' its own width.
            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Width = stringWidth

            ''GUI_ITEM_NARUDZBE - Label props - Location - X and Y Point  
            gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Location = New Point(gui_ItemLabel_ITEM_Kolicina.Location.X - pub_Space_ITEM_LABELS_ALL - gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Width, Y_LOCATION)
        End If

        '' ********************* STAVKA NAZIV LABEL *************************'
        'ADD CONTROLS
        in_panel.Controls.Add(gui_ItemLabel_ITEM_Naziv)

        'Font
        gui_ItemLabel_ITEM_Naziv.Font = New System.Drawing.Font(
             varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME,
             varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAZIV, System.Drawing.FontStyle.Regular)
        'TEXT
        gui_ItemLabel_ITEM_Naziv.Text = in_naziv

        'GUI_STAVKA_NARUDZBE - CENTER - and CreateGraphics
        gui_ItemLabel_ITEM_Naziv.AutoEllipsis = True
        gui_ItemLabel_ITEM_Naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        gui_ItemLabel_ITEM_Naziv.UseCompatibleTextRendering = True

        ' Name height is measured from a single "X". Its width is not measured because it fills
        ' the remaining space and relies on AutoEllipsis for long names.
        graphic = gui_ItemLabel_ITEM_Naziv.CreateGraphics()
        stringHeigth = CInt(graphic.MeasureString("X", gui_ItemLabel_ITEM_Naziv.Font).Height)
        graphic.Dispose()

        ''GUI_STAVKA_NARUDZBE - Label props - Location - X and Y Point  
        gui_ItemLabel_ITEM_Naziv.Location = New Point(gui_ItemPicBox_Item.Width + pub_Space_ITEM_LABELS_ALL, Y_LOCATION)

        'GUI_STAVKA_NARUDZBE - Label props - Heigth    
        gui_ItemLabel_ITEM_Naziv.Height = stringHeigth

        ' The name runs from after the picture to the quantity, and for ready items it also leaves
        ' room for the time label. With a panel of 380, a gap of 4, a quantity of 48 and a time of
        ' 54: X = 34 and width = 380 - 34 - 48 - 54 - 8 = 236. Without a time label the width is
        ' 380 - 34 - 48 - 4 = 294.
        If Not in_vrijeme_spremnosti.Year = 1 Then
            'SET Label Width    
            gui_ItemLabel_ITEM_Naziv.Width = in_panel.Width - gui_ItemLabel_ITEM_Naziv.Location.X - gui_ItemLabel_ITEM_Kolicina.Width - gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Width - (2 * pub_Space_ITEM_LABELS_ALL)
        Else
            gui_ItemLabel_ITEM_Naziv.Width = in_panel.Width - gui_ItemLabel_ITEM_Naziv.Location.X - gui_ItemLabel_ITEM_Kolicina.Width - pub_Space_ITEM_LABELS_ALL
        End If

        'SET  Label - Height proper -  'Set Label - Picbox as Max row height
        If gui_ItemLabel_ITEM_Naziv.Height >= gui_ItemLabel_ITEM_Kolicina.Height And gui_ItemLabel_ITEM_Naziv.Height >= gui_ItemPicBox_Item.Height Then
            ' Whichever of name, quantity and picture is tallest sets the height of all three.
            ' Ties go to the name first, then to the quantity.
            gui_ItemLabel_ITEM_Kolicina.Height = gui_ItemLabel_ITEM_Naziv.Height
            gui_ItemPicBox_Item.Height = gui_ItemLabel_ITEM_Naziv.Height
        ElseIf gui_ItemLabel_ITEM_Kolicina.Height >= gui_ItemLabel_ITEM_Naziv.Height And gui_ItemLabel_ITEM_Kolicina.Height >= gui_ItemPicBox_Item.Height Then
            gui_ItemLabel_ITEM_Naziv.Height = gui_ItemLabel_ITEM_Kolicina.Height
            gui_ItemPicBox_Item.Height = gui_ItemLabel_ITEM_Kolicina.Height
        Else
            gui_ItemLabel_ITEM_Naziv.Height = gui_ItemPicBox_Item.Height
            gui_ItemLabel_ITEM_Kolicina.Height = gui_ItemPicBox_Item.Height
        End If

        'SET  Label - Height proper - Set Label Vrijeme Isporuke - Picbox as Max row height
        If Not in_vrijeme_spremnosti.Year = 1 Then
            ' After the step above the name holds the row height. A taller time label raises all
            ' three to its height; otherwise the time label is brought up to the row height.
            If gui_ItemLabel_ITEM_Naziv.Height < gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Height Then
                gui_ItemPicBox_Item.Height = gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Height
                gui_ItemLabel_ITEM_Naziv.Height = gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Height
                gui_ItemLabel_ITEM_Kolicina.Height = gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Height
            Else
                gui_ItemLabel_ITEM_VRIJEME_ISPORUKE.Height = gui_ItemLabel_ITEM_Naziv.Height
            End If
        End If


        '' ********************* SET ANCHOR  *************************'
        'GUI_STAVKA_NARUDZBE
        gui_ItemLabel_ITEM_Naziv.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        'GUI_STAVKA_NARUDZBE
        gui_ItemLabel_ITEM_Kolicina.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)

        ''*****************************************************
        ''*****  GUI_STAVKA_NARUDZBE - Space_Heigth *****
        ''*****************************************************
        Y_LOCATION = gui_ItemLabel_ITEM_Kolicina.Location.Y + gui_ItemLabel_ITEM_Kolicina.Height

        ' ************************ Napomena ************************ '
        If Not in_napomena = "" Then
            ''*****************************************************
            ''*****  GUI_NARUDZBA - Add ITEM - Napomena labela ITEM START
            ''*****************************************************
            gui_ItemLabel_ITEM_Napomena = New Label
            'ADD CONTROL
            in_panel.Controls.Add(gui_ItemLabel_ITEM_Napomena)

            ''*****************************************************
            ''******* Init Space_Heigth and Add extra space for napomena  label *****
            ''*****************************************************
            Y_LOCATION = Y_LOCATION + pub_Space_ITEM_NAPOMENA_UP

            ' GUI_STAVKA_NARUDZBE
            'Font
            gui_ItemLabel_ITEM_Napomena.Font = New System.Drawing.Font(
                varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Font_NAME,
                varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_FontSize_LBL_ITEM_NAPOMENA, System.Drawing.FontStyle.Regular)
            ' Y_LOCATION was set to the bottom of the quantity label and then moved down by
            ' pub_Space_ITEM_NAPOMENA_UP, so the note starts below the first line, indented like
            ' the name.
            gui_ItemLabel_ITEM_Napomena.Text = in_napomena
            gui_ItemLabel_ITEM_Napomena.AutoEllipsis = True

            'GUI_STAVKA_NARUDZBE
            gui_ItemLabel_ITEM_Napomena.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
            ' TopLeft alignment makes wrapped note lines start at the top of a label that is
            ' exactly as tall as the measured text.
            gui_ItemLabel_ITEM_Napomena.TextAlign = System.Drawing.ContentAlignment.TopLeft
            gui_ItemLabel_ITEM_Napomena.UseCompatibleTextRendering = True

            ''*****************************************************
            ''*****  GUI_NARUDZBA - Napomena label - Position and Width *****
            ''*****************************************************
            gui_ItemLabel_ITEM_Napomena.Location = New Point(gui_ItemPicBox_Item.Width + pub_Space_ITEM_LABELS_ALL, Y_LOCATION)
            ' Note width stops short of the quantity column but does not subtract the time label,
            ' so it can run under the ready time: panel - 30 - gap - quantity width - gap.
            gui_ItemLabel_ITEM_Napomena.Width = in_panel.Width - gui_ItemPicBox_Item.Width - pub_Space_ITEM_LABELS_ALL - gui_ItemLabel_ITEM_Kolicina.Width - pub_Space_ITEM_LABELS_ALL

            ''*****************************************************
            ''*****  GUI_NARUDZBA - Napomena label - Height - Count API GRAPHIC *****
            ''*****************************************************
            ' this rests height values ON SIZE of NAPOMENA - DYNAMICALLY - GROWING'
            Dim graphics_napomena As Graphics = gui_ItemLabel_ITEM_Napomena.CreateGraphics()
            ' content width - restriction - if needed
            Dim sizeBoundNapomena As New SizeF(gui_ItemLabel_ITEM_Napomena.Width, 1000)
            ' trimming mode
            Dim stringFormatNapomena As StringFormat = New StringFormat
            ''CHAR - whole chars
            stringFormatNapomena.Trimming = StringTrimming.Character

            ' stringHeigth value from API
            Dim sizeBoundFittedNapomena As New SizeF
            Dim charactersFittedNapomena As Integer = 0
            Dim linesFilledNapomena As Integer = 0
            ' The note is measured with its width fixed and up to 1000 pixels of height allowed,
            ' so the text wraps over as many lines as it needs. The label receives the fitted
            ' height, so a long note makes the row taller instead of being cut to one line.
            sizeBoundFittedNapomena = graphics_napomena.MeasureString(
                gui_ItemLabel_ITEM_Napomena.Text,
                gui_ItemLabel_ITEM_Napomena.Font,
                sizeBoundNapomena, stringFormatNapomena,
                charactersFittedNapomena, linesFilledNapomena)
            graphics_napomena.Dispose()

            ' The SizeF height is converted to whole pixels on assignment.
            gui_ItemLabel_ITEM_Napomena.Height = sizeBoundFittedNapomena.Height
            ' The quantity label and picture are lengthened by the note's height so they cover
            ' both lines of the row. The returned Y then follows the note's bottom.
            gui_ItemLabel_ITEM_Kolicina.Height = gui_ItemLabel_ITEM_Kolicina.Height + gui_ItemLabel_ITEM_Napomena.Height
            gui_ItemPicBox_Item.Height = gui_ItemPicBox_Item.Height + gui_ItemLabel_ITEM_Napomena.Height

            'GUI_NARUDZBA - recalculation of Space_Heigth with and Napomena label Heigt, JOB is done
            Y_LOCATION = gui_ItemLabel_ITEM_Napomena.Location.Y + gui_ItemLabel_ITEM_Napomena.Height
        End If

        'GUI_ITEM_SET graphic property by stavka is progress or not 
        If in_vrijeme_spremnosti.Year = 1 Then
            'GUI_STAVKA_NARUDZBE - IN PROGRESS ITEM
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_PICTUREBOX_ITEM_PROGRESS(gui_ItemPicBox_Item)
            ' Styling follows the item's own state. No ready time gives the progress look;
            ' otherwise the done look is used, split further by whether the whole order is
            ' delivered.
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAZIV_PROGRESS(gui_ItemLabel_ITEM_Naziv)
            mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_KOLICINA_PROGRESS(gui_ItemLabel_ITEM_Kolicina)

            'GUI_STAVKA_NARUDZBE - IN PROGRESS ITEM - Vrijeme Isporuke if exist is DONE
            If Not gui_ItemLabel_ITEM_VRIJEME_ISPORUKE Is Nothing Then
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_VRIJEME_ISPORUKE_PROGRESS(gui_ItemLabel_ITEM_VRIJEME_ISPORUKE)
            End If
            'GUI_STAVKA_NARUDZBE - IN PROGRESS ITEM - napomena if IN PROGRESS
            If Not gui_ItemLabel_ITEM_Napomena Is Nothing Then
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAPOMENA_PROGRESS(gui_ItemLabel_ITEM_Napomena)
            End If

        Else
            ' All-delivered variant when no item of the order is pending; otherwise the variant
            ' for an item that is done while the order still has pending items.
            If Me.var_Count_U_PRIPREMI = 0 Then
                'GUI_STAVKA_NARUDZBE - ISPORUCENO ALL
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_PICTUREBOX_ITEM_DONE_ALL(gui_ItemPicBox_Item)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAZIV_DONE_ALL(gui_ItemLabel_ITEM_Naziv)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_KOLICINA_DONE_ALL(gui_ItemLabel_ITEM_Kolicina)
                'GUI_STAVKA_NARUDZBE - ISPORUCENO - Vrijeme Isporuke - if ISPORUCENO ALL
                If Not gui_ItemLabel_ITEM_VRIJEME_ISPORUKE Is Nothing Then
                    mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_VRIJEME_ISPORUKE_DONE_ALL(gui_ItemLabel_ITEM_VRIJEME_ISPORUKE)
                End If

                'GUI_STAVKA_NARUDZBE - ISPORUCENO ALL - napomena
                If Not gui_ItemLabel_ITEM_Napomena Is Nothing Then
                    mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAPOMENA_DONE_ALL(gui_ItemLabel_ITEM_Napomena)
                End If
            Else
                'GUI_STAVKA_NARUDZBE - ISPORUCENO - ITEM
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_PICTUREBOX_ITEM_DONE(gui_ItemPicBox_Item)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAZIV_DONE(gui_ItemLabel_ITEM_Naziv)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_KOLICINA_DONE(gui_ItemLabel_ITEM_Kolicina)
                'GUI_STAVKA_NARUDZBE - ISPORUCENO - Vrijeme Isporuke
                If Not gui_ItemLabel_ITEM_VRIJEME_ISPORUKE Is Nothing Then
                    mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_VRIJEME_ISPORUKE_DONE(gui_ItemLabel_ITEM_VRIJEME_ISPORUKE)
                End If

                'GUI_STAVKA_NARUDZBE - ISPORUCENO - napomena
                If Not gui_ItemLabel_ITEM_Napomena Is Nothing Then
                    mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_NAPOMENA_DONE(gui_ItemLabel_ITEM_Napomena)
                End If
            End If
        End If

        ' ************************ Line ************************ '
        'PADDING ITEMS  - Location - line for new STAVKA narudzbe
        If varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Is_Ised_ITEM_LINE Then
            'GUI_STAVKA_NARUDZBE - create Object
            gui_ItemLabel_ITEM_LINE = New Label
            'ADD CONTROLS
            in_panel.Controls.Add(gui_ItemLabel_ITEM_LINE)

            ' The separator style follows the order-level state, not the item's own.
            If Me.var_Count_U_PRIPREMI <> 0 Then
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_LINE_PROGRESS(gui_ItemLabel_ITEM_LINE)
            Else
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_LABEL_ITEM_LINE_DONE_ALL(gui_ItemLabel_ITEM_LINE)
            End If

            ''*****************************************************
            ''******* Init Space_Heigth - align Vertical for Line - far padding Line up and down *****
            ''*****************************************************
            Y_LOCATION = Y_LOCATION + pub_Space_ITEM_LINE

            ' GUI_STAVKA_NARUDZBE
            gui_ItemLabel_ITEM_LINE.Location = New Point(pub_Space_PANEL_MAIN_Margin, Y_LOCATION)
            ' A 1-pixel label serves as a horizontal rule, inset by the main margin and padded by
            ' pub_Space_ITEM_LINE above and below. The second step is measured from the line's
            ' top, so its own pixel is not added to the row height.
            gui_ItemLabel_ITEM_LINE.Width = in_panel.Width - (2 * pub_Space_PANEL_MAIN_Margin)
            gui_ItemLabel_ITEM_LINE.Height = 1

            gui_ItemLabel_ITEM_LINE.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
            'GUI_NARUDZBA - recalculation of Space_Heigth - far padding Line up and down * 2 
            Y_LOCATION = Y_LOCATION + pub_Space_ITEM_LINE
        End If
        ' The caller feeds this back as in_location_y for the next row. After the last row it
        ' becomes the items panel height.
        Return Y_LOCATION
    End Function

    ''' <summary>
    ''' Runs on every resize of the main panel and once directly at the end of Fill_GRAPHIC_ALL. Any
    ''' exception is caught and ignored, which leaves the caption as it was.
    ''' </summary>
    Private Sub panel_Main_Resize(sender As Object, e As EventArgs)
        ''*****************************************************
        ''*****  GUI_NARUDZBA - Hidde butons  if needed *****
        ''*****************************************************
        Try
            ' A panel shorter than the full built height means some item rows are clipped, so the
            ' button offers the remaining items instead of details. The style again follows
            ' var_Count_U_PRIPREMI.
            If (gui_panel_main.Height < v_HEIGTH_MAX) Then
                gui_Button_DETALJI.Text = str_CAP_PREOSTALI_ARTIKLI
                If Me.var_Count_U_PRIPREMI = 0 Then
                    mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_ISPORUCENO_PREOSTALI_ARTIKLI(gui_Button_DETALJI)
                Else
                    mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_PROGRESS_PREOSTALI_ARTIKLI(gui_Button_DETALJI)
                End If
            Else
                ' At full height or taller, the button goes back to the details caption and style.
                gui_Button_DETALJI.Text = str_CAP_DETALJI
                If Me.var_Count_U_PRIPREMI = 0 Then
                    mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_ISPORUCENO_DETALJI(gui_Button_DETALJI)
                Else
                    mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_PROGRESS_DETALJI(gui_Button_DETALJI)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the counters and totals from scratch over Var_STAVKE_DView, then restyles the
    ''' panel, the button and the header to match the new pending count.
    ''' </summary>
    Public Sub Recalculate_REST()
        Try
            ' Everything is reset first so that repeated calls do not add to earlier results.
            Me.var_Count_ISPORUCENO = 0
            Me.var_Count_U_PRIPREMI = 0
            Me.var_Count_UKUPNO = 0

            Me.var_UKUPNO_PDV = 0
            Me.var_UKUPNO_PNP = 0
            Me.var_UKUPNO_IZNOS_BEZ_POPUSTA = 0
            Me.var_UKUPNO_IZNOS = 0

            Dim VrijemeStavke As Date
            For Each row As Data.DataRowView In Me.Var_STAVKE_DView

                ' Uses the same readiness rule as the item rows: a year of 1 means still in
                ' preparation.
                VrijemeStavke = mod_convert_data_DB_To_APP_Get_DATE(row("wkss_nar_vrijeme_spremnosti"))

                'scope NOT gui
                If VrijemeStavke.Year = 1 Then
                    Me.var_Count_U_PRIPREMI += 1
                Else
                    Me.var_Count_ISPORUCENO += 1
                End If
                ' When the loop completes, var_Count_UKUPNO equals the sum of the other two
                ' counters, and it is zero for an empty view.
                Me.var_Count_UKUPNO += 1

                ''RE-CALCULATE_UKUPNO_PDV
                Me.var_UKUPNO_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(row("wkss_pdv"))

                ''RE-CALCULATE_UKUPNO_PNP
                Me.var_UKUPNO_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(row("wkss_pnp"))

                ''' RE-CALCULATE_UKUPNO_IZNOS_BEZ_POPUSTA
                Me.var_UKUPNO_IZNOS_BEZ_POPUSTA = Me.var_UKUPNO_IZNOS_BEZ_POPUSTA + mod_convert_data_DB_To_APP_Get_DOUBLE(row("wkss_iznos_bez_popusta"))

                ''' RE-CALCULATE_NARUDZBA_UKUPNO_IZNOS
                Me.var_UKUPNO_IZNOS += mod_convert_data_DB_To_APP_Get_DOUBLE(row("wkss_iznos"))

                ' Rounding to two decimals happens inside the loop, so each running total is
                ' rounded after every row. For example, 10.124 + 5.333 = 15.457 is stored as
                ' 15.46; adding 2.001 then gives 17.461, stored as 17.46. Math.Round uses its
                ' default midpoint rule (to even).
                Me.var_UKUPNO_PDV = Math.Round(Me.var_UKUPNO_PDV, 2)
                Me.var_UKUPNO_PNP = Math.Round(Me.var_UKUPNO_PNP, 2)
                Me.var_UKUPNO_IZNOS_BEZ_POPUSTA = Math.Round(Me.var_UKUPNO_IZNOS_BEZ_POPUSTA, 2)
                Me.var_UKUPNO_IZNOS = Math.Round(Me.var_UKUPNO_IZNOS, 2)


            Next
            ' gui_panel_main is Nothing until Fill_GRAPHIC_ALL runs, so these calls receive
            ' Nothing if this method runs first. Both branches restyle the header labels and
            ' picture, and item rows keep the styling they were built with.
            If Me.var_Count_U_PRIPREMI <> 0 Then
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_MAIN_PANEL_PROGRESS(gui_panel_main)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_PROGRESS_DETALJI(gui_Button_DETALJI)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_PICBOX_NARUDZBA_PROGRESS(gui_picbox_NARUDZBA)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_NARUDZBA_PROGRESS(gui_label_NARUDZBA)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_STOL_PROGRESS(gui_label_STOL)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_VRIJEME_PROGRESS(gui_label_VRIJEME)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_KONOBAR_PROGRESS(gui_label_KONOBAR)
            Else
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_MAIN_PANEL_ISPORUCENO(gui_panel_main)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_ITEM_ULTRA_BUTTON_DETALJI_ISPORUCENO_DETALJI(gui_Button_DETALJI)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_PICBOX_NARUDZBA_ISPORUCENO(gui_picbox_NARUDZBA)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_NARUDZBA_ISPORUCENO(gui_label_NARUDZBA)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_STOL_ISPORUCENO(gui_label_STOL)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_VRIJEME_ISPORUCENO(gui_label_VRIJEME)
                mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_HEAD_LABEL_KONOBAR_ISPORUCENO(gui_label_KONOBAR)
            End If


        Catch ex As Exception
            ' On any exception the four totals fall back to zero, while the counters keep whatever
            ' values they had reached and the restyling may not have run.
            Me.var_UKUPNO_PDV = 0
            Me.var_UKUPNO_PNP = 0
            Me.var_UKUPNO_IZNOS_BEZ_POPUSTA = 0
            Me.var_UKUPNO_IZNOS = 0
        End Try

    End Sub

    ''' <summary>
    ''' Forwards clicks on the details button to mod_Narudzba_Clicked_Button_CLICK_EVENT, passing
    ''' the button itself, which carries the order id in AccessibleDescription. Exceptions from that
    ''' call are ignored.
    ''' </summary>
    Private Sub UltraButton_DETALJI_Click(sender As Object, e As EventArgs)
        ''*****************************************************
        ''***** REST_NARUDZBE_CLICKED *****
        ''*****************************************************
        Try
            mod_Narudzba_Clicked_Button_CLICK_EVENT(gui_Button_DETALJI)
        Catch ex As Exception
        End Try
    End Sub

End Class
