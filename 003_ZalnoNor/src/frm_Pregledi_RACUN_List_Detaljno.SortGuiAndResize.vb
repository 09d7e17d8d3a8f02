' Re-sorts and rebinds the invoice list grid, builds small lookup tables for the sort and print
' choices, styles the form's controls and lays out its button strips whenever their panels resize.
' RedisplayAndSort_DataSource_OnGrid reads SortBy_Index from var_CurrentObj, applies one column
' name to a fresh DataViewManager and two DataViews, stores and shows the matching description,
' then hands the manager to the grid. The sort captions in GetDatatable_REDOSLIJED use the same
' numbers 1 to 4 as that method's Case branches. Both resize handlers share the gap
' var_RazmakIzmedjuBotuna, and every method catches its own exceptions and logs them under a
' numeric code.
Option Strict On

Imports System.Data.SqlClient

Partial Public Class frm_Pregledi_RACUN_List_Detaljno
    Inherits System.Windows.Forms.Form



    '********************************************
    'RedisplayAndSort_DataSource_OnGrid
    '********************************************
    Public Sub RedisplayAndSort_DataSource_OnGrid()

        ' Any exception in the body skips the rebinding below, so the grid keeps whatever source
        ' it had before the call.
        Try


            ' A new manager is built over the dataset on each call, so sort settings from the
            ' previous manager do not carry over and must be set again by the Select below.
            CurrentDataViewManager = New DataViewManager(var_CurrentObj.ListaRacuna_DSet)

            ' An index outside 1 to 4 matches no branch: the new manager keeps its default
            ' unsorted settings, the description and label keep their old text, and the grid is
            ' still rebound below.
            Select Case var_CurrentObj.SortBy_Index

                Case 1
                    ' DataViewSettings.Item(0) is the view setting for the first table of the
                    ' dataset; the header and item DataViews are separate objects, so each gets
                    ' the same sort string to keep all three views in the same order.
                    CurrentDataViewManager.DataViewSettings.Item(0).Sort = "rz_broj"
                    var_CurrentObj.ListaRacuna_Zaglavlje_DView.Sort = "rz_broj"
                    var_CurrentObj.ListaRacuna_StavkeDetails_Dview.Sort = "rz_broj"

                    ' The stored description and the label text come from the same concatenation,
                    ' so they always match after a successful branch.
                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA

                Case 2
                    CurrentDataViewManager.DataViewSettings.Item(0).Sort = "np_name"
                    var_CurrentObj.ListaRacuna_Zaglavlje_DView.Sort = "np_name"
                    var_CurrentObj.ListaRacuna_StavkeDetails_Dview.Sort = "np_name"

                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA

                Case 3
                    CurrentDataViewManager.DataViewSettings.Item(0).Sort = "rz_iznos"
                    var_CurrentObj.ListaRacuna_Zaglavlje_DView.Sort = "rz_iznos"
                    var_CurrentObj.ListaRacuna_StavkeDetails_Dview.Sort = "rz_iznos"

                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS

                Case 4
                    CurrentDataViewManager.DataViewSettings.Item(0).Sort = "rz_pnp"
                    var_CurrentObj.ListaRacuna_Zaglavlje_DView.Sort = "rz_pnp"
                    var_CurrentObj.ListaRacuna_StavkeDetails_Dview.Sort = "rz_pnp"

                    var_CurrentObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_PNP
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_PNP

            End Select

            ' Binding happens only after the sort is set, so the grid receives rows already in the
            ' chosen order.
            Me.UltraGrid_Main.DataSource = Me.CurrentDataViewManager

        Catch ex As Exception
            mod_log_ErrorFileWrite("45810006" & vbNewLine & ex.ToString)
        End Try


    End Sub

    '*************************************************************
    'GetDatatable_REDOSLIJED function
    '*************************************************************
    Public Function GetDatatable_REDOSLIJED() As DataTable

        ' Builds a fresh table on each call; SortIndex 1 to 4 pairs each caption with the
        ' same-numbered Case in RedisplayAndSort_DataSource_OnGrid, so a new sort option needs
        ' both a row here and a branch there.
        Dim DT_LIST As New DataTable

        ' Rows.Add takes its values in column order, so every row must supply the integer index
        ' first and the caption second.
        DT_LIST.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        DT_LIST.Columns.Add("SortByName", Type.GetType("System.String"))

        DT_LIST.Rows.Add(1, str_SortBy_BROJEVI_RACUNA)
        DT_LIST.Rows.Add(2, str_SortBy_VRSTE_PLACANJA)
        DT_LIST.Rows.Add(3, str_SortBy_IZNOS)
        DT_LIST.Rows.Add(4, str_SortBy_PNP)

        Return DT_LIST

    End Function

    '*************************************************************
    'GetDatatable_PRINT_OPTIONS function
    '*************************************************************
    Public Function GetDatatable_PRINT_OPTIONS() As DataTable

        ' Same shape as the sort table: an integer id column followed by a display caption, with
        ' ids 1 and 2 for the two print choices.
        Dim DT_LIST As New DataTable

        DT_LIST.Columns.Add("PrintOptionID", Type.GetType("System.Int32"))
        DT_LIST.Columns.Add("PrintOptionName", Type.GetType("System.String"))

        DT_LIST.Rows.Add(1, frmPregDet_PrintOption_BezStavki)
        DT_LIST.Rows.Add(2, frmPregDet_PrintOption_SaStavkama)

        Return DT_LIST

    End Function


    '************************************************************************************************
    'DISPLAY GUI
    '************************************************************************************************
    Private Sub Display_GUI()

        Try


            ' Colours come from the shared ObjSkin_FORMS object, and each SET_GUI_FORMS_ helper
            ' styles one kind of control, grouped here by label role and by button.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main_description)
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_rest_description)
            SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_SortByDescription)

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat3)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat4)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_OSNOVICA)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PNP)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_TOTAL)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)


            Me.UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor


            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Search)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Prikaz)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_DetaljiRacuna)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_SviDetaljiListe)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_BezDetaljaListe)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PrikazZaglavlja)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            'UP DOWN
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            ' The PC program type hides both button panels and every on-screen button and shows
            ' the two F-option labels instead; any other type shows the buttons and hides those
            ' labels.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then


                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                ' Filling the three nested containers lets the grid take the space left by the
                ' hidden button panels.
                PanelMain2.Dock = DockStyle.Fill
                PanelGrid.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_Search.Visible = False

                Me.UltraButton_redoslijed.Visible = False
                Me.UltraButton_Prikaz.Visible = False

                Me.UltraButton_DetaljiRacuna.Visible = False
                Me.UltraButton_SviDetaljiListe.Visible = False
                Me.UltraButton_BezDetaljaListe.Visible = False
                Me.UltraButton_PrikazZaglavlja.Visible = False

                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else

                UltraButton_Search.Visible = True

                Me.UltraButton_redoslijed.Visible = True
                Me.UltraButton_Prikaz.Visible = True

                Me.UltraButton_DetaljiRacuna.Visible = True
                Me.UltraButton_SviDetaljiListe.Visible = True
                Me.UltraButton_BezDetaljaListe.Visible = True
                Me.UltraButton_PrikazZaglavlja.Visible = True

                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("45810007" & vbNewLine & ex.ToString)
        End Try


    End Sub


    '*******************************************
    'MOVE GRID
    '*******************************************
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try

            Dim BrojRedova As Integer = 4
            Dim Height As Integer = Me.Panel_Buttons_UpDown.Height

            ' Splits the panel height into four equal slots with three gaps between them; for
            ' height 433 and gap 10, (433 - 30) / 4 = 100.75 and CInt rounds it to 101.
            Dim RasporedOdredHeight As Integer = CInt((Height - (BrojRedova - 1) * var_RazmakIzmedjuBotuna) / BrojRedova)


            Me.UltraButton_page_up.Height = RasporedOdredHeight
            Me.UltraButton_up.Height = RasporedOdredHeight
            Me.UltraButton_down.Height = RasporedOdredHeight
            Me.UltraButton_page_down.Height = RasporedOdredHeight

            ' Only Y changes here; each button keeps its designer X position.
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, RasporedOdredHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * RasporedOdredHeight + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * RasporedOdredHeight + 3 * var_RazmakIzmedjuBotuna)
            ' With the numbers above the last button starts at 333, so its height becomes 433 -
            ' 333 = 100, taking up whatever the rounding left over and ending exactly at the
            ' panel's bottom edge.
            Me.UltraButton_page_down.Height = Height - Me.UltraButton_page_down.Location.Y


        Catch ex As Exception
            mod_log_ErrorFileWrite("458105548" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize

        Try


            Dim BrojKolona As Integer = 9
            Dim Width As Integer = Me.Panel_Bottom_Buttons.Width

            ' Nine equal columns with eight gaps; for width 980 and gap 10, (980 - 80) / 9 = 100,
            ' giving left edges 0, 110, 220 and on up to 880.
            Dim RasporedOdredWidth As Integer = CInt((Width - (BrojKolona - 1) * var_RazmakIzmedjuBotuna) / BrojKolona)

            Me.UltraButton_redoslijed.Width = RasporedOdredWidth
            Me.UltraButton_Prikaz.Width = RasporedOdredWidth
            Me.UltraButton_Search.Width = RasporedOdredWidth

            Me.UltraButton_DetaljiRacuna.Width = RasporedOdredWidth
            Me.UltraButton_SviDetaljiListe.Width = RasporedOdredWidth
            Me.UltraButton_BezDetaljaListe.Width = RasporedOdredWidth
            Me.UltraButton_PrikazZaglavlja.Width = RasporedOdredWidth

            Me.UltraButton_Tisak.Width = RasporedOdredWidth
            Me.UltraButton_Cancel.Width = RasporedOdredWidth

            ' Left to right the order is redoslijed, Prikaz, the four detail and header buttons,
            ' then Search, Tisak and Cancel, so Search sits seventh even though its width is set
            ' with the first group; Y positions are kept.
            Me.UltraButton_redoslijed.Location = New Point(0, Me.UltraButton_redoslijed.Location.Y)
            Me.UltraButton_Prikaz.Location = New Point(RasporedOdredWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_Prikaz.Location.Y)

            Me.UltraButton_DetaljiRacuna.Location = New Point(2 * RasporedOdredWidth + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_DetaljiRacuna.Location.Y)
            Me.UltraButton_SviDetaljiListe.Location = New Point(3 * RasporedOdredWidth + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_SviDetaljiListe.Location.Y)
            Me.UltraButton_BezDetaljaListe.Location = New Point(4 * RasporedOdredWidth + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_BezDetaljaListe.Location.Y)
            Me.UltraButton_PrikazZaglavlja.Location = New Point(5 * RasporedOdredWidth + 5 * var_RazmakIzmedjuBotuna, Me.UltraButton_PrikazZaglavlja.Location.Y)

            Me.UltraButton_Search.Location = New Point(6 * RasporedOdredWidth + 6 * var_RazmakIzmedjuBotuna, Me.UltraButton_Search.Location.Y)

            Me.UltraButton_Tisak.Location = New Point(7 * RasporedOdredWidth + 7 * var_RazmakIzmedjuBotuna, Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(8 * RasporedOdredWidth + 8 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' With the numbers above Cancel starts at 880 and gets width 980 - 880 = 100, so
            ' rounding slack lands on the last button and the row ends at the panel's right edge.
            Me.UltraButton_Cancel.Width = Width - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("458105549" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            ' Marks the newly active row as selected so the selection highlight follows keyboard
            ' or button navigation; if ActiveRow were Nothing the resulting exception is caught
            ' and logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("45810021" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
