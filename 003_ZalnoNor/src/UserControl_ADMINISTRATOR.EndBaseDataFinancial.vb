' Each EndOption method finishes one menu option by taking a result that other code has already
' stored in this control's Param_Output slot (and, for a few reports, Param_Output_2 or
' Param_Input_3), passing it to a matching list or report form, and showing that form modally.
' None of them loads data, so whatever fills those slots must run first, and the slot must hold
' the type the method expects. The first group opens base-data list forms and the second opens
' financial reports, where each daily and period pair uses the same form and setter. Any failure
' is rethrown with a numeric tag prefixed to its message.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class UserControl_ADMINISTRATOR
    Inherits UserControl

    ''' <summary>
    ''' Opens frm_Osnovno_SIROVINE_List over the cls_osn_SIROVINA_List found in Param_Output.
    ''' ShowDialog blocks until the user closes the form, so the method returns only after that.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_SIROVINE()
        Try
            Dim obj_Returned_Value As cls_osn_SIROVINA_List
            ' Param_Output must already hold a cls_osn_SIROVINA_List. If it holds something else,
            ' the conversion throws, and the Catch below rewraps the error.
            obj_Returned_Value = Param_Output
            Dim Forma As New frm_Osnovno_SIROVINE_List
            Forma.SetData(obj_Returned_Value)
            Forma.ShowDialog()
            ' The form is released here once its modal dialog has returned.
            Forma.Dispose()
        Catch ex As Exception
            ' The new exception carries the tag, a line break and the caught message, with the
            ' caught exception's InnerException as its own inner exception. Most methods here use
            ' a tag that no other method uses, so the tag points to the option that failed.
            Throw New Exception("Throw...55880001" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the same cls_osn_SIROVINAEXT_List type as the next method but opens
    ''' frm_Osnovno_SIROVINEEXT_POVEZNICE_List. One loaded list can therefore back either form; only
    ''' the form that is opened differs.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_SIR_EXT_SIROVINE()
        Try
            Dim obj_Returned_Value As cls_osn_SIROVINAEXT_List
            obj_Returned_Value = Param_Output
            Dim Forma As New frm_Osnovno_SIROVINEEXT_POVEZNICE_List
            Forma.SetData(obj_Returned_Value)
            Forma.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55887441" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Opens frm_Osnovno_SIROVINEEXT_List over the cls_osn_SIROVINAEXT_List held in Param_Output.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_SIR_EXT_EXTERNAL()
        Try
            Dim obj_Returned_Value As cls_osn_SIROVINAEXT_List
            obj_Returned_Value = Param_Output
            Dim Forma As New frm_Osnovno_SIROVINEEXT_List
            Forma.SetData(obj_Returned_Value)
            Forma.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...558856231" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Param_Output must hold a cls_osn_KONOBAR_List, which is passed whole to
    ''' frm_Osnovno_KONOBARI_List through SetData.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_KONOBARI()
        Try
            Dim obj_Returned_Value As cls_osn_KONOBAR_List
            obj_Returned_Value = Param_Output
            Dim Forma As New frm_Osnovno_KONOBARI_List
            Forma.SetData(obj_Returned_Value)
            Forma.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880003" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the cls_osn_DOBAVLJAC_List in Param_Output to frm_Osnovno_DOBAVLJACI_List and waits
    ''' for the dialog to close.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_DOBAVLJACI()
        Try
            Dim obj_Returned_Value As cls_osn_DOBAVLJAC_List
            obj_Returned_Value = Param_Output
            Dim Forma As New frm_Osnovno_DOBAVLJACI_List
            Forma.SetData(obj_Returned_Value)
            Forma.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880004" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the cls_osn_TVRTKA_List in Param_Output to frm_Osnovno_TVRTKE_List and waits for the
    ''' dialog to close.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_TVRTKE()
        Try
            Dim obj_Returned_Value As cls_osn_TVRTKA_List
            obj_Returned_Value = Param_Output
            Dim Forma As New frm_Osnovno_TVRTKE_List
            Forma.SetData(obj_Returned_Value)
            Forma.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880005" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' The form is frm_Osnovno_NARUCITELJI_List, but the value it expects in Param_Output is a
    ''' cls_osn_OSOBA_List, not a type named after the form.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_NARUCITELJI()
        Try
            Dim obj_Returned_Value As cls_osn_OSOBA_List
            obj_Returned_Value = Param_Output
            Dim Forma As New frm_Osnovno_NARUCITELJI_List
            Forma.SetData(obj_Returned_Value)
            Forma.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880006" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Only one table of the cls_osn_ARTIKLI_NAPOMENE object reaches the form:
    ''' DTable_NAPOMENE_With_Artikli_Count. The rest of the object stays unused here.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_NAPOMENE_LIST()
        Try
            Dim obj_Returned_Value As cls_osn_ARTIKLI_NAPOMENE
            obj_Returned_Value = Param_Output
            Dim Forma As New frm_Osnovno_NAPOMENE_List
            ' A Nothing in Param_Output fails at this member access, before any form is shown.
            Forma.SetData(obj_Returned_Value.DTable_NAPOMENE_With_Artikli_Count)
            Forma.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55884556" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the same cls_osn_ARTIKLI_NAPOMENE type as the method above but passes its other table,
    ''' DTable_ARTIKLI_With_Napomene_Count. One loaded object can therefore serve both views.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_NAPOMENE_ARTIKLI()
        Try
            Dim obj_Returned_Value As cls_osn_ARTIKLI_NAPOMENE
            obj_Returned_Value = Param_Output
            Dim Forma As New frm_Osnovno_NAPOMENE_ARTIKLI_List
            Forma.SetData(obj_Returned_Value.DTable_ARTIKLI_With_Napomene_Count)
            Forma.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...558842226" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Param_Output must be a plain DataTable here rather than a list class.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_NARUDZBE_SLIJEDOVI()
        Try
            Dim obj_Returned_Value As DataTable
            obj_Returned_Value = Param_Output
            Dim frm As New frm_Osnovno_SLIJEDOVI_List
            ' Setdata and SetData name the same member, because Visual Basic identifiers are not
            ' case-sensitive.
            frm.Setdata(obj_Returned_Value)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...56644422" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Param_Output must be a plain DataTable. It goes unchanged to frm_Osnovno_GRUPE_PDV_List.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_PDV_GRUPE()
        Try
            Dim obj_Returned_Value As DataTable
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Osnovno_GRUPE_PDV_List
            FRM.SetData(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880007" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Same shape as the method above: a DataTable from Param_Output goes to
    ''' frm_Osnovno_GRUPE_PNP_List.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_PNP_GRUPE()
        Try
            Dim obj_Returned_Value As DataTable
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Osnovno_GRUPE_PNP_List
            FRM.SetData(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880008" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike most list options, this one fills the form through FillGridWithData. It passes the
    ''' object's DTable_TOUCHSCREEN_GRUPE table, not the whole
    ''' cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_TOUCH_SCREEN_GRUPE()
        Try
            Dim obj_Returned_Value As cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List
            obj_Returned_Value = Param_Output
            Dim frm As New frm_Osnovno_GRUPE_TOUCH_List
            frm.FillGridWithData(obj_Returned_Value.DTable_TOUCHSCREEN_GRUPE)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55810228" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Passes the cls_osn_SMJENA_List in Param_Output whole to frm_Osnovno_SMJENE_List. The same
    ''' list type is read from Param_Input_3 by the two shift reports near the end of this class.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_SMJENE()
        Try
            Dim obj_Returned_Value As cls_osn_SMJENA_List
            obj_Returned_Value = Param_Output
            Dim frm As New frm_Osnovno_SMJENE_List
            frm.SetData(obj_Returned_Value)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55818828" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Param_Output must hold a cls_osn_GRUPA_ARTIKALA_List for frm_Osnovno_GRUPE_ARTIKALA_List.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_GRUPE_ARTIKALA()
        Try
            Dim obj_Returned_Value As cls_osn_GRUPA_ARTIKALA_List
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Osnovno_GRUPE_ARTIKALA_List
            FRM.SetData(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880009" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' Param_Output must hold a cls_osn_GRUPA_SIROVINA_List for frm_Osnovno_GRUPE_SIROVINE_List.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_GRUPE_SIROVINA()
        Try
            Dim obj_Returned_Value As cls_osn_GRUPA_SIROVINA_List
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Osnovno_GRUPE_SIROVINE_List
            FRM.SetData(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880010" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' The DataTable from Param_Output goes straight into the form's grid through FillGridWithData,
    ''' not SetData.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_STOLOVI()
        Try
            Dim obj_Returned_Value As DataTable
            obj_Returned_Value = Param_Output
            Dim frm As New frm_Osnovno_STOLOVI_List
            frm.FillGridWithData(obj_Returned_Value)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880011" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' Param_Output must be a DataTable, which is handed to frm_Osnovno_NACINI_PLACANJA_List.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_NACINI_PLACANJA()
        Try
            Dim obj_Returned_Value As DataTable
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Osnovno_NACINI_PLACANJA_List
            FRM.SetData(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880012" & vbNewLine & ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' Param_Output must be a DataTable, which is handed to frm_Osnovno_MJESTA_OTPREME_List.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_MJESTA_OTPREME()
        Try
            Dim obj_Returned_Value As DataTable
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Osnovno_MJESTA_OTPREME_List
            FRM.SetData(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880013" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Param_Output must be a DataTable, which is handed to frm_Osnovno_MJESTA_IZDAVANJA_List.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_MJESTA_IZDAVANJA()
        Try
            Dim obj_Returned_Value As DataTable
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Osnovno_MJESTA_IZDAVANJA_List
            FRM.SetData(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55880014" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Like the method for frm_Osnovno_STOLOVI_List, this fills the grid through FillGridWithData
    ''' with the DataTable from Param_Output.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_TERASE()
        Try
            Dim obj_Returned_Value As DataTable
            obj_Returned_Value = Param_Output
            Dim frm As New frm_Osnovno_TERASE_List
            frm.FillGridWithData(obj_Returned_Value)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...558854311" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the plain list options, this method checks its data before opening the form.
    ''' </summary>
    Public Sub EndOption_OSN_PODACI_TERASE_STOLOVI()
        Try
            Dim obj_Returned_Value As cls_osn_TERASE_STOLOVI_List
            obj_Returned_Value = Param_Output

            ' If Terase_Dtable has no rows, the editor never opens. For example, with 0 rows the
            ' error box shows str_UC_Admin_MsgBox_NemaTerase, is disposed, and Exit Sub leaves the
            ' Try block at once. With 1 or more rows, execution continues to the form.
            If obj_Returned_Value.Terase_Dtable.Rows.Count = 0 Then
                Dim Msg As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_NemaTerase, Enum_MessageBox.MSG_ERROR)
                Msg.ShowDialog()
                Msg.Dispose()
                Exit Sub
            End If

            ' This form's constructor also needs varConfig_RAD_OSNOVNO, a member of this class, so
            ' that value must be set before the option runs.
            Dim frm As New frm_Osnovno_TERASE_STOLOVI(varConfig_RAD_OSNOVNO)
            frm.SetData(obj_Returned_Value)
            frm.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...6345633" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Starts the financial reports. The daily basic report passes its cls_izvj_Fin_OSNOVNO to
    ''' frm_Izvj_Fin_OSNOVNO through SetData_FINANC_OSNOVNO, the same form and setter the period
    ''' variant uses.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_OSNOVNO()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_OSNOVNO
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_OSNOVNO
            FRM.SetData_FINANC_OSNOVNO(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886120" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' frm_Izvj_Fin_DETALJNO serves many reports. Which SetData_FINANC_* method is called decides
    ''' what data it receives; here it is the cls_izvj_Fin_KONOBARI result.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KONOBARI
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_KONOBARIMA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886121" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' This report needs two results: the per-waiter payment data from Param_Output and a
    ''' cls_izvj_Fin_VRSTE_PLACANJA from Param_Output_2. Both slots must be filled before the call.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA_PLACANJA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KONOBARI_PLACANJA
            Dim obj_Returned_Value_VrstePlacanja As cls_izvj_Fin_VRSTE_PLACANJA
            obj_Returned_Value = Param_Output
            obj_Returned_Value_VrstePlacanja = Param_Output_2

            Dim FRM As New frm_Izvj_Fin_KONOBARI_PLACANJA
            ' The two values go to the form together in one SetData call, in this order.
            FRM.SetData(obj_Returned_Value, obj_Returned_Value_VrstePlacanja)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...329700013" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the cls_izvj_Fin_GRUPE_ARTIKALA result to the shared detail form through
    ''' SetData_FINANC_PO_GRUPAMA_ARTIKALA.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_GRUPAMA_ARTIKALA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_GRUPE_ARTIKALA
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_GRUPAMA_ARTIKALA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886123" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the cls_izvj_Fin_KATEGORIJA_ARTIKALA result to the shared detail form through
    ''' SetData_FINANC_PO_KATEGORIJAMA_ARTIKALA.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KATEGORIJAMA_ARTIKALA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KATEGORIJA_ARTIKALA
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_KATEGORIJAMA_ARTIKALA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886122" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Here the cls_izvj_Fin_VRSTE_PLACANJA arrives through Param_Output alone, not as the second
    ''' slot it fills in the paired payment reports.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_VRSTE_PLACANJA
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_VRSTAMA_PLACANJA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886124" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the cls_izvj_Fin_VRSTE_PLACANJA_POREZI result to the shared detail form through its
    ''' own tax-variant setter.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA_POREZI()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_VRSTE_PLACANJA_POREZI
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_VRSTAMA_PLACANJA_POREZI(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...355344424" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the cls_izvj_Fin_KASE result to the shared detail form through
    ''' SetData_FINANC_PO_KASAMA.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KASE
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_KASAMA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...558861205" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the two-slot waiter payment report, but reads a cls_izvj_Fin_KASE_PLACANJA from
    ''' Param_Output and opens frm_Izvj_Fin_KASE_PLACANJA.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA_PLACANJA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KASE_PLACANJA
            Dim obj_Returned_Value_VrstePlacanja As cls_izvj_Fin_VRSTE_PLACANJA
            obj_Returned_Value = Param_Output
            obj_Returned_Value_VrstePlacanja = Param_Output_2

            Dim FRM As New frm_Izvj_Fin_KASE_PLACANJA
            FRM.SetData(obj_Returned_Value, obj_Returned_Value_VrstePlacanja)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...329700013" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Before using the report result, this method checks the shift list held in Param_Input_3.
    ''' That list decides whether the report may open at all.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENAMA()
        Try

            Dim obj_Returned_Value_src As cls_osn_SMJENA_List
            obj_Returned_Value_src = Param_Input_3
            ' With 0 shift rows, the error box shows str_UC_Admin_MsgBox_NO_SMJENA and the method
            ' exits without reading Param_Output. With at least one row, the cls_izvj_Fin_SMJENE
            ' result is shown.
            If obj_Returned_Value_src.Lista_DTable.Rows.Count = 0 Then
                Dim Msg As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_NO_SMJENA, Enum_MessageBox.MSG_ERROR)
                Msg.ShowDialog()
                Exit Sub
            End If

            ' Only reached when at least one shift exists; the result then goes to the shared
            ' detail form through SetData_FINANC_PO_SMJENAMA.
            Dim obj_Returned_Value As cls_izvj_Fin_SMJENE
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_SMJENAMA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...543322205" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same result types and form as the daily per-waiter payment report, so Param_Output
    ''' and Param_Output_2 must both be set. The two methods differ only in their error tag.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENI_KONOBARIMA_PLACANJA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KONOBARI_PLACANJA
            Dim obj_Returned_Value_VrstePlacanja As cls_izvj_Fin_VRSTE_PLACANJA
            obj_Returned_Value = Param_Output
            obj_Returned_Value_VrstePlacanja = Param_Output_2

            Dim FRM As New frm_Izvj_Fin_KONOBARI_PLACANJA
            FRM.SetData(obj_Returned_Value, obj_Returned_Value_VrstePlacanja)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...32454243" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the cls_izvj_Fin_NAPOJNICE result to its own form, frm_Izvj_Fin_NAPOJNICE, rather
    ''' than to the shared detail form.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_NAPOJNICE
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_NAPOJNICE
            FRM.SetData(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...567657439" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' The per-waiter variant expects a cls_izvj_Fin_KONOBAR_NAPOJNICE and opens
    ''' frm_Izvj_Fin_NAPOJNICE_Konobar.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE_KONOBAR()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KONOBAR_NAPOJNICE
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_NAPOJNICE_Konobar
            FRM.SetData(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...567757439" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Period reports repeat the daily ones with the same types, forms and setters. The only
    ''' difference here is the error tag, so any difference in the period covered must already be in
    ''' the data placed in Param_Output.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_OSNOVNO()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_OSNOVNO
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_OSNOVNO
            FRM.SetData_FINANC_OSNOVNO(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886127" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Period per-waiter report, built the same way as its daily counterpart.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KONOBARI
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_KONOBARIMA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886128" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Needs both Param_Output and Param_Output_2 filled, as in the daily per-waiter payment
    ''' report.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KONOBARI_PLACANJA
            Dim obj_Returned_Value_VrstePlacanja As cls_izvj_Fin_VRSTE_PLACANJA
            obj_Returned_Value = Param_Output
            obj_Returned_Value_VrstePlacanja = Param_Output_2

            Dim FRM As New frm_Izvj_Fin_KONOBARI_PLACANJA
            FRM.SetData(obj_Returned_Value, obj_Returned_Value_VrstePlacanja)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...329700024" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Period report by article group, through the same setter as its daily counterpart.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_GRUPE_ARTIKALA
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_GRUPAMA_ARTIKALA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886130" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Period report by article category, through the same setter as its daily counterpart.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KATEGORIJA_ARTIKALA
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_KATEGORIJAMA_ARTIKALA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886129" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Period report by payment type, through the same setter as its daily counterpart.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_VRSTE_PLACANJA
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_VRSTAMA_PLACANJA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886131" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Period tax report by payment type, through the same setter as its daily counterpart.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA_POREZI()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_VRSTE_PLACANJA_POREZI
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_VRSTAMA_PLACANJA_POREZI(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...8756566631" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Period report per cash register, through the same setter as its daily counterpart.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KASE
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_KASAMA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886132" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Two-slot period report per cash register with payment types, built like its daily
    ''' counterpart.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA_PLACANJA()
        Try
            Dim obj_Returned_Value As cls_izvj_Fin_KASE_PLACANJA
            Dim obj_Returned_Value_VrstePlacanja As cls_izvj_Fin_VRSTE_PLACANJA
            obj_Returned_Value = Param_Output
            obj_Returned_Value_VrstePlacanja = Param_Output_2

            Dim FRM As New frm_Izvj_Fin_KASE_PLACANJA
            FRM.SetData(obj_Returned_Value, obj_Returned_Value_VrstePlacanja)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...329700013" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same empty-shift guard on Param_Input_3 as the daily shift report. A shift list
    ''' with 0 rows stops the method before the detail form is created.
    ''' </summary>
    Public Sub EndOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENAMA()
        Try

            Dim obj_Returned_Value_src As cls_osn_SMJENA_List
            obj_Returned_Value_src = Param_Input_3
            If obj_Returned_Value_src.Lista_DTable.Rows.Count = 0 Then
                Dim Msg As New frm_Pub_MESSAGEBOX(str_UC_Admin_MsgBox_NO_SMJENA, Enum_MessageBox.MSG_ERROR)
                Msg.ShowDialog()
                Exit Sub
            End If

            Dim obj_Returned_Value As cls_izvj_Fin_SMJENE
            obj_Returned_Value = Param_Output
            Dim FRM As New frm_Izvj_Fin_DETALJNO
            FRM.SetData_FINANC_PO_SMJENAMA(obj_Returned_Value)
            FRM.ShowDialog()
        Catch ex As Exception
            Throw New Exception("Throw...55886132" & vbNewLine & ex.Message, ex.InnerException)
        End Try
    End Sub
End Class
