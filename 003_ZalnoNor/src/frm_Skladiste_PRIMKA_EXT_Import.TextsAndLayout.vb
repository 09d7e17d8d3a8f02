' Sets up the import form's captions, styling and layout. SetAllStaticStrings fills headings,
' static labels and buttons from shared string values. Display_GUI applies the shared visual style
' to labels, the grid and the buttons, then picks one of two layouts from the licensed program
' type. A PC layout leaves only the grid and an options label, and any other type shows the
' on-screen buttons. Two event handlers space the four scroll buttons evenly when their panel
' resizes and tint the selected grid row from the active row's status cell. Each method catches
' its own exceptions and logs them with a distinct numeric code, so a failure leaves the form
' partly set up instead of throwing to the caller.
Partial Public Class frm_Skladiste_PRIMKA_EXT_Import
    Inherits System.Windows.Forms.Form



#Region "SET LANGUAGE"
    ''' <summary>
    ''' Only assigns text and doesn't touch layout or style, so it can be called again on its own to
    ''' refresh captions after the shared strings change.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Primka_Ext_Import_LblMain                       ' postavljanje naslova prozora
            lbl_headline.Text = frm_Primka_Ext_Import_LblMain

            lbl_stat_1.Text = str_PT_BROJ
            lbl_stat_2.Text = str_PT_DOBAVLJAC_NAZIV
            lbl_stat_3.Text = str_PT_DOBAVLJAC_ADRESA
            lbl_stat_4.Text = str_PT_DOBAVLJAC_MJESTO
            lbl_stat_5.Text = str_PT_DOBAVLJAC_OIB
            lbl_stat_6.Text = str_PT_DOBAVLJAC_IBAN

            lbl_stat_7.Text = str_PT_IZVOR
            lbl_stat_8.Text = str_PT_DATUM
            lbl_stat_9.Text = str_PT_DATUM_DOSPIJECA
            lbl_stat_10.Text = str_PT_DATUM_KNJIZENJA
            lbl_stat_11.Text = str_PT_DATUM_ISPORUKE

            ' The four note labels deliberately share one caption; each heads one of the note
            ' value labels styled in Display_GUI.
            lbl_stat_12.Text = str_PT_ZABILJESKA
            lbl_stat_13.Text = str_PT_ZABILJESKA
            lbl_stat_14.Text = str_PT_ZABILJESKA
            lbl_stat_15.Text = str_PT_ZABILJESKA

            lbl_stat_20.Text = str_PT_UKUPNO_VPC
            lbl_stat_21.Text = str_PT_UKUPNO_POV_NAK
            lbl_stat_22.Text = str_PT_UKUPNO_PDV
            lbl_stat_23.Text = str_PT_UKUPNO_MPC

            lbl_stat_24.Text = str_PT_BROJ_POVEZANIH_SIROVINA
            lbl_stat_25.Text = str_PT_BROJ_NEPOVEZANIH_SIROVINA

            UltraButton_Uvoz_BluePOS.Text = str_Btn_UVOZ_U_ZALNONOR
            UltraButton_Povezi.Text = str_Btn_POVEZI
            lab_F_options.Text = frm_Primka_Ext_Import_Fopt

        Catch ex As Exception : mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630603" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region

#Region "SET GUI"
    ''' <summary>
    ''' Static labels get the static style and value labels the main style, so a new label must be
    ''' added to the matching group to look consistent.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = Color.Black
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_11)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_12)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_13)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_14)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_15)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_20)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_21)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_22)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_23)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_24)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_25)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Source)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_naziv)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_adresa)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_mjesto)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_oib)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_iban)
            SET_GUI_FORMS_LABEL_MAIN(lbl_broj)

            SET_GUI_FORMS_LABEL_MAIN(lbl_datum)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum_dospijeca)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum_knjizenja)
            SET_GUI_FORMS_LABEL_MAIN(lbl_datum_isporuke)

            SET_GUI_FORMS_LABEL_MAIN(lbl_note_1)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note_2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note_3)
            SET_GUI_FORMS_LABEL_MAIN(lbl_note_4)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Source)

            SET_GUI_FORMS_LABEL_MAIN(lbl_Ukupno_VPC)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Ukupno_PDV)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Ukupno_POV_NAK)
            SET_GUI_FORMS_LABEL_MAIN(lbl_Ukupno_MPC)

            SET_GUI_FORMS_LABEL_MAIN(lbl_dob_povezano)
            SET_GUI_FORMS_LABEL_MAIN(lbl_count_mapirani)
            SET_GUI_FORMS_LABEL_MAIN(lbl_count_nemapirani)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Uvoz_BluePOS)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Povezi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On PC the grid fills the form and every touch button and both button panels are
            ' hidden. The options label stays visible because it is the only on-screen pointer to
            ' the available actions.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                UltraButton_Uvoz_BluePOS.Visible = False ' Just hide all buttons
                UltraButton_Povezi.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                ' SET Fopt function buttons if hidden!
                lab_F_options.Visible = True
            Else
                UltraButton_Uvoz_BluePOS.Visible = True ' just show all buttons
                UltraButton_Povezi.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options.Visible = False
            End If

        Catch ex As Exception : mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630604" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SET BUTTONS"

    ''' <summary>
    ''' Stacks the four scroll buttons top to bottom with a fixed gap between them. Together they
    ''' fill the panel's full height.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim num_buttons As Integer = 4

            Dim array_height As Integer = Panel_Buttons_UpDown.Height
            ' Subtracts the three gaps, then splits the rest by four. Example: height 400 and gap
            ' 10 give (400 - 30) / 4 = 92.5. CInt rounds half to even, so that becomes 92.
            Dim new_button_height As Integer = CInt((array_height - (num_buttons - 1) * var_RazmakIzmedjuBotuna) / num_buttons)
            ' Set Height
            UltraButton_page_up.Height = new_button_height
            UltraButton_up.Height = new_button_height
            UltraButton_down.Height = new_button_height
            UltraButton_page_down.Height = new_button_height
            ' Each button's Y position is its index times (height + gap), so the tops are 0, 102,
            ' 204 and 306 in the example.
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, new_button_height + var_RazmakIzmedjuBotuna) ' Razmak izmedju botuna height
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * new_button_height + 2 * var_RazmakIzmedjuBotuna)
            ' The last button is then stretched to the panel's bottom to absorb any rounding
            ' remainder. In the example it gets 400 - 306 = 94 instead of 92.
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * new_button_height + 3 * var_RazmakIzmedjuBotuna)
            ' Resize last
            UltraButton_page_down.Height = array_height - UltraButton_page_down.Location.Y

        Catch ex As Exception : mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630605" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region


#Region "OTHERS"

    ''' <summary>
    ''' Makes the selected-row highlight follow the status colour of whichever row becomes active.
    ''' If there is no active row or no pes_add_STATUS column, the exception is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
            ' The Override appearance applies to the whole layout, so every selected row takes
            ' this status colour, not only the active one.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Cells.Item("pes_add_STATUS").Appearance.ForeColor
        Catch ex As Exception : mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630606" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


End Class
