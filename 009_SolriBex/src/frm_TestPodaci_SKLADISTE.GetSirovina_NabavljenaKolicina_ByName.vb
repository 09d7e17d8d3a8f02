' Builds a test quantity for a warehouse item from its name. The name is matched against fixed
' labels grouped by kind of goods, and each group asks RandomClass.Next for a whole number within
' its own range. Any name that matches no label gets a quantity of 1, and so does any exception,
' which is also shown to the user in an error box. The result is returned as a Double, so callers
' can treat it as a stock amount without converting it.
Partial Public Class frm_TestPodaci_SKLADISTE
    Inherits Form

    ''' <summary>
    ''' Returns a randomly drawn procured amount for SirovinaName, as a Double. No state is kept
    ''' between calls beyond whatever RandomClass keeps, so calling twice with the same name can
    ''' give different amounts. Ranges differ by item, for example 10 and 20 for "Kava", and 200 and
    ''' 400 for "Nescafe".
    ''' </summary>
    Public Function GetSirovina_NabavljenaKolicina_ByName(ByVal SirovinaName As String) As Double
        Try
            ' The amount is held as an Integer, so every result is a whole number even though the
            ' method returns a Double.
            Dim kol As Integer
            ' The labels are compared under the project's Option Compare setting. Under the
            ' default Binary setting, letter case, spacing, diacritics and the comma or dot in
            ' sizes must match exactly, so "kava" or "Jana 0.75" fall through to Case Else.
            Select Case SirovinaName
                ' Only the first matching label runs, and the other labels are skipped. Each label
                ' calls RandomClass.Next just once, so each call draws a single value.
                Case "Kava" : kol = RandomClass.Next(10, 20)
                Case "Kava bezkofeinska" : kol = RandomClass.Next(10, 20)
                ' This item uses the narrowest bounds in the list, 1 and 3, so its amounts stay in
                ' the low single digits.
                Case "Šlag" : kol = RandomClass.Next(1, 3)
                Case "Mlijeko" : kol = RandomClass.Next(20, 40)
                Case "Kraš express" : kol = RandomClass.Next(5, 10)
                ' Nescafe and Čaj use the widest ordinary bounds, 200 and 400, so their amounts
                ' come out far larger than the other hot drinks.
                Case "Nescafe" : kol = RandomClass.Next(200, 400)
                Case "Nesquik" : kol = RandomClass.Next(20, 40)
                Case "Čaj" : kol = RandomClass.Next(200, 400)
                Case "Limun" : kol = RandomClass.Next(10, 20)
                Case "Naranča" : kol = RandomClass.Next(10, 20)
                ' Both bounds are 5000, so the pair asks for a single fixed amount rather than a
                ' spread of values.
                Case "Šećer" : kol = RandomClass.Next(5000, 5000)

                ' All of the small bottled soft drinks share bounds of 50 and 100. The size is
                ' part of the label, so "Coca-Cola 0.25" and a different size would be separate
                ' labels.
                Case "Coca-Cola 0.25" : kol = RandomClass.Next(50, 100)
                Case "Fanta 0.25" : kol = RandomClass.Next(50, 100)
                Case "Sprite 0.25" : kol = RandomClass.Next(50, 100)
                Case "Tonic water 0.25" : kol = RandomClass.Next(50, 100)
                Case "Schewepes 0.25" : kol = RandomClass.Next(50, 100)
                Case "Cocta 0.25" : kol = RandomClass.Next(50, 100)
                Case "Orangina 0.25" : kol = RandomClass.Next(50, 100)
                Case "Prirodni sok 0.20" : kol = RandomClass.Next(50, 100)

                ' These bottled drinks and beers also use bounds of 50 and 100. Their labels write
                ' sizes with a comma, such as "Jana 0,75", while the block above uses a dot, so a
                ' caller must pass the same separator the label uses.
                Case "Cedevita" : kol = RandomClass.Next(50, 100)
                Case "Red bull 0,25" : kol = RandomClass.Next(50, 100)
                Case "Jamnica 0,75" : kol = RandomClass.Next(50, 100)
                Case "Jamnica 0,25" : kol = RandomClass.Next(50, 100)
                Case "Jana 0,75" : kol = RandomClass.Next(50, 100)
                Case "Jana 0,5" : kol = RandomClass.Next(50, 100)
                Case "Jana 0,33" : kol = RandomClass.Next(50, 100)
                Case "Ožujsko 0,33" : kol = RandomClass.Next(50, 100)
                Case "Stella artois 0,33" : kol = RandomClass.Next(50, 100)
                Case "Becks 0,33" : kol = RandomClass.Next(50, 100)
                Case "Heineken 0,33" : kol = RandomClass.Next(50, 100)
                Case "Heineken 0,25" : kol = RandomClass.Next(50, 100)
                Case "Bavaria 0,33" : kol = RandomClass.Next(50, 100)
                Case "Bavaria 0,25" : kol = RandomClass.Next(50, 100)
                Case "Corona 0,33" : kol = RandomClass.Next(50, 100)
                Case "Guinness 0,33" : kol = RandomClass.Next(50, 100)
                Case "Pivo OS. 0,5" : kol = RandomClass.Next(50, 100)
                Case "Pivo OS. 0,33" : kol = RandomClass.Next(50, 100)
                Case "Pivo OS. 0,25" : kol = RandomClass.Next(50, 100)
                Case "Tuborg 0,33" : kol = RandomClass.Next(50, 100)
                Case "Karlovačko 0,33" : kol = RandomClass.Next(50, 100)
                ' Both bounds are 180, so this item is asked for one fixed amount, in the same way
                ' as "Šećer".
                Case "Karlovačko bačva" : kol = RandomClass.Next(180, 180)

                ' Vermouth has bounds of 1 and 4. Every other spirit in this block uses 5 and 10.
                Case "Vermouth" : kol = RandomClass.Next(1, 4)
                Case "Campari" : kol = RandomClass.Next(5, 10)
                Case "South comfort" : kol = RandomClass.Next(5, 10)
                Case "Martini Dry" : kol = RandomClass.Next(5, 10)
                Case "Vodka akvinta" : kol = RandomClass.Next(5, 10)
                Case "Šljivovica" : kol = RandomClass.Next(5, 10)
                Case "Lozovača" : kol = RandomClass.Next(5, 10)
                Case "Travarica" : kol = RandomClass.Next(5, 10)
                Case "Rakija rogač" : kol = RandomClass.Next(5, 10)
                Case "Bacardi" : kol = RandomClass.Next(5, 10)
                ' "Tequilla" here and "Tequila" further down are separate labels with the same
                ' bounds, so either spelling gets a random amount rather than the fallback of 1.
                Case "Tequilla" : kol = RandomClass.Next(5, 10)
                Case "Ballantines" : kol = RandomClass.Next(5, 10)
                Case "J.Walker Red" : kol = RandomClass.Next(5, 10)
                Case "Jack Daniels" : kol = RandomClass.Next(5, 10)
                Case "Glenfiddich" : kol = RandomClass.Next(5, 10)
                Case "Chivas Regal" : kol = RandomClass.Next(5, 10)
                Case "Jagermeister" : kol = RandomClass.Next(5, 10)
                Case "Underberg" : kol = RandomClass.Next(5, 10)
                Case "Ramazotti" : kol = RandomClass.Next(5, 10)
                Case "Pelinkovac" : kol = RandomClass.Next(5, 10)
                Case "Amaro" : kol = RandomClass.Next(5, 10)
                Case "Baileys" : kol = RandomClass.Next(5, 10)
                Case "Henessy V.S." : kol = RandomClass.Next(5, 10)
                Case "Martell V.S." : kol = RandomClass.Next(5, 10)
                Case "Stock" : kol = RandomClass.Next(5, 10)
                Case "Vekija" : kol = RandomClass.Next(5, 10)
                Case "Konjak" : kol = RandomClass.Next(5, 10)
                Case "Votka" : kol = RandomClass.Next(5, 10)
                Case "Loza" : kol = RandomClass.Next(5, 10)
                Case "Gin" : kol = RandomClass.Next(5, 10)
                Case "Vinjak" : kol = RandomClass.Next(5, 10)
                Case "Rum" : kol = RandomClass.Next(5, 10)
                Case "Carolans" : kol = RandomClass.Next(5, 10)
                Case "Tequila" : kol = RandomClass.Next(5, 10)
                Case "Lavov" : kol = RandomClass.Next(5, 10)
                Case "Kruškovac" : kol = RandomClass.Next(5, 10)

                ' The smaller 0,2 wines use bounds of 50 and 100, and the 0,75 bottles use 20 and
                ' 50. This gives more of the small size, for example around 70 glasses against
                ' around 30 bottles.
                Case "Pošip Korčula 0,2" : kol = RandomClass.Next(50, 100)
                Case "Graš. Erdut 0,75" : kol = RandomClass.Next(20, 50)
                Case "Matošević 0,75" : kol = RandomClass.Next(20, 50)
                Case "Pošip Čara 0,75" : kol = RandomClass.Next(20, 50)
                Case "Babić 0,2" : kol = RandomClass.Next(50, 100)
                Case "Babić 0,75" : kol = RandomClass.Next(20, 50)
                Case "Dingač 0,75" : kol = RandomClass.Next(20, 50)

                ' These cocktail and kitchen helpers use bounds of 5 and 10. Eggs ("Jaje") are the
                ' exception in this group, with 100 and 200.
                Case "Sok od limete" : kol = RandomClass.Next(5, 10)
                Case "Jaje" : kol = RandomClass.Next(100, 200)
                Case "Vrhnje" : kol = RandomClass.Next(10, 20)
                Case "Šećerni sirup" : kol = RandomClass.Next(5, 10)

                ' Cocktail liqueurs and syrups also use bounds of 5 and 10, so they stay in the
                ' same range as the ordinary spirits.
                Case "Matrioshka Lux" : kol = RandomClass.Next(5, 10)
                Case "Amade ChocOrange" : kol = RandomClass.Next(5, 10)
                Case "Monin Vanille" : kol = RandomClass.Next(5, 10)
                Case "Caraibos Orange Juice" : kol = RandomClass.Next(5, 10)
                Case "Fresh Cream" : kol = RandomClass.Next(5, 10)
                Case "Grenadine sirup" : kol = RandomClass.Next(5, 10)
                Case "Maraskino (višnja)" : kol = RandomClass.Next(5, 10)
                Case "Whiskey burbon" : kol = RandomClass.Next(5, 10)
                Case "Liker od kave" : kol = RandomClass.Next(5, 10)
                Case "Sok od rajčice" : kol = RandomClass.Next(5, 10)
                Case "Sok od ananasa" : kol = RandomClass.Next(5, 10)
                Case "Šlag od kokosa" : kol = RandomClass.Next(5, 10)
                Case "Kahula liker" : kol = RandomClass.Next(5, 10)
                Case "Sok od brusnice" : kol = RandomClass.Next(5, 10)
                Case "Liker" : kol = RandomClass.Next(5, 10)
                ' From here until the blank line the upper bound rises to 15. This covers deli
                ' meats, cheese and a few juices.
                Case "Jagoge" : kol = RandomClass.Next(5, 15)
                Case "Šećer od vanilije" : kol = RandomClass.Next(5, 15)
                Case "Jabučni sok" : kol = RandomClass.Next(5, 15)
                Case "Sir" : kol = RandomClass.Next(5, 15)
                Case "Domaća šunka" : kol = RandomClass.Next(5, 15)
                Case "Domaći kulen" : kol = RandomClass.Next(5, 15)
                Case "Suhi vrat" : kol = RandomClass.Next(5, 15)
                Case "Dom. kobasica" : kol = RandomClass.Next(5, 15)
                Case "Krvavica" : kol = RandomClass.Next(5, 15)
                Case "Švargla" : kol = RandomClass.Next(5, 15)
                Case "Čvarci" : kol = RandomClass.Next(5, 15)
                Case "Vrhnje tekuće" : kol = RandomClass.Next(5, 15)

                ' All remaining food items use bounds of 5 and 20. To add a new ingredient, insert
                ' a label with its bounds anywhere before Case Else, because label order only
                ' matters for duplicate labels.
                Case "Pašteta" : kol = RandomClass.Next(5, 20)
                Case "Vrganj" : kol = RandomClass.Next(5, 20)
                Case "Njoki" : kol = RandomClass.Next(5, 20)
                Case "Maslac" : kol = RandomClass.Next(5, 20)
                Case "Vrhnje za kuhanje" : kol = RandomClass.Next(5, 20)
                Case "Sol" : kol = RandomClass.Next(5, 20)
                Case "Parmezan" : kol = RandomClass.Next(5, 20)
                Case "Tartufi" : kol = RandomClass.Next(5, 20)
                Case "Šampinjoni" : kol = RandomClass.Next(5, 20)
                Case "Jastog" : kol = RandomClass.Next(5, 20)
                Case "Maslinovo ulje" : kol = RandomClass.Next(5, 20)
                Case "Škampi" : kol = RandomClass.Next(5, 20)
                Case "Riža" : kol = RandomClass.Next(5, 20)
                Case "Patlidžan" : kol = RandomClass.Next(5, 20)
                Case "Rikule" : kol = RandomClass.Next(5, 20)
                Case "Špageti" : kol = RandomClass.Next(5, 20)
                Case "Papar" : kol = RandomClass.Next(5, 20)
                Case "Kozice" : kol = RandomClass.Next(5, 20)
                Case "Sos od rajčice" : kol = RandomClass.Next(5, 20)
                Case "Vegeta" : kol = RandomClass.Next(5, 20)
                Case "Lignje" : kol = RandomClass.Next(5, 20)
                Case "Školjke" : kol = RandomClass.Next(5, 20)
                Case "Origano" : kol = RandomClass.Next(5, 20)
                Case "Gljive" : kol = RandomClass.Next(5, 20)
                Case "Lovor" : kol = RandomClass.Next(5, 20)
                Case "Kupus" : kol = RandomClass.Next(5, 20)
                Case "Kelj" : kol = RandomClass.Next(5, 20)
                Case "Začinsko povrće" : kol = RandomClass.Next(5, 20)
                Case "Bosiljak" : kol = RandomClass.Next(5, 20)
                Case "Pinjoli" : kol = RandomClass.Next(5, 20)
                Case "Mrkva" : kol = RandomClass.Next(5, 20)
                Case "Celer" : kol = RandomClass.Next(5, 20)
                Case "Rajčica" : kol = RandomClass.Next(5, 20)
                Case "Paprika" : kol = RandomClass.Next(5, 20)
                Case "Luk" : kol = RandomClass.Next(5, 20)
                Case "Češnjak" : kol = RandomClass.Next(5, 20)
                Case "Peršin" : kol = RandomClass.Next(5, 20)
                Case "Grašak" : kol = RandomClass.Next(5, 20)
                Case "Juha u kocki" : kol = RandomClass.Next(5, 20)
                Case "Piletina" : kol = RandomClass.Next(5, 20)
                Case "Teletina" : kol = RandomClass.Next(5, 20)
                Case "Govedina" : kol = RandomClass.Next(5, 20)
                Case "Brašno" : kol = RandomClass.Next(5, 20)
                Case "Plodovi mora" : kol = RandomClass.Next(5, 20)
                Case "Senf" : kol = RandomClass.Next(5, 20)
                Case "Lovorov list" : kol = RandomClass.Next(5, 20)
                Case "Junetina" : kol = RandomClass.Next(5, 20)
                Case "Šparoge" : kol = RandomClass.Next(5, 20)
                Case "Svinjetina" : kol = RandomClass.Next(5, 20)
                Case "Šunka" : kol = RandomClass.Next(5, 20)
                Case "Mast" : kol = RandomClass.Next(5, 20)
                Case "Kiseli krastavci" : kol = RandomClass.Next(5, 20)
                Case "Puretina" : kol = RandomClass.Next(5, 20)
                Case "Tikvice" : kol = RandomClass.Next(5, 20)
                Case "Kupus crveni" : kol = RandomClass.Next(5, 20)
                Case "Kupus bijeli" : kol = RandomClass.Next(5, 20)
                Case "Jabuke" : kol = RandomClass.Next(5, 20)
                Case "Brokula" : kol = RandomClass.Next(5, 20)
                Case "Krumpir" : kol = RandomClass.Next(5, 20)
                Case "Srnetina" : kol = RandomClass.Next(5, 20)
                Case "Jelenje meso" : kol = RandomClass.Next(5, 20)
                Case "Veprovina" : kol = RandomClass.Next(5, 20)
                Case "Ulje" : kol = RandomClass.Next(5, 20)
                Case "Masline" : kol = RandomClass.Next(5, 20)
                Case "Lubin" : kol = RandomClass.Next(5, 20)
                Case "Bijela riba" : kol = RandomClass.Next(5, 20)
                Case "Ugor" : kol = RandomClass.Next(5, 20)
                Case "Škarpina" : kol = RandomClass.Next(5, 20)
                Case "Grdobina" : kol = RandomClass.Next(5, 20)
                Case "Dagnje" : kol = RandomClass.Next(5, 20)
                Case "Hobotnica" : kol = RandomClass.Next(5, 20)
                Case "Šaran" : kol = RandomClass.Next(5, 20)
                Case "Som" : kol = RandomClass.Next(5, 20)
                Case "Štuka" : kol = RandomClass.Next(5, 20)
                Case "Pastrva" : kol = RandomClass.Next(5, 20)
                Case "Kvasac" : kol = RandomClass.Next(5, 20)
                Case "Tuna" : kol = RandomClass.Next(5, 20)
                Case "Mljeveno meso" : kol = RandomClass.Next(5, 20)
                Case "Feferoni" : kol = RandomClass.Next(5, 20)
                Case "Panceta" : kol = RandomClass.Next(5, 20)
                Case "Ajvar" : kol = RandomClass.Next(5, 20)
                Case "Kukuruz" : kol = RandomClass.Next(5, 20)
                Case "Ananas" : kol = RandomClass.Next(5, 20)
                Case "Gorgonzola" : kol = RandomClass.Next(5, 20)
                Case "Salama" : kol = RandomClass.Next(5, 20)
                Case "Pršut" : kol = RandomClass.Next(5, 20)
                ' "Mozzarela" and the later "Mozzarella" are distinct labels with identical
                ' bounds, so both spellings receive a random amount.
                Case "Mozzarela" : kol = RandomClass.Next(5, 20)
                Case "Artičoke" : kol = RandomClass.Next(5, 20)
                Case "Tartar" : kol = RandomClass.Next(5, 20)
                Case "Blitva" : kol = RandomClass.Next(5, 20)
                Case "Špinat" : kol = RandomClass.Next(5, 20)
                Case "Ocat" : kol = RandomClass.Next(5, 20)
                Case "Zelena salata" : kol = RandomClass.Next(5, 20)
                Case "Cikla" : kol = RandomClass.Next(5, 20)
                Case "Karfioli" : kol = RandomClass.Next(5, 20)
                Case "Majoneza" : kol = RandomClass.Next(5, 20)
                Case "Mozzarella" : kol = RandomClass.Next(5, 20)
                Case "Orasi" : kol = RandomClass.Next(5, 20)
                Case "Džem" : kol = RandomClass.Next(5, 20)
                Case "Čokolada" : kol = RandomClass.Next(5, 20)
                Case "Jogurt" : kol = RandomClass.Next(5, 20)
                Case "Šljive" : kol = RandomClass.Next(5, 20)
                Case "Sladoled" : kol = RandomClass.Next(5, 20)
                Case "Banana" : kol = RandomClass.Next(5, 20)

                ' An unrecognised name, including a spelling or spacing that differs from every
                ' label, gets 1 instead of an error. A lookup failure therefore looks like a real
                ' but tiny amount to the caller.
                Case Else : kol = 1
            End Select

            ' kol is already a whole number, so rounding to two decimals does not change its
            ' value. For example, a draw of 17 is returned as 17.0.
            Return Convert.ToDouble(Math.Round(kol, 2))

        Catch ex As Exception
            ' Any exception raised while choosing the amount is shown in a modal error box titled
            ' "Greška", which blocks until the user clicks OK.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The error path returns 1, the same value as an unknown name. A caller cannot tell a
            ' failure from an unmatched name, or from an item whose real amount is 1.
            Return 1
        End Try
    End Function
End Class
