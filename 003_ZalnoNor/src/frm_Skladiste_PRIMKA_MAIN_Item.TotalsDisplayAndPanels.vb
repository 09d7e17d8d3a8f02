' Totals logic for a receipt form. It sums item rows from Current_Obj.SirovineList_DView, compares
' those sums with the header amounts and shows the differences. It also writes the header fields
' into labels, applies skin styling and a PC-specific layout, and sizes the side and bottom
' buttons when their panels resize. Header amounts reach RecalculateAndRedisplay_Count_Data by
' being parsed back from label texts, so those labels must already hold them, for example after
' Redisplay_PrimkaHeader. Every method catches its own exceptions and logs them with a numeric
' code instead of rethrowing.
Imports ZalnoNor.mod_convert_data
Imports ZalnoNor.mod_GUI_MAIN
Imports ZalnoNor.mod_PUBLIC_FUNCTIONS

Partial Public Class frm_Skladiste_PRIMKA_MAIN_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gets header totals, per-row sums and their rounded differences (offsets), and writes all
    ''' three groups to labels. Offsets are computed for deposit, net, VAT and total only, so rabat
    ''' has a count but no offset.
    ''' </summary>
    Public Sub RecalculateAndRedisplay_Count_Data()
        Try
            'Popuniti OFFSET
            Current_Obj.Iznos_PovratnaNaknada = mod_convert_data_STRING_To_DOUBLE(lbl_pov_nak.Text)
            Current_Obj.Iznos_Netto = mod_convert_data_STRING_To_DOUBLE(lbl_netto.Text)
            Current_Obj.Iznos_PDV = mod_convert_data_STRING_To_DOUBLE(lbl_pdv.Text)
            Current_Obj.Iznos_Total = mod_convert_data_STRING_To_DOUBLE(lbl_ukupno.Text)

            ' Count totals are reset first so repeated calls recompute from scratch instead of
            ' adding onto the previous sums.
            Current_Obj.Iznos_Count_PovratnaNaknada = 0
            Current_Obj.Iznos_Count_Rabat = 0
            '--- NEW REFACTORED VERSION OF CALCULATION
            Current_Obj.Iznos_Count_Netto = 0
            Current_Obj.Iznos_Count_PDV = 0
            Current_Obj.Iznos_Count_Total = 0

            Dim i As Integer

            ' Each row adds its five stored column values. With an empty view all counts stay 0
            ' and every offset equals its header amount.
            For i = 0 To Current_Obj.SirovineList_DView.Count - 1

                Current_Obj.Iznos_Count_PovratnaNaknada += mod_convert_data_DB_To_APP_Get_DOUBLE(Current_Obj.SirovineList_DView(i)("ps_tot_povratna_naknada"))
                Current_Obj.Iznos_Count_Rabat += mod_convert_data_DB_To_APP_Get_DOUBLE(Current_Obj.SirovineList_DView(i)("ps_added_rabat_ukupno"))
                Current_Obj.Iznos_Count_Netto += mod_convert_data_DB_To_APP_Get_DOUBLE(Current_Obj.SirovineList_DView(i)("ps_tot_osnovica"))
                Current_Obj.Iznos_Count_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(Current_Obj.SirovineList_DView(i)("ps_tot_pdv"))
                Current_Obj.Iznos_Count_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(Current_Obj.SirovineList_DView(i)("ps_tot_ukupno"))

            Next

            '--- OFFSET
            Current_Obj.Iznos_Offset_PovratnaNaknada = mod_public_ROUND_DOUBLE(Current_Obj.Iznos_PovratnaNaknada - Current_Obj.Iznos_Count_PovratnaNaknada, 2)
            ' Rounding to 2 decimals keeps floating sums from leaving tiny residues. Example: a
            ' header net of 100.00 against rows 33.33 + 33.33 + 33.34 can differ by about 1E-14,
            ' which rounds to 0, so the offset label is hidden below.
            Current_Obj.Iznos_Offset_Netto = mod_public_ROUND_DOUBLE(Current_Obj.Iznos_Netto - Current_Obj.Iznos_Count_Netto, 2)
            Current_Obj.Iznos_Offset_PDV = mod_public_ROUND_DOUBLE(Current_Obj.Iznos_PDV - Current_Obj.Iznos_Count_PDV, 2)
            Current_Obj.Iznos_Offset_Total = mod_public_ROUND_DOUBLE(Current_Obj.Iznos_Total - Current_Obj.Iznos_Count_Total, 2)

            '--- BOTTOM LABELS
            lbl_pov_nak.Text = Current_Obj.Iznos_PovratnaNaknada.ToString("####,##0.00")
            ' The format groups thousands and always shows two decimals, with separators taken
            ' from the current culture. Writing the parsed value back normalises whatever text the
            ' label held.
            lbl_netto.Text = Current_Obj.Iznos_Netto.ToString("####,##0.00")
            lbl_pdv.Text = Current_Obj.Iznos_PDV.ToString("####,##0.00")
            lbl_ukupno.Text = Current_Obj.Iznos_Total.ToString("####,##0.00")

            '--- COUNT LABELS
            lbl_Count_POV_NAK.Text = Current_Obj.Iznos_Count_PovratnaNaknada.ToString("####,##0.00")
            lbl_Count_RABAT.Text = Current_Obj.Iznos_Count_Rabat.ToString("####,##0.00")
            lbl_Count_NETTO.Text = Current_Obj.Iznos_Count_Netto.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Iznos_Count_PDV.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Iznos_Count_Total.ToString("####,##0.00")

            '--- OFFSET LABELS
            lbl_Count_Offset_POV_NAK.Text = "(" & Current_Obj.Iznos_Offset_PovratnaNaknada.ToString("####,##0.00") & ")"
            ' Offsets appear in parentheses, matching the "(0,00)" placeholders written on
            ' failure.
            lbl_Count_Offset_NETTO.Text = "(" & Current_Obj.Iznos_Offset_Netto.ToString("####,##0.00") & ")"
            lbl_Count_Offset_PDV.Text = "(" & Current_Obj.Iznos_Offset_PDV.ToString("####,##0.00") & ")"
            lbl_Count_Offset_TOTAL.Text = "(" & Current_Obj.Iznos_Offset_Total.ToString("####,##0.00") & ")"


            '--- VISIBLE PROPERTY
            If Current_Obj.Iznos_Offset_Netto = 0 Then
                lbl_Count_Offset_NETTO.Visible = False
            Else
                lbl_Count_Offset_NETTO.Visible = True
            End If

            If Current_Obj.Iznos_Offset_PDV = 0 Then
                lbl_Count_Offset_PDV.Visible = False
            Else
                lbl_Count_Offset_PDV.Visible = True
            End If

            If Current_Obj.Iznos_Offset_Total = 0 Then
                lbl_Count_Offset_TOTAL.Visible = False
            Else
                lbl_Count_Offset_TOTAL.Visible = True
            End If

            If Current_Obj.Iznos_Offset_PovratnaNaknada = 0 Then
                lbl_Count_Offset_POV_NAK.Visible = False
            Else
                lbl_Count_Offset_POV_NAK.Visible = True
            End If

        Catch ex As Exception
            ' On any failure the count and offset labels fall back to zero text and all offsets
            ' are hidden. Current_Obj fields and header labels assigned before the exception keep
            ' their new values. The fallback literal uses a comma decimal regardless of culture.
            mod_log_ErrorFileWrite("85201007" & vbNewLine & ex.ToString)

            lbl_Count_POV_NAK.Text = "0,00"
            lbl_Count_RABAT.Text = "0,00"
            lbl_Count_NETTO.Text = "0,00"
            lbl_Count_PDV.Text = "0,00"
            lbl_Count_TOTAL.Text = "0,00"

            lbl_Count_Offset_POV_NAK.Text = "(0,00)"
            lbl_Count_Offset_NETTO.Text = "(0,00)"
            lbl_Count_Offset_PDV.Text = "(0,00)"
            lbl_Count_Offset_TOTAL.Text = "(0,00)"

            lbl_Count_Offset_POV_NAK.Visible = False
            lbl_Count_Offset_NETTO.Visible = False
            lbl_Count_Offset_PDV.Visible = False
            lbl_Count_Offset_TOTAL.Visible = False

        End Try

    End Sub

    ''' <summary>
    ''' If GetActualPrimkaObjectForDataBase throws, the redisplay is skipped and only the log entry
    ''' is written.
    ''' </summary>
    Public Sub UpdateAndRedisplay_PrimkaHeader()
        Try
            Dim varPrimkaActual As cls_sklad_PRIMKA_MAIN_Item = GetActualPrimkaObjectForDataBase()

            Redisplay_PrimkaHeader()

        Catch ex As Exception
            mod_log_ErrorFileWrite("85201008" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Copies header fields from Current_Obj into labels. A date whose Year is 1, the DateTime
    ''' default, is shown as blank rather than as 01.01.0001. Amounts use the same format that
    ''' RecalculateAndRedisplay_Count_Data parses back.
    ''' </summary>
    Public Sub Redisplay_PrimkaHeader()
        Try


            lbl_sys_broj.Text = Current_Obj.RedniBrojUSistemu
            lbl_broj.Text = Current_Obj.Broj
            lbl_dobavljac.Text = Current_Obj.Dobavljac.Naziv
            lbl_dobavljac_id.Text = Current_Obj.Dobavljac.ID

            'Datum
            If Current_Obj.Time.Year = 1 Then
                lbl_datum.Text = ""
            Else
                lbl_datum.Text = Current_Obj.Time.ToString("dd.MM.yyyy")
            End If

            'Datum Knjizenja
            If Current_Obj.Time_Knjizenja.Year = 1 Then
                lbl_datumKnjizenja.Text = ""
            Else
                lbl_datumKnjizenja.Text = Current_Obj.Time_Knjizenja.ToString("dd.MM.yyyy")
            End If

            'Datum Dospijeca
            If Current_Obj.Time_Dospijece.Year = 1 Then
                lbl_datumDospijeca.Text = ""
            Else
                lbl_datumDospijeca.Text = Current_Obj.Time_Dospijece.ToString("dd.MM.yyyy")
            End If

            lbl_napomena.Text = Current_Obj.Napomena


            ' These label texts become the header totals the next time the count recalculation
            ' runs.
            lbl_pov_nak.Text = Current_Obj.Iznos_PovratnaNaknada.ToString("####,##0.00")
            lbl_netto.Text = Current_Obj.Iznos_Netto.ToString("####,##0.00")
            lbl_netto.Text = Current_Obj.Iznos_Netto.ToString("####,##0.00")
            lbl_pdv.Text = Current_Obj.Iznos_PDV.ToString("####,##0.00")
            lbl_ukupno.Text = Current_Obj.Iznos_Total.ToString("####,##0.00")
        Catch ex As Exception
            mod_log_ErrorFileWrite("85201009" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin helpers by role: headline, static captions, main data, error style
    ''' for the offset labels, F-option labels, grid and buttons. It then picks the layout by
    ''' program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            PanelLine.BackColor = ObjSkin_FORMS.Form_ForeColor_Headline

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_12)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_13)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_17)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_20)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_21)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_22)

            '--- MAIN DATA
            SET_GUI_FORMS_LABEL_MAIN(lbl_sys_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dobavljac)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datumKnjizenja)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datumDospijeca)
            SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)

            SET_GUI_FORMS_LABEL_MAIN(lbl_pov_nak)
            SET_GUI_FORMS_LABEL_MAIN(lbl_netto)
            SET_GUI_FORMS_LABEL_MAIN(lbl_pdv)
            SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_POV_NAK)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_RABAT)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_NETTO)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Count_TOTAL)


            ' Offset labels get the error style so a mismatch between header and items stands out.
            SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Offset_POV_NAK)
            SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Offset_NETTO)
            SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Offset_PDV)
            SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Offset_TOTAL)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_opt_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_opt_2)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PonistiPrimku)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_KnjizenjePrimke)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UpisStavke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzmjenaStavke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BrisanjeStavke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetaljiStavke)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzmjenaZaglavlja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_CopyTotal)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            '--- PC MOD
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'PanelMain2
                PanelMain2.Dock = DockStyle.Fill
                ' In PC mode the grid fills its panel and the side and bottom button panels are
                ' hidden.
                UltraGrid_Main.Dock = DockStyle.Fill

                ' Hiding both panels takes away every on-screen button, and the F-option labels
                ' below are shown in their place.
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Redoslijed.Visible = False
                UltraButton_PonistiPrimku.Visible = False
                UltraButton_KnjizenjePrimke.Visible = False
                UltraButton_UpisStavke.Visible = False
                UltraButton_IzmjenaStavke.Visible = False
                UltraButton_BrisanjeStavke.Visible = False
                UltraButton_DetaljiStavke.Visible = False
                UltraButton_IzmjenaZaglavlja.Visible = False
                UltraButton_CopyTotal.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lbl_F_opt_1.Visible = True
                lbl_F_opt_2.Visible = True
            Else
                ' This branch does not set the panels' Visible property, so the panels keep
                ' whatever visibility they already had.
                UltraButton_Redoslijed.Visible = True
                UltraButton_PonistiPrimku.Visible = True
                UltraButton_KnjizenjePrimke.Visible = True
                UltraButton_UpisStavke.Visible = True
                UltraButton_IzmjenaStavke.Visible = True
                UltraButton_BrisanjeStavke.Visible = True
                UltraButton_DetaljiStavke.Visible = True
                UltraButton_IzmjenaZaglavlja.Visible = True
                UltraButton_CopyTotal.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lbl_F_opt_1.Visible = False
                lbl_F_opt_2.Visible = False

            End If

            '--- END
        Catch ex As Exception
            mod_log_ErrorFileWrite("85201010" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '--- RESIZE PANEL UP_DOWN
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Stacks the four navigation buttons vertically, filling the panel height with
        ' var_RazmakIzmedjuBotuna between neighbours.
        Try
            Dim BtnCount As Integer = 4

            '--- AKO SU SVI BUTTONI
            Dim h As Integer = Panel_Buttons_UpDown.Height
            ' Slot height is the space left after three gaps, divided by four. CInt rounds halves
            ' to even. Example: h=400, gap=10 gives (400-30)/4 = 92.5, and CInt returns 92.
            Dim h_btn As Integer = CInt((h - (BtnCount - 1) * var_RazmakIzmedjuBotuna) / BtnCount)

            UltraButton_page_up.Height = h_btn
            UltraButton_up.Height = h_btn
            UltraButton_down.Height = h_btn
            UltraButton_page_down.Height = h_btn

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            ' Each button starts one slot plus one gap below the previous one. With the example,
            ' the tops are at 0, 102, 204 and 306.
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, h_btn + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * h_btn + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * h_btn + 3 * var_RazmakIzmedjuBotuna)

            ' The last button takes the remaining height, absorbing rounding. With the example its
            ' height becomes 400-306 = 94, so the stack ends exactly at the panel bottom.
            UltraButton_page_down.Height = h - UltraButton_page_down.Location.Y


            '--- END
        Catch ex As Exception
            mod_log_ErrorFileWrite("852019811" & vbNewLine & ex.ToString)

        End Try
    End Sub

    '--- RESIZE PANEL BOTTOM
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            ' Read-only mode uses its own layout; every other mode uses the edit layout.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Panel_Bottom_Buttons_Resize_READ_ONLY()

                Case Else
                    Panel_Bottom_Buttons_Resize_EDIT()

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("852019812" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '--- BUTTONI ZA VIEW : 
    '--- Redoslijed
    '--- Tisak
    '--- Izlaz
    '--- Next
    Private Sub Panel_Bottom_Buttons_Resize_READ_ONLY()
        ' Lays out view-mode buttons across the panel width using four equal slots. The loop of
        ' placement leaves slot 0 empty and puts Redoslijed, Tisak and Cancel in slots 1 to 3.
        Try
            Dim BtnCount As Integer = 4

            Dim w As Integer = Panel_Bottom_Buttons.Width
            ' Same slot rule as the vertical panel. Example: w=800, gap=10 gives (800-30)/4 =
            ' 192.5, which CInt rounds to 192.
            Dim w_btn As Integer = CInt((w - (BtnCount - 1) * var_RazmakIzmedjuBotuna) / BtnCount)

            UltraButton_Redoslijed.Width = w_btn
            UltraButton_Tisak.Width = w_btn
            UltraButton_Cancel.Width = w_btn

            ' Slot n starts at n times (w_btn + gap). With the example, the buttons start at x =
            ' 202, 404 and 606.
            UltraButton_Redoslijed.Location = New Point(w_btn + var_RazmakIzmedjuBotuna, UltraButton_Redoslijed.Location.Y)
            UltraButton_Tisak.Location = New Point(2 * w_btn + 2 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(3 * w_btn + 3 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel stretches to the right edge, taking the rounding remainder. With the example
            ' its width becomes 800-606 = 194.
            UltraButton_Cancel.Width = w - UltraButton_Cancel.Location.X


        Catch ex As Exception
            mod_log_ErrorFileWrite("25746789" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
