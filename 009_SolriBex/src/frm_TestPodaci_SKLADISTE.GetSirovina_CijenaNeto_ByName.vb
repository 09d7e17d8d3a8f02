Partial Public Class frm_TestPodaci_SKLADISTE
    Inherits System.Windows.Forms.Form

#Region "Global Functions"

    ''' <summary>
    ''' Returns a random net purchase price for the stock item named by SirovinaName, rounded to two
    ''' decimals. Unknown names and errors both return 1.
    ''' </summary>
    Public Function GetSirovina_CijenaNeto_ByName(ByVal SirovinaName As String) As Double
        ' Cijena gets no initial value, so it holds 0 until a Case assigns it. Every matching
        ' label assigns it before the division. Case Else returns first, so the arithmetic below
        ' never runs on that leftover 0.
        Dim Cijena As Double
        ' The Try covers both the lookup and the scaling. An exception from the GetDouble_Random
        ' call in any branch ends in the Catch at the bottom rather than reaching the caller.
        Try
            ' Labels match the whole name exactly, including diacritics, spaces and the decimal
            ' separator; under Option Compare Text, letter case is also ignored. Any other
            ' spelling falls to Case Else. Nothing compares as an empty string here, so it matches
            ' no label and returns 1 without raising. Only the first matching Case runs, so a
            ' label repeated further down would never be reached.
            Select Case SirovinaName

                ' "Kava" and "Kava bezkofeinska" are distinct keys because labels compare the
                ' whole string. A name "Kava bezkofeinska" skips this first label and lands on the
                ' next one. The arguments 120 and 140 here scale to 24 and 28 after the division
                ' by five further down.
                Case "Kava" : Cijena = GetDouble_Random(120, 140)
                Case "Kava bezkofeinska" : Cijena = GetDouble_Random(140, 170)

                ' Labels hold letters such as Š and Č directly. A caller passing the same word
                ' spelled with a plain S or C reaches Case Else and gets 1.
                Case "Šlag" : Cijena = GetDouble_Random(20, 25)

                ' The arguments 5 and 7 scale to 1 and 1.4, so this item's result can sit at or
                ' just above the value that also signals an unknown name.
                Case "Mlijeko" : Cijena = GetDouble_Random(5, 7)
                Case "Kraš express" : Cijena = GetDouble_Random(40, 50)

                ' 1 is the smallest lower argument in the table, also used for "Čaj", "Cedevita"
                ' and "Jaje". So 0.2 is the lowest bound that any matched item scales to.
                Case "Nescafe" : Cijena = GetDouble_Random(1, 2)
                Case "Nesquik" : Cijena = GetDouble_Random(2, 3)
                Case "Čaj" : Cijena = GetDouble_Random(1, 2)
                Case "Limun" : Cijena = GetDouble_Random(8, 10)
                Case "Naranča" : Cijena = GetDouble_Random(9, 13)
                Case "Šećer" : Cijena = GetDouble_Random(6, 8)

                ' These sizes use a decimal point while most labels below use a comma ("Red bull
                ' 0,25"); the caller's name must use the same separator as the label it should
                ' hit.
                Case "Coca-Cola 0.25" : Cijena = GetDouble_Random(4, 5)
                Case "Fanta 0.25" : Cijena = GetDouble_Random(4, 5)
                Case "Sprite 0.25" : Cijena = GetDouble_Random(4, 5)
                Case "Tonic water 0.25" : Cijena = GetDouble_Random(4, 5)
                Case "Schewepes 0.25" : Cijena = GetDouble_Random(4, 5)
                Case "Cocta 0.25" : Cijena = GetDouble_Random(4, 5)
                Case "Orangina 0.25" : Cijena = GetDouble_Random(4, 5)
                ' This label writes two digits after the point, while "Pošip Korčula 0,2" and
                ' "Babić 0,2" write one. A caller sending "0.2" here, or "0,20" there, misses the
                ' label because the text must match character for character.
                Case "Prirodni sok 0.20" : Cijena = GetDouble_Random(6, 8)

                Case "Cedevita" : Cijena = GetDouble_Random(1, 2)
                ' Sizes from here on are written with a comma. The arguments 10 and 14 scale to 2
                ' and 2.8.
                Case "Red bull 0,25" : Cijena = GetDouble_Random(10, 14)

                Case "Jamnica 0,75" : Cijena = GetDouble_Random(4, 7)
                Case "Jamnica 0,25" : Cijena = GetDouble_Random(3, 4)
                Case "Jana 0,75" : Cijena = GetDouble_Random(5, 7)
                ' The label ends in 0,5 with one decimal digit, so a name ending in 0,50 does not
                ' reach it.
                Case "Jana 0,5" : Cijena = GetDouble_Random(4, 6)
                Case "Jana 0,33" : Cijena = GetDouble_Random(3, 5)

                Case "Ožujsko 0,33" : Cijena = GetDouble_Random(4, 6)
                Case "Stella artois 0,33" : Cijena = GetDouble_Random(5, 7)
                Case "Becks 0,33" : Cijena = GetDouble_Random(5, 7)
                Case "Heineken 0,33" : Cijena = GetDouble_Random(7, 9)
                ' Two sizes of the same drink are separate labels with separate ranges: 6 to 8 for
                ' this smaller size against 7 to 9 one line up. Only the size text in the name
                ' picks the branch.
                Case "Heineken 0,25" : Cijena = GetDouble_Random(6, 8)
                Case "Bavaria 0,33" : Cijena = GetDouble_Random(6, 8)
                Case "Bavaria 0,25" : Cijena = GetDouble_Random(5, 7)
                Case "Corona 0,33" : Cijena = GetDouble_Random(7, 9)
                Case "Guinness 0,33" : Cijena = GetDouble_Random(8, 11)

                ' The label includes the period after OS and a space before the size. Dropping
                ' either one makes the name miss all three of these labels.
                Case "Pivo OS. 0,5" : Cijena = GetDouble_Random(4, 6)
                Case "Pivo OS. 0,33" : Cijena = GetDouble_Random(3, 5)
                Case "Pivo OS. 0,25" : Cijena = GetDouble_Random(2, 4)

                Case "Tuborg 0,33" : Cijena = GetDouble_Random(7, 9)

                Case "Karlovačko 0,33" : Cijena = GetDouble_Random(4, 6)
                ' This label carries no size suffix, unlike its neighbour above, so only the exact
                ' two-word name reaches it.
                Case "Karlovačko bačva" : Cijena = GetDouble_Random(3, 5)

                ' The trailing remarks on this and later lines note bottle sizes. They are
                ' comments only and take no part in matching or in the price.
                Case "Vermouth" : Cijena = GetDouble_Random(110, 130) '.75l
                Case "Campari" : Cijena = GetDouble_Random(130, 150) '.5l
                Case "South comfort" : Cijena = GetDouble_Random(100, 120) '.7l

                Case "Martini Dry" : Cijena = GetDouble_Random(120, 150) '0,75l

                ' These five labels share 70 to 100, which scales to 14 to 20. The same pair
                ' recurs for many items further down, and each still needs its own label.
                Case "Vodka akvinta" : Cijena = GetDouble_Random(70, 100) '1l
                Case "Šljivovica" : Cijena = GetDouble_Random(70, 100) '1l
                Case "Lozovača" : Cijena = GetDouble_Random(70, 100) '1l
                Case "Travarica" : Cijena = GetDouble_Random(70, 100) '1l
                Case "Rakija rogač" : Cijena = GetDouble_Random(70, 100)

                Case "Bacardi" : Cijena = GetDouble_Random(130, 150) '1 l

                ' "Tequilla" here and "Tequila" further down are separate keys with different
                ' ranges, 70 to 90 against 70 to 100.
                Case "Tequilla" : Cijena = GetDouble_Random(70, 90) '1l

                Case "Ballantines" : Cijena = GetDouble_Random(90, 110) '0.7l
                Case "J.Walker Red" : Cijena = GetDouble_Random(160, 180)
                Case "Jack Daniels" : Cijena = GetDouble_Random(160, 180)

                Case "Glenfiddich" : Cijena = GetDouble_Random(70, 100) '1l
                ' 240, used here and for the next label, is the highest upper argument in the
                ' table, so 48 is the top of any matched result.
                Case "Chivas Regal" : Cijena = GetDouble_Random(200, 240) '1l

                Case "Jagermeister" : Cijena = GetDouble_Random(200, 240) '1l

                Case "Underberg" : Cijena = GetDouble_Random(70, 100)
                Case "Ramazotti" : Cijena = GetDouble_Random(70, 100) '1l
                Case "Pelinkovac" : Cijena = GetDouble_Random(70, 100) '1l
                Case "Amaro" : Cijena = GetDouble_Random(70, 100) '1l

                ' This label and the next share 130 to 160, which scales to 26 to 32.
                Case "Baileys" : Cijena = GetDouble_Random(130, 160) '.7l
                Case "Henessy V.S." : Cijena = GetDouble_Random(130, 160) '.7l
                ' This range is narrower, 140 to 150, so its result stays between 28 and 30.
                Case "Martell V.S." : Cijena = GetDouble_Random(140, 150) '.7l
                Case "Stock" : Cijena = GetDouble_Random(90, 110) '.7l

                ' Seven consecutive labels here reuse 70 to 100. No prefix or pattern matching is
                ' done, so "Votka" does not reach "Vodka akvinta" and "Loza" does not reach
                ' "Lozovača". Adding a variant spelling means adding another label.
                Case "Vekija" : Cijena = GetDouble_Random(70, 100) '.7l
                Case "Konjak" : Cijena = GetDouble_Random(70, 100) '.7l
                Case "Votka" : Cijena = GetDouble_Random(70, 100) '.7l
                Case "Loza" : Cijena = GetDouble_Random(70, 100) '.7l
                Case "Gin" : Cijena = GetDouble_Random(70, 100) '.7l
                Case "Vinjak" : Cijena = GetDouble_Random(70, 100) '.7l
                Case "Rum" : Cijena = GetDouble_Random(70, 100) '.7l

                Case "Carolans" : Cijena = GetDouble_Random(130, 160) '.7l

                Case "Tequila" : Cijena = GetDouble_Random(70, 100) '.7l

                Case "Lavov" : Cijena = GetDouble_Random(70, 100) '.7l

                Case "Kruškovac" : Cijena = GetDouble_Random(70, 100) '.7l

                ' Wine labels mix the sizes 0,2 and 0,75. The abbreviations with periods in these
                ' labels are part of the key as well.
                Case "Pošip Korčula 0,2" : Cijena = GetDouble_Random(7, 10)
                Case "Graš. Erdut 0,75" : Cijena = GetDouble_Random(30, 35)
                Case "Matošević 0,75" : Cijena = GetDouble_Random(25, 30)
                Case "Pošip Čara 0,75" : Cijena = GetDouble_Random(18, 25)
                Case "Babić 0,2" : Cijena = GetDouble_Random(5, 7)
                Case "Babić 0,75" : Cijena = GetDouble_Random(4, 7)
                Case "Dingač 0,75" : Cijena = GetDouble_Random(24, 30)

                ' Nothing in the code groups items by kind, so the position of a label among the
                ' others does not change its result, as long as its text appears nowhere earlier.
                Case "Sok od limete" : Cijena = GetDouble_Random(6, 9)
                Case "Jaje" : Cijena = GetDouble_Random(1, 2)
                Case "Vrhnje" : Cijena = GetDouble_Random(12, 15)

                ' Labels in different languages, such as "Fresh Cream" next to "Vrhnje", are
                ' separate keys. The same item named in another language falls to Case Else.
                Case "Šećerni sirup" : Cijena = GetDouble_Random(13, 16)
                Case "Matrioshka Lux" : Cijena = GetDouble_Random(40, 50)
                Case "Amade ChocOrange" : Cijena = GetDouble_Random(40, 50)
                Case "Monin Vanille" : Cijena = GetDouble_Random(30, 40)
                Case "Caraibos Orange Juice" : Cijena = GetDouble_Random(12, 15)
                Case "Fresh Cream" : Cijena = GetDouble_Random(16, 20)
                Case "Grenadine sirup" : Cijena = GetDouble_Random(20, 25)
                ' The parentheses and their content are part of the label, so the bare word before
                ' them does not match.
                Case "Maraskino (višnja)" : Cijena = GetDouble_Random(30, 35)

                Case "Whiskey burbon" : Cijena = GetDouble_Random(60, 70)
                Case "Liker od kave" : Cijena = GetDouble_Random(30, 40)
                Case "Sok od rajčice" : Cijena = GetDouble_Random(13, 18)
                Case "Sok od ananasa" : Cijena = GetDouble_Random(17, 20)
                Case "Šlag od kokosa" : Cijena = GetDouble_Random(25, 30)

                Case "Kahula liker" : Cijena = GetDouble_Random(25, 30)
                Case "Sok od brusnice" : Cijena = GetDouble_Random(24, 30)
                ' "Liker" matches only the bare word, while "Liker od kave" and "Kahula liker" are
                ' their own labels. Under the default binary comparison, case counts, so "Kahula
                ' Liker" with a capital L would also miss.
                Case "Liker" : Cijena = GetDouble_Random(40, 50)
                Case "Jagoge" : Cijena = GetDouble_Random(13, 16)
                Case "Šećer od vanilije" : Cijena = GetDouble_Random(23, 26)
                Case "Jabučni sok" : Cijena = GetDouble_Random(15, 18)

                ' Food items use the same five-times scale as the drinks. For example, 40 and 50
                ' become 8 and 10.
                Case "Sir" : Cijena = GetDouble_Random(40, 50)
                Case "Domaća šunka" : Cijena = GetDouble_Random(40, 50)
                Case "Domaći kulen" : Cijena = GetDouble_Random(50, 60)
                Case "Suhi vrat" : Cijena = GetDouble_Random(80, 90)
                Case "Dom. kobasica" : Cijena = GetDouble_Random(25, 30)
                Case "Krvavica" : Cijena = GetDouble_Random(30, 40)
                Case "Švargla" : Cijena = GetDouble_Random(20, 30)
                Case "Čvarci" : Cijena = GetDouble_Random(20, 30)
                ' "Vrhnje", "Vrhnje tekuće" and "Vrhnje za kuhanje" are three keys with ranges of
                ' 12 to 15, 23 to 30 and 23 to 26. These scale to 2.4 to 3, 4.6 to 6 and 4.6 to
                ' 5.2.
                Case "Vrhnje tekuće" : Cijena = GetDouble_Random(23, 30)
                Case "Pašteta" : Cijena = GetDouble_Random(25, 30)
                Case "Vrganj" : Cijena = GetDouble_Random(25, 30)
                Case "Njoki" : Cijena = GetDouble_Random(10, 15)
                Case "Maslac" : Cijena = GetDouble_Random(30, 40)
                Case "Vrhnje za kuhanje" : Cijena = GetDouble_Random(23, 26)
                ' The arguments 3 and 5 give 0.6 to 1, so the top of this band equals the value
                ' returned for an unknown name.
                Case "Sol" : Cijena = GetDouble_Random(3, 5)

                Case "Parmezan" : Cijena = GetDouble_Random(50, 55)
                ' The arguments 200 and 220, shared with the label two lines down, scale to 40 and
                ' 44.
                Case "Tartufi" : Cijena = GetDouble_Random(200, 220)
                Case "Šampinjoni" : Cijena = GetDouble_Random(36, 40)
                Case "Jastog" : Cijena = GetDouble_Random(200, 220)
                Case "Maslinovo ulje" : Cijena = GetDouble_Random(60, 70)
                Case "Škampi" : Cijena = GetDouble_Random(120, 140)
                Case "Riža" : Cijena = GetDouble_Random(20, 24)
                Case "Patlidžan" : Cijena = GetDouble_Random(15, 17)
                Case "Rikule" : Cijena = GetDouble_Random(9, 12)
                Case "Špageti" : Cijena = GetDouble_Random(7, 9)
                Case "Papar" : Cijena = GetDouble_Random(50, 55)
                Case "Kozice" : Cijena = GetDouble_Random(60, 65)
                Case "Sos od rajčice" : Cijena = GetDouble_Random(6, 8)
                Case "Vegeta" : Cijena = GetDouble_Random(40, 45)
                Case "Lignje" : Cijena = GetDouble_Random(90, 100)
                Case "Školjke" : Cijena = GetDouble_Random(70, 80)
                Case "Origano" : Cijena = GetDouble_Random(27, 35)
                Case "Gljive" : Cijena = GetDouble_Random(36, 44)
                Case "Lovor" : Cijena = GetDouble_Random(30, 44)
                Case "Kupus" : Cijena = GetDouble_Random(6, 8)
                ' A bare "Kupus" stops here with 6 to 8 and never reaches "Kupus crveni" or "Kupus
                ' bijeli" further down, which use 5 to 7.
                Case "Kelj" : Cijena = GetDouble_Random(6, 8)
                Case "Začinsko povrće" : Cijena = GetDouble_Random(26, 34)
                Case "Bosiljak" : Cijena = GetDouble_Random(30, 34)
                Case "Pinjoli" : Cijena = GetDouble_Random(10, 14)
                Case "Mrkva" : Cijena = GetDouble_Random(7, 10)
                Case "Celer" : Cijena = GetDouble_Random(18, 22)
                Case "Rajčica" : Cijena = GetDouble_Random(8, 11)
                Case "Paprika" : Cijena = GetDouble_Random(9, 12)
                Case "Luk" : Cijena = GetDouble_Random(8, 11)
                Case "Češnjak" : Cijena = GetDouble_Random(8, 11)
                Case "Peršin" : Cijena = GetDouble_Random(17, 22)
                Case "Grašak" : Cijena = GetDouble_Random(17, 22)

                Case "Juha u kocki" : Cijena = GetDouble_Random(24, 27)
                Case "Piletina" : Cijena = GetDouble_Random(36, 40)
                Case "Teletina" : Cijena = GetDouble_Random(70, 80)
                Case "Govedina" : Cijena = GetDouble_Random(70, 80)
                Case "Brašno" : Cijena = GetDouble_Random(4, 6)
                Case "Plodovi mora" : Cijena = GetDouble_Random(80, 90)
                Case "Senf" : Cijena = GetDouble_Random(30, 40)
                ' This label is separate from "Lovor" above, which uses 30 to 44. The two scale to
                ' 3.6 to 4.8 and 6 to 8.8.
                Case "Lovorov list" : Cijena = GetDouble_Random(18, 24)
                Case "Junetina" : Cijena = GetDouble_Random(46, 54)
                Case "Šparoge" : Cijena = GetDouble_Random(36, 44)
                Case "Svinjetina" : Cijena = GetDouble_Random(35, 40)
                Case "Šunka" : Cijena = GetDouble_Random(40, 45)
                Case "Mast" : Cijena = GetDouble_Random(14, 17)

                Case "Kiseli krastavci" : Cijena = GetDouble_Random(13, 16)
                Case "Puretina" : Cijena = GetDouble_Random(50, 55)
                Case "Tikvice" : Cijena = GetDouble_Random(10, 12)
                Case "Kupus crveni" : Cijena = GetDouble_Random(5, 7)
                Case "Kupus bijeli" : Cijena = GetDouble_Random(5, 7)
                Case "Jabuke" : Cijena = GetDouble_Random(8, 11)
                Case "Brokula" : Cijena = GetDouble_Random(10, 12)
                Case "Krumpir" : Cijena = GetDouble_Random(5, 7)
                Case "Srnetina" : Cijena = GetDouble_Random(80, 85)
                Case "Jelenje meso" : Cijena = GetDouble_Random(80, 85)
                Case "Veprovina" : Cijena = GetDouble_Random(80, 85)

                ' "Ulje" and "Maslinovo ulje" are separate keys: 9 to 11 here against 60 to 70
                ' there, which scale to 1.8 to 2.2 versus 12 to 14.
                Case "Ulje" : Cijena = GetDouble_Random(9, 11)
                Case "Masline" : Cijena = GetDouble_Random(12, 14)
                Case "Lubin" : Cijena = GetDouble_Random(80, 90)
                Case "Bijela riba" : Cijena = GetDouble_Random(60, 65)
                Case "Ugor" : Cijena = GetDouble_Random(70, 75)
                Case "Škarpina" : Cijena = GetDouble_Random(60, 65)
                Case "Grdobina" : Cijena = GetDouble_Random(120, 130)
                Case "Dagnje" : Cijena = GetDouble_Random(40, 50)
                Case "Hobotnica" : Cijena = GetDouble_Random(80, 85)
                Case "Šaran" : Cijena = GetDouble_Random(60, 65)
                Case "Som" : Cijena = GetDouble_Random(60, 65)
                Case "Štuka" : Cijena = GetDouble_Random(50, 55)
                Case "Pastrva" : Cijena = GetDouble_Random(50, 55)

                Case "Kvasac" : Cijena = GetDouble_Random(30, 35)
                Case "Tuna" : Cijena = GetDouble_Random(70, 75)
                Case "Mljeveno meso" : Cijena = GetDouble_Random(25, 30)
                Case "Feferoni" : Cijena = GetDouble_Random(17, 20)
                Case "Panceta" : Cijena = GetDouble_Random(50, 55)
                Case "Ajvar" : Cijena = GetDouble_Random(25, 30)
                Case "Kukuruz" : Cijena = GetDouble_Random(8, 10)
                Case "Ananas" : Cijena = GetDouble_Random(20, 24)
                Case "Gorgonzola" : Cijena = GetDouble_Random(40, 44)
                Case "Salama" : Cijena = GetDouble_Random(40, 50)
                Case "Pršut" : Cijena = GetDouble_Random(100, 120)
                Case "Mozzarela" : Cijena = GetDouble_Random(40, 45)

                Case "Artičoke" : Cijena = GetDouble_Random(25, 30)
                Case "Tartar" : Cijena = GetDouble_Random(20, 23)
                Case "Blitva" : Cijena = GetDouble_Random(14, 16)
                Case "Špinat" : Cijena = GetDouble_Random(14, 16)
                Case "Ocat" : Cijena = GetDouble_Random(5, 7)
                Case "Zelena salata" : Cijena = GetDouble_Random(10, 12)
                Case "Cikla" : Cijena = GetDouble_Random(20, 24)
                Case "Karfioli" : Cijena = GetDouble_Random(15, 17)
                Case "Majoneza" : Cijena = GetDouble_Random(30, 32)
                ' "Mozzarela" above has the same range but is a separate key; each spelling needs
                ' its own label to match.
                Case "Mozzarella" : Cijena = GetDouble_Random(40, 45)
                Case "Orasi" : Cijena = GetDouble_Random(35, 45)
                Case "Džem" : Cijena = GetDouble_Random(25, 30)
                Case "Čokolada" : Cijena = GetDouble_Random(40, 45)
                Case "Jogurt" : Cijena = GetDouble_Random(9, 11)
                Case "Šljive" : Cijena = GetDouble_Random(9, 11)
                Case "Sladoled" : Cijena = GetDouble_Random(35, 40)
                ' "Banana" is the last label before Case Else. A new item can go anywhere among
                ' the labels as long as its text appears in no earlier Case, since a repeated
                ' label is never reached.
                Case "Banana" : Cijena = GetDouble_Random(7, 9)

                Case Else
                    ' Returns before the division and rounding, so an unknown name gives exactly
                    ' 1, not 0.2. A matched item can also come out as 1.00 (a draw of 5 for
                    ' "Ožujsko 0,33" gives 5 / 5), so a result of 1 alone does not mean the name
                    ' was unknown.
                    Return 1
            End Select

            ' Every range above is five times the price handed back, and this divisor applies to
            ' every matched item alike, so keep new ranges on the same scale. A draw of 127.3
            ' becomes 25.46.
            Cijena /= 5
            ' Math.Round defaults to banker's rounding, so an exact midpoint goes to the even
            ' hundredth.
            Return Math.Round(Cijena, 2)

        Catch ex As Exception
            ' Any exception, for instance from GetDouble_Random, shows a modal dialog that blocks
            ' until it is dismissed; when this is called in a loop, each failing call shows its
            ' own dialog. The caller then gets 1, the same value as an unknown name, so the return
            ' value cannot tell a failure from a miss.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Whatever Cijena held when the exception was raised is discarded here. Dividing a
            ' Double by the constant 5 does not throw, and Math.Round with 2 digits accepts any
            ' Double, so in this method the Catch in effect serves the calls made inside the
            ' Select.
            Return 1
        End Try
    End Function

#End Region

End Class
