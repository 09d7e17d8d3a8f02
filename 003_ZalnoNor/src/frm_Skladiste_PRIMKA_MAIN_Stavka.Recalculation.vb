' Recomputes the purchase-receipt line's prices, VAT, deposit fee, discount and totals after one
' text box changes, then passes the result to SetData. The name of the changed box picks which
' value is taken as given and which are derived from it: unit net price, base price with discount,
' quantity, total base or total gross. All branches work on the shared CurrentObject and read the
' VAT group and quantity first. Set_NabavnaCijena_Osnovno_From_Netto must run after the unit net
' price is final and before the discount amount is computed.
Partial Public Class frm_Skladiste_PRIMKA_MAIN_Stavka
    Inherits System.Windows.Forms.Form

    Public Sub Recalculate_And_Reload_Data(ByVal inObj As TextBox)
        Try
            ' The per-unit deposit fee is read from its label on every call, but only the quantity
            ' branch uses it, to rebuild the total fee.
            v_JedPovNak = mod_convert_data_STRING_To_DOUBLE(lbl_sir_pov_nak.Text)

            ' The VAT group and quantity are refreshed before any branch, so every formula below
            ' uses the values now on the form.
            CurrentObject.PDV_Grupa_Name = txt_kup_pdv_grupa.Text
            CurrentObject.PDV_Grupa_ID = mod_convert_data_STRING_To_INTEGER(lbl_kup_pdv_ID.Text)
            CurrentObject.PDV_Grupa_Postotak = mod_convert_data_STRING_To_DOUBLE(lbl_kup_pdv_postotak.Text)

            CurrentObject.Kolicina = mod_convert_data_STRING_To_DOUBLE(txt_kupljena_kolicina.Text)


            ' Unit net price is the given value here. The base price is derived backwards from it,
            ' and the total deposit fee is taken as typed.
            If inObj.Name = "txt_jed_cijena_netto" Or inObj.Name = "txt_kup_pdv_grupa" Or inObj.Name = "txt_tot_pov_nak" Then
                CurrentObject.jed_NabavnaCijena_Netto = mod_convert_data_STRING_To_DOUBLE(txt_jed_cijena_netto.Text)
                CurrentObject.Rabat_Postotak = mod_convert_data_STRING_To_DOUBLE(txt_kup_rabat_posto.Text)
                CurrentObject.Ukupno_POVRATNA_NAKNADA = mod_convert_data_STRING_To_DOUBLE(txt_tot_pov_nak.Text)

                CurrentObject.Ukupno_OSNOVICA = CurrentObject.jed_NabavnaCijena_Netto * CurrentObject.Kolicina
                ' The base is rounded before VAT is taken from it, so VAT is computed on the
                ' two-decimal amount. The gross is then a plain sum of already-rounded parts.
                CurrentObject.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)
                CurrentObject.Ukupno_PDV = mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA * CurrentObject.PDV_Grupa_Postotak / 100, 2)
                CurrentObject.Ukupno_BRUTO = CurrentObject.Ukupno_OSNOVICA + CurrentObject.Ukupno_PDV + CurrentObject.Ukupno_POVRATNA_NAKNADA

                ' This must come before the discount amount, which subtracts the net price from
                ' the base price it sets.
                Set_NabavnaCijena_Osnovno_From_Netto()
                CurrentObject.jed_PDV_iznos = mod_public_ROUND_DOUBLE(CurrentObject.jed_NabavnaCijena_Netto * CurrentObject.PDV_Grupa_Postotak / 100, 2)
                CurrentObject.jed_NabavnaCijena_Bruto = CurrentObject.jed_NabavnaCijena_Netto + CurrentObject.jed_PDV_iznos + CurrentObject.SirovinaObj.PovratnaNaknada

                ' The per-unit discount is left unrounded. Only its total over the quantity is
                ' rounded to two decimals.
                CurrentObject.Rabat_Iznos = CurrentObject.NabavnaCijena_Osnovno - CurrentObject.jed_NabavnaCijena_Netto
                CurrentObject.Ukupno_RABAT = mod_public_ROUND_DOUBLE(CurrentObject.Rabat_Iznos * CurrentObject.Kolicina, 2)

            ElseIf inObj.Name = "txt_osnovna_nab_cijena" Or inObj.Name = "txt_kup_rabat_posto" Then

                ' Base price and discount percent are the given values here, and the net price
                ' follows from them. Example: base 100, discount 10 gives net 90.00. With quantity
                ' 3 at 25% VAT, the base is 270.00, VAT is 67.50 and the gross is 337.50 plus the
                ' fee. The discount is 10 per unit, 30.00 in total.
                CurrentObject.NabavnaCijena_Osnovno = mod_convert_data_STRING_To_DOUBLE(txt_osnovna_nab_cijena.Text)
                CurrentObject.Rabat_Postotak = mod_convert_data_STRING_To_DOUBLE(txt_kup_rabat_posto.Text)
                CurrentObject.jed_NabavnaCijena_Netto = mod_public_ROUND_DOUBLE(CurrentObject.NabavnaCijena_Osnovno - (CurrentObject.NabavnaCijena_Osnovno * CurrentObject.Rabat_Postotak / 100), 2)
                CurrentObject.Ukupno_POVRATNA_NAKNADA = mod_convert_data_STRING_To_DOUBLE(txt_tot_pov_nak.Text)

                CurrentObject.Ukupno_OSNOVICA = CurrentObject.jed_NabavnaCijena_Netto * CurrentObject.Kolicina
                CurrentObject.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)
                CurrentObject.Ukupno_PDV = mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA * CurrentObject.PDV_Grupa_Postotak / 100, 2)
                CurrentObject.Ukupno_BRUTO = CurrentObject.Ukupno_OSNOVICA + CurrentObject.Ukupno_PDV + CurrentObject.Ukupno_POVRATNA_NAKNADA

                CurrentObject.jed_PDV_iznos = mod_public_ROUND_DOUBLE(CurrentObject.jed_NabavnaCijena_Netto * CurrentObject.PDV_Grupa_Postotak / 100, 2)
                CurrentObject.jed_NabavnaCijena_Bruto = CurrentObject.jed_NabavnaCijena_Netto + CurrentObject.jed_PDV_iznos + CurrentObject.SirovinaObj.PovratnaNaknada

                CurrentObject.Rabat_Iznos = CurrentObject.NabavnaCijena_Osnovno - CurrentObject.jed_NabavnaCijena_Netto
                CurrentObject.Ukupno_RABAT = mod_public_ROUND_DOUBLE(CurrentObject.Rabat_Iznos * CurrentObject.Kolicina, 2)

            ElseIf inObj.Name = "txt_kupljena_kolicina" Then
                CurrentObject.jed_NabavnaCijena_Netto = mod_convert_data_STRING_To_DOUBLE(txt_jed_cijena_netto.Text)
                CurrentObject.Rabat_Postotak = mod_convert_data_STRING_To_DOUBLE(txt_kup_rabat_posto.Text)
                ' Only this branch recomputes the total deposit fee, as the unit fee times the new
                ' quantity. The other branches take the total as typed.
                CurrentObject.Ukupno_POVRATNA_NAKNADA = mod_public_ROUND_DOUBLE(v_JedPovNak * CurrentObject.Kolicina, 2)

                CurrentObject.Ukupno_OSNOVICA = CurrentObject.jed_NabavnaCijena_Netto * CurrentObject.Kolicina
                CurrentObject.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)
                CurrentObject.Ukupno_PDV = mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA * CurrentObject.PDV_Grupa_Postotak / 100, 2)
                CurrentObject.Ukupno_BRUTO = CurrentObject.Ukupno_OSNOVICA + CurrentObject.Ukupno_PDV + CurrentObject.Ukupno_POVRATNA_NAKNADA

                CurrentObject.jed_PDV_iznos = mod_public_ROUND_DOUBLE(CurrentObject.jed_NabavnaCijena_Netto * CurrentObject.PDV_Grupa_Postotak / 100, 2)
                CurrentObject.jed_NabavnaCijena_Bruto = CurrentObject.jed_NabavnaCijena_Netto + CurrentObject.jed_PDV_iznos + CurrentObject.SirovinaObj.PovratnaNaknada

                ' Here the base price is derived after the unit gross, and still before the
                ' discount amount that depends on it.
                Set_NabavnaCijena_Osnovno_From_Netto()
                CurrentObject.Rabat_Iznos = CurrentObject.NabavnaCijena_Osnovno - CurrentObject.jed_NabavnaCijena_Netto
                CurrentObject.Ukupno_RABAT = mod_public_ROUND_DOUBLE(CurrentObject.Rabat_Iznos * CurrentObject.Kolicina, 2)

            ElseIf inObj.Name = "txt_tot_osnovica" Then
                CurrentObject.Rabat_Postotak = mod_convert_data_STRING_To_DOUBLE(txt_kup_rabat_posto.Text)
                CurrentObject.Ukupno_POVRATNA_NAKNADA = mod_convert_data_STRING_To_DOUBLE(txt_tot_pov_nak.Text)
                ' The typed total base drives this branch, and the unit net price is worked back
                ' from it.
                CurrentObject.Ukupno_OSNOVICA = mod_convert_data_STRING_To_DOUBLE(txt_tot_osnovica.Text)
                CurrentObject.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)

                CurrentObject.Ukupno_PDV = mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA * CurrentObject.PDV_Grupa_Postotak / 100, 2)
                CurrentObject.Ukupno_BRUTO = CurrentObject.Ukupno_OSNOVICA + CurrentObject.Ukupno_PDV + CurrentObject.Ukupno_POVRATNA_NAKNADA

                If CurrentObject.Kolicina <> 0 Then
                    ' The unit net price is the total divided by the quantity. Example: 100.00 / 3
                    ' gives 33.33, and the total is not recomputed from that rounded unit price.
                    ' With zero quantity the earlier net price is kept.
                    CurrentObject.jed_NabavnaCijena_Netto = mod_public_ROUND_DOUBLE((CurrentObject.Ukupno_OSNOVICA / CurrentObject.Kolicina), 2)
                Else
                    CurrentObject.jed_NabavnaCijena_Netto = CurrentObject.jed_NabavnaCijena_Netto
                End If

                CurrentObject.jed_PDV_iznos = mod_public_ROUND_DOUBLE(CurrentObject.jed_NabavnaCijena_Netto * CurrentObject.PDV_Grupa_Postotak / 100, 2)
                CurrentObject.jed_NabavnaCijena_Bruto = CurrentObject.jed_NabavnaCijena_Netto + CurrentObject.jed_PDV_iznos + CurrentObject.SirovinaObj.PovratnaNaknada

                Set_NabavnaCijena_Osnovno_From_Netto()

                CurrentObject.Rabat_Iznos = CurrentObject.NabavnaCijena_Osnovno - CurrentObject.jed_NabavnaCijena_Netto
                CurrentObject.Ukupno_RABAT = mod_public_ROUND_DOUBLE(CurrentObject.Rabat_Iznos * CurrentObject.Kolicina, 2)

            ElseIf inObj.Name = "txt_tot_ukupno" Then
                CurrentObject.Rabat_Postotak = mod_convert_data_STRING_To_DOUBLE(txt_kup_rabat_posto.Text)
                ' The typed grand total drives this branch. The deposit fee is removed before VAT
                ' is extracted from what remains.
                CurrentObject.Ukupno_BRUTO = mod_convert_data_STRING_To_DOUBLE(txt_tot_ukupno.Text)
                CurrentObject.Ukupno_POVRATNA_NAKNADA = mod_convert_data_STRING_To_DOUBLE(txt_tot_pov_nak.Text)

                ' VAT is extracted from a VAT-inclusive amount as amount * p / (100 + p). Example:
                ' gross 127.00, fee 2.00, VAT 25% gives 125 * 25 / 125 = 25.00 VAT. The base is
                ' then 127 - 25 - 2 = 100.00.
                CurrentObject.Ukupno_PDV = mod_public_ROUND_DOUBLE(((CurrentObject.Ukupno_BRUTO - CurrentObject.Ukupno_POVRATNA_NAKNADA) * CurrentObject.PDV_Grupa_Postotak) / (100 + CurrentObject.PDV_Grupa_Postotak), 2)
                CurrentObject.Ukupno_OSNOVICA = CurrentObject.Ukupno_BRUTO - CurrentObject.Ukupno_PDV - CurrentObject.Ukupno_POVRATNA_NAKNADA
                CurrentObject.Ukupno_OSNOVICA = mod_public_ROUND_DOUBLE(CurrentObject.Ukupno_OSNOVICA, 2)

                If CurrentObject.Kolicina <> 0 Then
                    ' Continuing the example with quantity 4: the unit net price is 25.00 and the
                    ' unit VAT is 6.25. With zero quantity the earlier net price is kept.
                    CurrentObject.jed_NabavnaCijena_Netto = mod_public_ROUND_DOUBLE((CurrentObject.Ukupno_OSNOVICA / CurrentObject.Kolicina), 2)
                Else
                    CurrentObject.jed_NabavnaCijena_Netto = CurrentObject.jed_NabavnaCijena_Netto
                End If

                CurrentObject.jed_PDV_iznos = mod_public_ROUND_DOUBLE(CurrentObject.jed_NabavnaCijena_Netto * CurrentObject.PDV_Grupa_Postotak / 100, 2)
                CurrentObject.jed_NabavnaCijena_Bruto = CurrentObject.jed_NabavnaCijena_Netto + CurrentObject.jed_PDV_iznos + CurrentObject.SirovinaObj.PovratnaNaknada

                Set_NabavnaCijena_Osnovno_From_Netto()

                CurrentObject.Rabat_Iznos = CurrentObject.NabavnaCijena_Osnovno - CurrentObject.jed_NabavnaCijena_Netto
                CurrentObject.Ukupno_RABAT = mod_public_ROUND_DOUBLE(CurrentObject.Rabat_Iznos * CurrentObject.Kolicina, 2)

            End If

            ' Runs once after whichever branch matched. If the box name matches no branch, only
            ' the VAT group and quantity fields read above have changed.
            SetData(CurrentObject)
        Catch ex As Exception
            ' The exception is only logged, with a fixed code, and not rethrown. SetData is
            ' skipped, and any fields already assigned before the failure stay changed.
            mod_log_ErrorFileWrite("744025" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the net price back into the pre-discount price. Example: net 90.00 with 10% discount
    ''' gives 100 * 90 / 90 = 100.00. At 100% discount the divisor would be zero, so the previous
    ''' base price is kept.
    ''' </summary>
    Private Sub Set_NabavnaCijena_Osnovno_From_Netto()
        If CurrentObject.Rabat_Postotak <> 100 Then
            CurrentObject.NabavnaCijena_Osnovno = mod_public_ROUND_DOUBLE(100 * CurrentObject.jed_NabavnaCijena_Netto / (100 - CurrentObject.Rabat_Postotak), 2)
        End If
    End Sub

End Class
