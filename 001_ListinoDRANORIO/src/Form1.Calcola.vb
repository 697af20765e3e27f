Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the calculate click. It turns empty or non-numeric boxes into zero, picks one linear
    ''' price formula from the three selections, checks txtuno (and txtdue for some choices) against
    ''' that formula's range, then applies the fixed reduction and writes the currency text.
    ''' </summary>
    Private Sub plscalcola_Click(sender As Object, e As EventArgs) Handles Plscalcola.Click
        ' prezzo is a field of the form, and only a matched branch assigns it. Resetting it here
        ' stops a price from an earlier click from surviving a click that matches nothing.
        prezzo = 0

        ' CDbl raises an exception on a text that is no number, such as an empty box or a lone
        ' comma, so such a box is set to "0" before any range test. The zero is written back into
        ' the box the user sees.
        If Not IsNumeric(txtuno.Text) Then
            ' Every test below calls CDbl on txtuno.Text again instead of reusing a stored number,
            ' so the box text itself must convert. Writing "0" here is what lets those later
            ' conversions succeed. IsNumeric and CDbl both follow the current culture, so a typed
            ' decimal is read with the regional decimal separator.
            txtuno.Text = "0"
        End If
        ' txtdue is set to "0" as well, even for choices that never read it, so it may show "0"
        ' after any click.
        If Not IsNumeric(txtdue.Text) Then
            ' txtdue is read only by the rows that take two inputs. Under cmdscelta 0 that is the
            ' row for the pair 1 and 0. Under cmdscelta 1 it is the pairs 3 and 7 and 8 and 1.
            ' Under cmdscelta 3 it is several rows, such as 0 and 0, 0 and 3, cmbPrimaselez 2, 12
            ' and 13.
            txtdue.Text = "0"
        End If

        ' Button1 is enabled before any selection or range is checked. It therefore becomes usable
        ' after every click, including one that ends with a range message or a zero price.
        Button1.Enabled = True
        ' The code chooses a formula by cmdscelta first, then by the index pair of cmbPrimaselez
        ' and cmbsecondascelta. An index of -1 (nothing selected) matches no branch and leaves prezzo
        ' at 0. Inside this cmdscelta branch, an out-of-range value shows no message; it just
        ' leaves prezzo at 0.
        If cmdscelta.SelectedIndex = 0 Then
            ' Under cmdscelta 0 the accepted index pairs are 0/0 to 0/3, 1/0, 2/0, 2/1, 3/0 and
            ' 4/0. The ElseIf chain runs at most one of them per click, and any other pair falls
            ' through with prezzo still 0.
            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then

                ' VB And does not short-circuit, so every CDbl in these tests runs even when the
                ' option test is already False. In each ElseIf chain, only the first true test
                ' assigns prezzo.
                If optstandard.Checked = True And optcabina.Checked = True _
                    And CDbl(txtuno.Text) >= 41 And CDbl(txtuno.Text) <= 170 Then

                    ' Example: 100 gives 40726 + 18139 = 58865 before the reduction.
                    prezzo = 407.26 * CDbl(txtuno.Text) + 18139

                ElseIf optstandard.Checked = True And optnocabina.Checked = True _
                      And CDbl(txtuno.Text) >= 35 And CDbl(txtuno.Text) <= 114 Then

                    ' This row is reached only when the cabina test above fails. That happens when
                    ' optcabina is not checked or txtuno is outside 41 to 170. At the range ends
                    ' it gives 364.22 × 35 + 8897 = 21644.7 and 364.22 × 114 + 8897 = 50418.08.
                    prezzo = 364.22 * CDbl(txtuno.Text) + 8897
                ElseIf optpowershift.Checked = True _
                       And CDbl(txtuno.Text) >= 72 And CDbl(txtuno.Text) <= 189 Then

                    ' The powershift rows ignore the cabin options. Up to 189 one slope applies,
                    ' giving 131348.39 at 189; above 189 the next formula gives 136503.3 at 190.
                    prezzo = 732.51 * CDbl(txtuno.Text) - 7096

                ElseIf optpowershift.Checked = True _
                    And CDbl(txtuno.Text) > 189 And CDbl(txtuno.Text) <= 500 Then

                    ' The lower test is > 189, not >= 190, so a fractional value between the two
                    ' segments also lands here. For example, 189.5 gives 159212.215 - 23129 =
                    ' 136083.215. At the top, 500 gives 420085 - 23129 = 396956.
                    prezzo = 840.17 * CDbl(txtuno.Text) - 23129

                ElseIf optcvt.Checked = True And CDbl(txtuno.Text) >= 69 And CDbl(txtuno.Text) <= 517 Then

                    ' No intercept, so the price is proportional: 100 gives 81431.
                    prezzo = 814.31 * CDbl(txtuno.Text)

                Else
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then
                ' This row has no optstandard test. optcabina is tried before optcvt, and the
                ' first true test wins.
                If optcabina.Checked = True And CDbl(txtuno.Text) >= 72 And CDbl(txtuno.Text) <= 112 Then

                    ' At the ends of the 72 to 112 range this gives 46914.96 and 58782.16. A value
                    ' from 38 to 71 with optcabina checked does not move on to the nocabina row.
                    ' It matches only if optnocabina is the checked option.
                    prezzo = 296.68 * CDbl(txtuno.Text) + 25554

                ElseIf optnocabina.Checked = True And CDbl(txtuno.Text) >= 38 And CDbl(txtuno.Text) <= 109 Then

                    ' This is proportional with no intercept, so 100 gives 48612. Doubling the
                    ' input doubles the price.
                    prezzo = 486.12 * CDbl(txtuno.Text)

                ElseIf optcvt.Checked = True And CDbl(txtuno.Text) >= 49 And CDbl(txtuno.Text) <= 112 Then

                    ' optcvt is tried last in this row. At the floor, 49 gives 11627.7 + 58343 =
                    ' 69970.7, so most of the price comes from the intercept.
                    prezzo = 237.3 * CDbl(txtuno.Text) + 58343

                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then
                ' With CBreversibile checked, only the cabin options matter. The cab formula adds
                ' 8000 to the same slope, but its range starts at 24 instead of 20.
                If CBreversibile.Checked = True Then
                    ' Inside the CBreversibile branch, optstandard, optpowershift and optcvt are
                    ' not read at all. Only the two cabin options and txtuno decide the result.
                    If optnocabina.Checked = True And CDbl(txtuno.Text) >= 20 And CDbl(txtuno.Text) <= 98 Then

                        ' Example: 50 gives 527.72 × 50 = 26386 before the reduction.
                        prezzo = 527.72 * CDbl(txtuno.Text)

                    ElseIf optcabina.Checked = True And CDbl(txtuno.Text) >= 24 And CDbl(txtuno.Text) <= 98 Then

                        ' With optcabina checked, a value from 20 to just under 24 matches neither
                        ' row and leaves prezzo at 0 with no message. At 24 the price is 12665.28
                        ' + 8000 = 20665.28.
                        prezzo = 527.72 * CDbl(txtuno.Text) + 8000

                    End If
                ElseIf CBreversibile.Checked = False Then
                    ' Without CBreversibile, optstandard is tried before optcvt. If neither is
                    ' checked, prezzo stays 0.
                    If optstandard.Checked = True Then
                        ' Both cabin rows here accept the same 20 to 98 range. They differ only by
                        ' the 8000 added for the cab.
                        If optnocabina.Checked = True And CDbl(txtuno.Text) >= 20 And CDbl(txtuno.Text) <= 98 Then

                            ' Example: 50 gives 480.66 × 50 = 24033.
                            prezzo = 480.66 * CDbl(txtuno.Text)

                        ElseIf optcabina.Checked = True And CDbl(txtuno.Text) >= 20 And CDbl(txtuno.Text) <= 98 Then

                            ' With the same 50, the cab version gives 24033 + 8000 = 32033.
                            prezzo = 480.66 * CDbl(txtuno.Text) + 8000

                        End If
                    ElseIf optcvt.Checked = True Then
                        ' For nocabina the accepted range here is 38 to 109, wider at the top than
                        ' the cab row below it.
                        If optnocabina.Checked = True And CDbl(txtuno.Text) >= 38 And CDbl(txtuno.Text) <= 109 Then

                            ' The two CVT formulas differ by exactly 8000 in intercept but accept
                            ' different ranges, 38 to 109 and 20 to 98. At 38 this gives 23838.04.
                            prezzo = 713.08 * CDbl(txtuno.Text) - 3259

                        ElseIf optcabina.Checked = True And CDbl(txtuno.Text) >= 20 And CDbl(txtuno.Text) <= 98 Then

                            ' At the ends of 20 to 98 this gives 14261.6 + 4741 = 19002.6 and
                            ' 69881.84 + 4741 = 74622.84.
                            prezzo = 713.08 * CDbl(txtuno.Text) + 4741

                        End If
                    End If
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then
                ' The two options accept ranges that do not overlap: 383 to 628 and 73 to 114.
                If optgomma.Checked = True And CDbl(txtuno.Text) >= 383 And CDbl(txtuno.Text) <= 628 Then

                    ' Example at the floor: 383 gives 262408.62 + 73725 = 336133.62.
                    prezzo = 685.14 * CDbl(txtuno.Text) + 73725
                ElseIf optacciaio.Checked = True And CDbl(txtuno.Text) >= 73 And CDbl(txtuno.Text) <= 114 Then

                    ' Example: 100 gives 38828 + 13191 = 52019.
                    prezzo = 388.28 * CDbl(txtuno.Text) + 13191

                End If

            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then
                ' Both inputs must be in range; otherwise prezzo stays 0 with no message. Example: 100
                ' and 5000 give 32500 + 20025 + 30780.5 = 83305.5.
                If CDbl(txtuno.Text) >= 48 And CDbl(txtuno.Text) <= 177 Then
                    ' txtdue is read only after txtuno has passed its own range. An out-of-range
                    ' txtuno therefore never reaches the txtdue test.
                    If CDbl(txtdue.Text) >= 3400 And CDbl(txtdue.Text) <= 15650 Then
                        ' The two inputs contribute independently. Each extra unit of txtdue adds
                        ' 6.1561 before the reduction, about 4.77 after it.
                        prezzo = 32500 + 200.25 * CDbl(txtuno.Text) + 6.1561 * CDbl(txtdue.Text)
                    Else
                    End If
                Else
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then
                ' optfissa is tried before optautolivellante. The two ranges overlap from 230 to
                ' 363, so a value in that band goes to whichever option is found checked first in
                ' this order.
                If optfissa.Checked = True And CDbl(txtuno.Text) >= 158 And CDbl(txtuno.Text) <= 653 Then

                    ' Example: 200 gives 163678 + 10126 = 173804.
                    prezzo = 818.39 * CDbl(txtuno.Text) + 10126

                ElseIf optautolivellante.Checked = True And CDbl(txtuno.Text) >= 230 And CDbl(txtuno.Text) <= 363 Then

                    ' Most of this price is the intercept. Example: 300 gives 139812 + 179565 =
                    ' 319377.
                    prezzo = 466.04 * CDbl(txtuno.Text) + 179565

                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then
                ' The three crop options accept very different scales: 4 to 14, 3.7 to 10.7 and
                ' 1200 to 2500. A value valid for one is usually rejected by the others, which
                ' leaves prezzo at 0.
                If optmais.Checked = True And CDbl(txtuno.Text) >= 4 And CDbl(txtuno.Text) <= 14 Then

                    ' Example: 10 gives 44896 + 5754 = 50650.
                    prezzo = 4489.6 * CDbl(txtuno.Text) + 5754

                ElseIf optfrumento.Checked = True And CDbl(txtuno.Text) >= 3.7 And CDbl(txtuno.Text) <= 10.7 Then

                    ' At 3.7 this gives 19730.25 - 1935 = 17795.25.
                    prezzo = 5332.5 * CDbl(txtuno.Text) - 1935

                ElseIf optgirasole.Checked = True And CDbl(txtuno.Text) >= 1200 And CDbl(txtuno.Text) <= 2500 Then

                    ' At 1200 this gives 20544 - 1639 = 18905.
                    prezzo = 17.12 * CDbl(txtuno.Text) - 1639

                End If


            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then
                ' optsemoventi and opttrainate accept ranges that do not overlap: 60 to 175 and
                ' 450 to 5200.
                If optsemoventi.Checked = True And CDbl(txtuno.Text) >= 60 And CDbl(txtuno.Text) <= 175 Then

                    ' Example: 100 gives 99620 + 63437 = 163057.
                    prezzo = 996.2 * CDbl(txtuno.Text) + 63437
                ElseIf opttrainate.Checked = True And CDbl(txtuno.Text) >= 450 And CDbl(txtuno.Text) <= 5200 Then

                    ' At 450 this gives 4563.9 + 81431 = 85994.9.
                    prezzo = 10.142 * CDbl(txtuno.Text) + 81431

                End If

            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then

                ' No option button is read in this row; only txtuno and the two combo indices
                ' matter.
                If CDbl(txtuno.Text) >= 408 And CDbl(txtuno.Text) <= 1078 Then

                    ' Example: 500 gives 190890 + 182361 = 373251.
                    prezzo = 381.78 * CDbl(txtuno.Text) + 182361

                Else
                End If
            End If


        ElseIf cmdscelta.SelectedIndex = 1 Then

            ' Under cmdscelta 1, every row that tests a range shows a message naming the accepted
            ' range when the value falls outside. Unlike cmdscelta 0, no option buttons are read.
            ' A pair with no row still shows nothing and leaves prezzo at 0.
            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then

                ' txtuno is 0 after an empty or non-numeric entry, so an empty box lands in this
                ' row's message branch because 0 is below 85.
                If CDbl(txtuno.Text) >= 85 And CDbl(txtuno.Text) <= 3000 Then

                    ' Example: 1000 gives 7130 before the reduction.
                    prezzo = 7.13 * CDbl(txtuno.Text)

                Else

                    ' MessageBox.Show is modal, so the box is cleared only after the user
                    ' dismisses the message. The method then continues to the final label update,
                    ' which shows a zero price.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 85kg e 3000kg")
                    ' Clearing the box means the next click turns it into "0", which fails this
                    ' range again until a value is typed. The same applies to every message branch
                    ' below.
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then

                ' This row accepts 380 to 3500. The value 0 written for an empty box again falls
                ' below the floor.
                If CDbl(txtuno.Text) >= 380 And CDbl(txtuno.Text) <= 3500 Then

                    ' Proportional, so 1000 gives 10700, and after the final reduction 8292.5.
                    prezzo = 10.7 * CDbl(txtuno.Text)

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 380kg e 3500kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then

                ' This row has a high floor of 950, so small values that pass neighbouring rows
                ' are rejected here.
                If CDbl(txtuno.Text) >= 950 And CDbl(txtuno.Text) <= 3000 Then

                    ' Example: 1000 gives 10365 before the reduction.
                    prezzo = 10.365 * CDbl(txtuno.Text)

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 950 kg e 3000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then

                ' Accepted range 160 to 1800.
                If CDbl(txtuno.Text) >= 160 And CDbl(txtuno.Text) <= 1800 Then

                    ' Example at the floor: 160 gives 1605.6 + 256.65 = 1862.25.
                    prezzo = 10.035 * CDbl(txtuno.Text) + 256.65

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 160 kg e 1800kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 4 Then

                ' Accepted range 380 to 5500.
                If CDbl(txtuno.Text) >= 380 And CDbl(txtuno.Text) <= 5500 Then

                    ' Negative intercept; at the floor of 380 the price is still 4812.32 - 4061.6
                    ' = 750.72.
                    prezzo = 12.664 * CDbl(txtuno.Text) - 4061.6

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 380 kg e 5500kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 5 Then

                ' Accepted range 520 to 1890.
                If CDbl(txtuno.Text) >= 520 And CDbl(txtuno.Text) <= 1890 Then

                    ' At 520 this gives 4030.52 - 674.8 = 3355.72.
                    prezzo = 7.751 * CDbl(txtuno.Text) - 674.8

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 520 kg e 1890kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 6 Then

                ' Accepted range 565 to 9000, one of the widest single-input ranges under
                ' cmdscelta 1.
                If CDbl(txtuno.Text) >= 565 And CDbl(txtuno.Text) <= 9000 Then

                    ' Example: 1000 gives 8746.9 + 348.27 = 9095.17.
                    prezzo = 8.7469 * CDbl(txtuno.Text) + 348.27

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 565 kg e 9000kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 7 Then

                ' Accepted range 190 to 2500.
                If CDbl(txtuno.Text) >= 190 And CDbl(txtuno.Text) <= 2500 Then

                    ' Example: 1000 gives 7150.4 + 557.12 = 7707.52.
                    prezzo = 7.1504 * CDbl(txtuno.Text) + 557.12

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 190 kg e 2500kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 8 Then

                ' Accepted range 470 to 5700.
                If CDbl(txtuno.Text) >= 470 And CDbl(txtuno.Text) <= 5700 Then

                    ' Example: 1000 gives 6890.7 + 1024.8 = 7915.5.
                    prezzo = 6.8907 * CDbl(txtuno.Text) + 1024.8

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 470 kg e 5700kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 9 Then

                ' Accepted range 690 to 8500.
                If CDbl(txtuno.Text) >= 690 And CDbl(txtuno.Text) <= 8500 Then

                    ' Example: 1000 gives 9742.8 + 1759.8 = 11502.6.
                    prezzo = 9.7428 * CDbl(txtuno.Text) + 1759.8

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 690 kg e 8500kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 10 Then

                ' Accepted range 130 to 1550.
                If CDbl(txtuno.Text) >= 130 And CDbl(txtuno.Text) <= 1550 Then

                    ' No intercept, so the price is proportional: 1000 gives 11269.
                    prezzo = 11.269 * CDbl(txtuno.Text)

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 130 kg e 1550kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 11 Then

                ' Accepted range 1180 to 3900.
                If CDbl(txtuno.Text) >= 1180 And CDbl(txtuno.Text) <= 3900 Then

                    ' Example: 2000 gives 21258 + 5034 = 26292.
                    prezzo = 10.629 * CDbl(txtuno.Text) + 5034

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1180 kg e 3900kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 12 Then

                ' Accepted range 80 to 4000. This is the last row for cmbPrimaselez 0 under
                ' cmdscelta 1, so a second index of 13 or more matches nothing.
                If CDbl(txtuno.Text) >= 80 And CDbl(txtuno.Text) <= 4000 Then

                    ' Example: 1000 gives 6417 + 288 = 6705.
                    prezzo = 6.417 * CDbl(txtuno.Text) + 288

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 80 kg e 4000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then

                ' The bounds are fractional. CDbl reads the box with the current culture's decimal
                ' separator, so how a typed value such as 1,9 or 1.9 is read depends on the
                ' regional settings.
                If CDbl(txtuno.Text) >= 1.9 And CDbl(txtuno.Text) <= 6 Then

                    ' At 1.9 this gives 8789.59 - 2182 = 6607.59.
                    prezzo = 4626.1 * CDbl(txtuno.Text) - 2182

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,9m e 6m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 570 to 11670.
                If CDbl(txtuno.Text) >= 570 And CDbl(txtuno.Text) <= 11670 Then

                    ' Example: 1000 gives 10451 + 10352 = 20803.
                    prezzo = 10.451 * CDbl(txtuno.Text) + 10352

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 570 kg e 11670kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Accepted range 559 to 8000.
                If CDbl(txtuno.Text) >= 559 And CDbl(txtuno.Text) <= 8000 Then

                    ' Example: 1000 gives 15048 + 3066 = 18114.
                    prezzo = 15.048 * CDbl(txtuno.Text) + 3066

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 559 kg e 8000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 3 Then

                ' This is the second fractional range for cmbPrimaselez 1, and the same separator
                ' dependence applies.
                If CDbl(txtuno.Text) >= 1.2 And CDbl(txtuno.Text) <= 6.5 Then

                    ' The steep slope makes small input changes large: 1.2 gives 18510 - 289 =
                    ' 18221, and 6.5 gives 100262.5 - 289 = 99973.5.
                    prezzo = 15425 * CDbl(txtuno.Text) - 289

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,2 e 6,5m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 340 to 2500.
                If CDbl(txtuno.Text) >= 340 And CDbl(txtuno.Text) <= 2500 Then

                    ' Example: 1000 gives 1790 + 3793 = 5583.
                    prezzo = 1.79 * CDbl(txtuno.Text) + 3793

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 340 dm3 e 2500 dm3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 700 to 3500.
                If CDbl(txtuno.Text) >= 700 And CDbl(txtuno.Text) <= 3500 Then

                    ' Example: 1000 gives 2315 + 2680 = 4995.
                    prezzo = 2.315 * CDbl(txtuno.Text) + 2680

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 700 dm3 e 3500 dm3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Accepted range 1100 to 5000.
                If CDbl(txtuno.Text) >= 1100 And CDbl(txtuno.Text) <= 5000 Then

                    ' Example: 2000 gives 5697.8 + 11992 = 17689.8.
                    prezzo = 2.8489 * CDbl(txtuno.Text) + 11992

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1100 dm3 e 5000 dm3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 3 Then

                ' Accepted range 3 to 10, the same range as the pair 2 and 5 below.
                If CDbl(txtuno.Text) >= 3 And CDbl(txtuno.Text) <= 10 Then

                    ' Example: 5 gives 3642.25 + 7099 = 10741.25.
                    prezzo = 728.45 * CDbl(txtuno.Text) + 7099

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 3 m3 e 10 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 4 Then

                ' Accepted range 9 to 30.
                If CDbl(txtuno.Text) >= 9 And CDbl(txtuno.Text) <= 30 Then

                    ' At 9 this gives 33598.8 - 19164 = 14434.8.
                    prezzo = 3733.2 * CDbl(txtuno.Text) - 19164

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 9 m3 e 30 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 5 Then

                ' Same range as the pair 2 and 3 above, with a steeper slope and higher intercept.
                If CDbl(txtuno.Text) >= 3 And CDbl(txtuno.Text) <= 10 Then

                    ' Example: 5 gives 4367.7 + 8028.3 = 12396, compared with 10741.25 from the
                    ' pair 2 and 3.
                    prezzo = 873.54 * CDbl(txtuno.Text) + 8028.3

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 3 m3 e 10 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 6 Then

                ' The pairs 2 and 6 and 2 and 7 share the 1800 to 8000 range and differ only in
                ' slope and intercept.
                If CDbl(txtuno.Text) >= 1800 And CDbl(txtuno.Text) <= 8000 Then

                    ' Example: 5000 gives 8108.5 + 4970 = 13078.5.
                    prezzo = 1.6217 * CDbl(txtuno.Text) + 4970

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1800 m3 e 8000 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 7 Then

                ' Same range as the row above.
                If CDbl(txtuno.Text) >= 1800 And CDbl(txtuno.Text) <= 8000 Then

                    ' Example: 5000 gives 8870 + 7255.3 = 16125.3, which is 3046.8 more than the
                    ' row above at the same input.
                    prezzo = 1.774 * CDbl(txtuno.Text) + 7255.3

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1800 m3 e 8000 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 8 Then

                ' The pairs 2 and 8 and 2 and 9 share the 5840 to 30000 range.
                If CDbl(txtuno.Text) >= 5840 And CDbl(txtuno.Text) <= 30000 Then

                    ' Example: 10000 gives 27917 + 5774.6 = 33691.6.
                    prezzo = 2.7917 * CDbl(txtuno.Text) + 5774.6

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 5840 litri e 30000 litri")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 9 Then

                If CDbl(txtuno.Text) >= 5840 And CDbl(txtuno.Text) <= 30000 Then

                    ' Same slope and range as the row above; the intercept is 3787.5 higher.
                    prezzo = 2.7917 * CDbl(txtuno.Text) + 9562.1

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 5840 litri e 30000 litri")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then

                ' The pairs 3 and 0 to 3 and 3 all accept 300 to 4000 and differ only in their
                ' formulas.
                If CDbl(txtuno.Text) >= 300 And CDbl(txtuno.Text) <= 4000 Then

                    ' Example: 1000 gives 4210 + 3549 = 7759.
                    prezzo = 4.21 * CDbl(txtuno.Text) + 3549

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300 litri e 4000 litri")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 300 to 4000, as in the row above.
                If CDbl(txtuno.Text) >= 300 And CDbl(txtuno.Text) <= 4000 Then

                    ' Example: 1000 gives 5935 + 5520 = 11455.
                    prezzo = 5.935 * CDbl(txtuno.Text) + 5520

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300 litri e 4000 litri")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 2 Then

                If CDbl(txtuno.Text) >= 300 And CDbl(txtuno.Text) <= 4000 Then

                    ' Same slope and range as the row above; the intercept is 7000 higher.
                    prezzo = 5.935 * CDbl(txtuno.Text) + 12520

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300 litri e 4000 litri")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 3 Then

                ' Accepted range 300 to 4000.
                If CDbl(txtuno.Text) >= 300 And CDbl(txtuno.Text) <= 4000 Then

                    ' At 300 this gives 5307.3 - 1491.6 = 3815.7.
                    prezzo = 17.691 * CDbl(txtuno.Text) - 1491.6

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300 litri e 4000 litri")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 4 Then

                ' The pairs 3 and 4 to 3 and 6 all accept 800 to 4000.
                If CDbl(txtuno.Text) >= 800 And CDbl(txtuno.Text) <= 4000 Then

                    ' Example: 1000 gives 16966 + 24281 = 41247.
                    prezzo = 16.966 * CDbl(txtuno.Text) + 24281

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 800 litri e 4000 litri")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 5 Then

                If CDbl(txtuno.Text) >= 800 And CDbl(txtuno.Text) <= 4000 Then

                    ' Rows 4 to 6 share slope and range. Their intercepts are 24281, 20781 and
                    ' 28781.
                    prezzo = 16.966 * CDbl(txtuno.Text) + 20781

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 800 litri e 4000 litri")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 6 Then

                ' Accepted range 800 to 4000, as in the two rows above.
                If CDbl(txtuno.Text) >= 800 And CDbl(txtuno.Text) <= 4000 Then

                    ' Example: 1000 gives 16966 + 28781 = 45747, the highest of the three rows
                    ' sharing this slope.
                    prezzo = 16.966 * CDbl(txtuno.Text) + 28781

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 800 litri e 4000 litri")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 7 Then

                ' txtdue is tested before txtuno here. When both are out of range, only the txtdue
                ' message appears and only txtdue is cleared. Example: 1000 and 4 give 15881.61 +
                ' 7483.8 + 24160.44 = 47525.85.
                If CDbl(txtdue.Text) >= 1 And CDbl(txtdue.Text) <= 8 Then
                    ' txtuno is tested only after txtdue passes, so its message is shown only once
                    ' txtdue is valid.
                    If CDbl(txtuno.Text) >= 300 And CDbl(txtuno.Text) <= 3200 Then
                        ' No rounding is applied to either input, so a fractional txtdue such as
                        ' 2.5 contributes 6040.11 × 2.5 = 15100.275.
                        prezzo = 15881.61 + 7.4838 * CDbl(txtuno.Text) + 6040.11 * CDbl(txtdue.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 300 e 3200 dm3")
                        txtuno.Text = ""
                    End If
                Else
                    ' Only txtdue is cleared here. A valid txtuno keeps its text, and the next
                    ' click re-tests both.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1 e 8 lati parete")
                    txtdue.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 8 Then

                ' Accepted range 1600 to 5000.
                If CDbl(txtuno.Text) >= 1600 And CDbl(txtuno.Text) <= 5000 Then

                    ' At 1600 this gives 131955.2 - 43297 = 88658.2.
                    prezzo = 82.472 * CDbl(txtuno.Text) - 43297

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1600dm3 e 5000 dm3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 9 Then

                ' Accepted range 50 to 500.
                If CDbl(txtuno.Text) >= 50 And CDbl(txtuno.Text) <= 500 Then

                    ' Example: 100 gives 1516 + 962 = 2478.
                    prezzo = 15.16 * CDbl(txtuno.Text) + 962

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 50kg e 500kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 1700 to 16500.
                If CDbl(txtuno.Text) >= 1700 And CDbl(txtuno.Text) <= 16500 Then

                    ' At 1700 this gives 32063.7 - 9985 = 22078.7.
                    prezzo = 18.861 * CDbl(txtuno.Text) - 9985

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1700kg e 16500kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Up to 1032 the price is flat. Above 1032 it is linear, giving 13.788 × 1033
                ' - 2154 = 12089.004 at 1033, just above the flat 12084.
                If CDbl(txtuno.Text) >= 400 And CDbl(txtuno.Text) <= 1032 Then

                    ' The price is the same for every value from 400 to 1032; the input only
                    ' decides whether this branch is taken.
                    prezzo = 12084

                ElseIf CDbl(txtuno.Text) > 1032 And CDbl(txtuno.Text) <= 7000 Then

                    ' The lower test is > 1032, so a fractional value such as 1032.5 takes this
                    ' linear branch, not the flat one.
                    prezzo = 13.788 * CDbl(txtuno.Text) - 2154

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 400kg e 7000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 2 Then

                ' The input only gates the result; every value from 50 to 150 gives the same
                ' price.
                If CDbl(txtuno.Text) >= 50 And CDbl(txtuno.Text) <= 150 Then

                    ' The flat price becomes 3360 × 0.775 = 2604 after the reduction.
                    prezzo = 3360

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 50kg e 150kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 3 Then

                ' At 599 this gives 12889.176. Above 599 the price becomes the flat 12900.
                If CDbl(txtuno.Text) >= 150 And CDbl(txtuno.Text) <= 599 Then

                    ' At the floor, 150 gives 3183.6 + 176 = 3359.6.
                    prezzo = 21.224 * CDbl(txtuno.Text) + 176

                ElseIf CDbl(txtuno.Text) > 599 And CDbl(txtuno.Text) <= 1000 Then

                    ' Every value above 599 up to 1000 gives this flat price, including fractional
                    ' values just above 599.
                    prezzo = 12900

                Else
                    ' The two branches together cover 150 to 1000 without a gap, so only values
                    ' outside that span reach this message.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 150kg e 1000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 4 Then

                ' At 599 this gives 17236.496, and above 599 up to 1500 is the flat 17300. The
                ' rising part above 1500 gives 17302.6 at 1501 and ends at 20827 for 1600, just
                ' under the flat 20850 that follows.
                If CDbl(txtuno.Text) >= 150 And CDbl(txtuno.Text) <= 599 Then

                    ' At the floor, 150 gives 4635.6 - 1275 = 3360.6.
                    prezzo = 30.904 * CDbl(txtuno.Text) - 1275


                ElseIf CDbl(txtuno.Text) > 599 And CDbl(txtuno.Text) <= 1500 Then

                    ' Flat price for every value above 599 up to 1500.
                    prezzo = 17300


                ElseIf CDbl(txtuno.Text) > 1500 And CDbl(txtuno.Text) <= 1600 Then

                    ' Example inside the band: 1550 gives 55180 - 36133 = 19047.
                    prezzo = 35.6 * CDbl(txtuno.Text) - 36133

                ElseIf CDbl(txtuno.Text) > 1600 And CDbl(txtuno.Text) <= 2200 Then

                    ' Flat price for every value above 1600 up to 2200.
                    prezzo = 20850

                Else
                    ' Only the first segment uses >=; later ones use > on their lower bound. The
                    ' four segments therefore cover 150 to 2200 with no gap or overlap.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 150kg e 2200kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 5 Then

                ' Accepted range 1600 to 13300.
                If CDbl(txtuno.Text) >= 1600 And CDbl(txtuno.Text) <= 13300 Then

                    ' Example at the floor: 1600 gives 19884.8 - 135 = 19749.8.
                    prezzo = 12.428 * CDbl(txtuno.Text) - 135

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1600kg e 13300kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 6 Then

                ' At 1350 this gives 21403.75. The steep part above 1350 runs from 21550.36 at 1351
                ' to 36139 at 1450, next to the flat 36150 above it.
                If CDbl(txtuno.Text) >= 190 And CDbl(txtuno.Text) <= 1350 Then

                    ' At the floor, 190 gives 2995.35 + 121 = 3116.35.
                    prezzo = 15.765 * CDbl(txtuno.Text) + 121

                ElseIf CDbl(txtuno.Text) > 1350 And CDbl(txtuno.Text) <= 1450 Then

                    ' Example inside the narrow band: 1400 gives 206304 - 177533 = 28771.
                    prezzo = 147.36 * CDbl(txtuno.Text) - 177533


                ElseIf CDbl(txtuno.Text) > 1450 And CDbl(txtuno.Text) <= 9000 Then

                    ' Flat price for every value above 1450 up to 9000.
                    prezzo = 36150

                Else
                    ' The three segments cover 190 to 9000 with no gap, so only values outside
                    ' that span reach this message.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 190kg e 9000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 7 Then

                ' Fractional bounds again, read with the current culture's decimal separator.
                If CDbl(txtuno.Text) >= 1.5 And CDbl(txtuno.Text) <= 2.5 Then

                    ' Example: 2 gives 1237.5 + 1840 = 3077.5.
                    prezzo = 618.75 * CDbl(txtuno.Text) + 1840

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,5m e 2,5m")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 8 Then

                ' At 2300 this gives 27398.82. The second formula, above 2300, gives 30043.47 at 2301.
                If CDbl(txtuno.Text) >= 680 And CDbl(txtuno.Text) <= 2300 Then

                    ' At the floor, 680 gives 7327 + 2616.32 = 9943.32.
                    prezzo = 10.775 * CDbl(txtuno.Text) + 2616.32

                ElseIf CDbl(txtuno.Text) > 2300 And CDbl(txtuno.Text) <= 4000 Then

                    ' At the top, 4000 gives 85880 - 19359 = 66521.
                    prezzo = 21.47 * CDbl(txtuno.Text) - 19359


                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 680kg e 4000kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 9 Then

                ' Accepted range 300 to 6300.
                If CDbl(txtuno.Text) >= 300 And CDbl(txtuno.Text) <= 6300 Then

                    ' Example: 1000 gives 10055.2 + 767.2 = 10822.4.
                    prezzo = 10.0552 * CDbl(txtuno.Text) + 767.2

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300kg e 6300kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 126 to 246.
                If CDbl(txtuno.Text) >= 126 And CDbl(txtuno.Text) <= 246 Then

                    ' Example: 200 gives 126740 + 54220 = 180960.
                    prezzo = 633.7 * CDbl(txtuno.Text) + 54220

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 126 e 246 CV")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 10 to 40.
                If CDbl(txtuno.Text) >= 10 And CDbl(txtuno.Text) <= 40 Then

                    ' Example: 20 gives 82766 + 98926 = 181692.
                    prezzo = 4138.3 * CDbl(txtuno.Text) + 98926

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 10 m3 e 40 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 2 Then

                ' The pairs 5 and 2 to 5 and 6 all accept 11 to 31 and differ only in slope and
                ' intercept.
                If CDbl(txtuno.Text) >= 11 And CDbl(txtuno.Text) <= 31 Then

                    ' Example: 20 gives 129046 + 65340 = 194386.
                    prezzo = 6452.3 * CDbl(txtuno.Text) + 65340

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 11 m3 e 31 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 3 Then

                ' Accepted range 11 to 31.
                If CDbl(txtuno.Text) >= 11 And CDbl(txtuno.Text) <= 31 Then

                    ' Example: 20 gives 40092 + 4830.7 = 44922.7.
                    prezzo = 2004.6 * CDbl(txtuno.Text) + 4830.7

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 11 m3 e 31 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 4 Then

                If CDbl(txtuno.Text) >= 11 And CDbl(txtuno.Text) <= 31 Then

                    ' Same slope and range as the row above; the intercept is 8550.3 higher.
                    prezzo = 2004.6 * CDbl(txtuno.Text) + 13381

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 11 m3 e 31 m3")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 5 Then

                ' Accepted range 11 to 31.
                If CDbl(txtuno.Text) >= 11 And CDbl(txtuno.Text) <= 31 Then

                    ' Example: 20 gives 32514 + 12875 = 45389.
                    prezzo = 1625.7 * CDbl(txtuno.Text) + 12875

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 11 m3 e 31 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 6 Then

                ' Accepted range 11 to 31.
                If CDbl(txtuno.Text) >= 11 And CDbl(txtuno.Text) <= 31 Then

                    ' Example: 20 gives 33174 + 21427 = 54601.
                    prezzo = 1658.7 * CDbl(txtuno.Text) + 21427

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 11 m3 e 31 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 7 Then

                ' Accepted range 7 to 50, wider on both ends than the rows above.
                If CDbl(txtuno.Text) >= 7 And CDbl(txtuno.Text) <= 50 Then

                    ' Example: 10 gives 17365 + 17659 = 35024.
                    prezzo = 1736.5 * CDbl(txtuno.Text) + 17659

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 7 m3 e 50 m3")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 6 And cmbsecondascelta.SelectedIndex = 0 Then

                ' cmbPrimaselez 6 has only this one row under cmdscelta 1, so any other second
                ' index matches nothing.
                If CDbl(txtuno.Text) >= 250 And CDbl(txtuno.Text) <= 10800 Then

                    ' Example: 1000 gives 6221 + 4764 = 10985.
                    prezzo = 6.221 * CDbl(txtuno.Text) + 4764

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 250kg e 10800kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 450 to 1850.
                If CDbl(txtuno.Text) >= 450 And CDbl(txtuno.Text) <= 1850 Then

                    ' Example: 1000 gives 3481.5 + 1718.1 = 5199.6.
                    prezzo = 3.4815 * CDbl(txtuno.Text) + 1718.1

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 450 kg e 1850 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 1250 to 7300.
                If CDbl(txtuno.Text) >= 1250 And CDbl(txtuno.Text) <= 7300 Then

                    ' At 1250 this gives 8415.875 - 2576 = 5839.875.
                    prezzo = 6.7327 * CDbl(txtuno.Text) - 2576

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1250 e 7300 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Accepted range 6000 to 9500.
                If CDbl(txtuno.Text) >= 6000 And CDbl(txtuno.Text) <= 9500 Then

                    ' Example: 8000 gives 43721.6 + 17178 = 60899.6.
                    prezzo = 5.4652 * CDbl(txtuno.Text) + 17178

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 6000 e 9500 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 3 Then

                ' Accepted range 450 to 3700.
                If CDbl(txtuno.Text) >= 450 And CDbl(txtuno.Text) <= 3700 Then

                    ' Example: 1000 gives 4750 + 2512 = 7262.
                    prezzo = 4.75 * CDbl(txtuno.Text) + 2512

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 450 e 3700 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 And cmbsecondascelta.SelectedIndex = 4 Then

                ' The floor is 1, so the 0 written for an empty box still fails and shows the
                ' message.
                If CDbl(txtuno.Text) >= 1 And CDbl(txtuno.Text) <= 10000 Then

                    ' Example: 1000 gives 3987 + 248.7 = 4235.7.
                    prezzo = 3.987 * CDbl(txtuno.Text) + 248.7

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1 e 10000 kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 8 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 200 to 4800.
                If CDbl(txtuno.Text) >= 200 And CDbl(txtuno.Text) <= 4800 Then

                    ' Example: 1000 gives 6956.4 + 375.5 = 7331.9.
                    prezzo = 6.9564 * CDbl(txtuno.Text) + 375.5

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 200kg e 4800kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 8 And cmbsecondascelta.SelectedIndex = 1 Then

                ' txtdue is tested first here too, and it is the term with the 9.7215 slope.
                ' Example: txtdue 1000 and txtuno 3 give 9721.5 + 1578.93 + 452 = 11752.43.
                If CDbl(txtdue.Text) >= 300 And CDbl(txtdue.Text) <= 1750 Then
                    ' txtuno is tested only after txtdue passes; its accepted range is 1 to 7.
                    If CDbl(txtuno.Text) >= 1 And CDbl(txtuno.Text) <= 7 Then
                        prezzo = 9.7215 * CDbl(txtdue.Text) + 526.31 * CDbl(txtuno.Text) + 452
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 1m e 7m")
                        txtuno.Text = ""
                    End If
                Else
                    ' Only txtdue is cleared here, and the txtuno text is left as typed.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 300kg e 1750kg")
                    txtdue.Text = ""
                End If
            End If
        ElseIf cmdscelta.SelectedIndex = 2 Then
            ' Under cmdscelta 2 the rows are 0/0 to 0/6, 1/0 to 1/2, 2/0 to 2/2 and 3/0 to 3/3.
            ' Each has a message branch.
            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 125 to 450.
                If CDbl(txtuno.Text) >= 125 And CDbl(txtuno.Text) <= 450 Then

                    ' Example: 200 gives 2092.2 + 3923 = 6015.2.
                    prezzo = 10.461 * CDbl(txtuno.Text) + 3923

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 125kg e 450kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 210 to 500.
                If CDbl(txtuno.Text) >= 210 And CDbl(txtuno.Text) <= 500 Then

                    ' Example: 300 gives 4163.4 + 1383.3 = 5546.7.
                    prezzo = 13.878 * CDbl(txtuno.Text) + 1383.3

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 210kg e 500kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Accepted range 400 to 850.
                If CDbl(txtuno.Text) >= 400 And CDbl(txtuno.Text) <= 850 Then

                    ' Example: 500 gives 2019.6 + 4971.3 = 6990.9.
                    prezzo = 4.0392 * CDbl(txtuno.Text) + 4971.3

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 400kg e 850kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then

                ' Accepted range 50 to 400.
                If CDbl(txtuno.Text) >= 50 And CDbl(txtuno.Text) <= 400 Then

                    ' Example: 100 gives 1793.2 + 1659.8 = 3453.
                    prezzo = 17.932 * CDbl(txtuno.Text) + 1659.8

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 50kg e 400kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 4 Then

                ' Accepted range 320 to 850.
                If CDbl(txtuno.Text) >= 320 And CDbl(txtuno.Text) <= 850 Then

                    ' Example: 500 gives 10459.5 + 3414.3 = 13873.8.
                    prezzo = 20.919 * CDbl(txtuno.Text) + 3414.3

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 320kg e 850kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 5 Then

                ' Accepted range 350 to 950.
                If CDbl(txtuno.Text) >= 350 And CDbl(txtuno.Text) <= 950 Then

                    ' Example: 500 gives 6918.5 + 4383.7 = 11302.2.
                    prezzo = 13.837 * CDbl(txtuno.Text) + 4383.7

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 350kg e 950kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 6 Then

                If CDbl(txtuno.Text) >= 1 And CDbl(txtuno.Text) <= 8 Then

                    ' 850 per unit across 1 to 8, so the maximum is 6800.
                    prezzo = 850 * CDbl(txtuno.Text)

                Else
                    ' An empty box becomes 0, which is below the floor of 1, so it lands here.
                    MessageBox.Show("Il valore imputato deve essere copreso tra 1 e 8 ")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Any value from 0 to 950,000,000 gives the same flat price, and an empty box
                ' becomes 0 and passes. Only a negative or larger value reaches the message.
                If CDbl(txtuno.Text) >= 0 And CDbl(txtuno.Text) <= 95 * 10 ^ 7 Then

                    ' After the final reduction this flat price becomes 35000 × 0.775 = 27125.
                    prezzo = 35000

                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 1 Then

                If CDbl(txtuno.Text) >= 0 And CDbl(txtuno.Text) <= 95 * 10 ^ 7 Then

                    ' After the final reduction this flat price becomes 10385.
                    prezzo = 13400

                Else
                    MessageBox.Show("Il valore imputato puo essere anche zero")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Accepted range 275 to 740.
                If CDbl(txtuno.Text) >= 275 And CDbl(txtuno.Text) <= 740 Then

                    ' Example: 500 gives 10518.5 + 3610.3 = 14128.8.
                    prezzo = 21.037 * CDbl(txtuno.Text) + 3610.3

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 275kg e 740kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 150 to 390.
                If CDbl(txtuno.Text) >= 150 And CDbl(txtuno.Text) <= 390 Then

                    ' Example: 200 gives 1681.18 + 6501.3 = 8182.48.
                    prezzo = 8.4059 * CDbl(txtuno.Text) + 6501.3

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 150kg e 390kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 50 to 190.
                If CDbl(txtuno.Text) >= 50 And CDbl(txtuno.Text) <= 190 Then

                    ' At 50 this gives 1619.55 - 114.11 = 1505.44.
                    prezzo = 32.391 * CDbl(txtuno.Text) - 114.11

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 50kg e 190kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Accepted range 220 to 800.
                If CDbl(txtuno.Text) >= 220 And CDbl(txtuno.Text) <= 800 Then

                    ' Example: 500 gives 8175.5 + 5278 = 13453.5.
                    prezzo = 16.351 * CDbl(txtuno.Text) + 5278

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 220kg e 800kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Same pattern with an upper bound of 800,000,000: the input gates the result but
                ' does not change the flat price.
                If CDbl(txtuno.Text) >= 0 And CDbl(txtuno.Text) <= 8 * 10 ^ 8 Then

                    ' After the final reduction this flat price becomes 11237.5.
                    prezzo = 14500

                Else
                    MessageBox.Show("Il valore imputato puo essere anche 0")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 200 to 320.
                If CDbl(txtuno.Text) >= 200 And CDbl(txtuno.Text) <= 320 Then

                    ' At 200 this gives 7303.2 - 1525.1 = 5778.1.
                    prezzo = 36.516 * CDbl(txtuno.Text) - 1525.1

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 200kg e 320kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Accepted range 125 to 500.
                If CDbl(txtuno.Text) >= 125 And CDbl(txtuno.Text) <= 500 Then

                    ' Example: 200 gives 6432.8 + 1156.3 = 7589.1.
                    prezzo = 32.164 * CDbl(txtuno.Text) + 1156.3

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 125kg e 500kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 3 Then

                ' The floor is 1, so an empty box, turned into 0, fails here.
                If CDbl(txtuno.Text) >= 1 And CDbl(txtuno.Text) <= 5000 Then

                    ' Example: 1000 gives 15151 + 6001.9 = 21152.9.
                    prezzo = 15.151 * CDbl(txtuno.Text) + 6001.9

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1kg e 5000kg")
                    txtuno.Text = ""
                End If
            End If
        ElseIf cmdscelta.SelectedIndex = 3 Then
            ' cmdscelta 3 mixes rows keyed by both combo indices with rows keyed by cmbPrimaselez
            ' alone. The latter are the values 2, 5, 7, 8, 9, 10, 11 and 12.
            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then

                ' txtuno is tested first here, which is the opposite order from the two-input rows
                ' under cmdscelta 1. Example: 2000 and 5000 give 4240.82 + 3980 + 2950 = 11170.82.
                If CDbl(txtuno.Text) >= 490 And CDbl(txtuno.Text) <= 3650 Then
                    ' txtdue is read only after txtuno passes. When both are out of range, only
                    ' the txtuno message appears and only txtuno is cleared.
                    If CDbl(txtdue.Text) >= 1500 And CDbl(txtdue.Text) <= 8000 Then
                        prezzo = 4240.82 + 1.99 * CDbl(txtuno.Text) + 0.59 * CDbl(txtdue.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 1500 e 8000 Kg")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 490 e 3650 Kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 1450 to 6000.
                If CDbl(txtuno.Text) >= 1450 And CDbl(txtuno.Text) <= 6000 Then

                    ' Example: 2000 gives 8038.4 + 11346 = 19384.4.
                    prezzo = 4.0192 * CDbl(txtuno.Text) + 11346

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1450 e 6000 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Accepted range 1900 to 5500.
                If CDbl(txtuno.Text) >= 1900 And CDbl(txtuno.Text) <= 5500 Then

                    ' Example: 2000 gives 5481.6 + 14760 = 20241.6.
                    prezzo = 2.7408 * CDbl(txtuno.Text) + 14760

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1900 e 5500 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then

                ' txtuno is tested first, then txtdue within 10500 to 14000.
                If CDbl(txtuno.Text) >= 1370 And CDbl(txtuno.Text) <= 6600 Then
                    If CDbl(txtdue.Text) >= 10500 And CDbl(txtdue.Text) <= 14000 Then
                        ' The intercept is negative, but at the range floors (1370 and 10500) the
                        ' result is still 15567. Example terms: 19536.2 + 72345 - 76314.2.
                        prezzo = -76314.2 + 14.26 * CDbl(txtuno.Text) + 6.89 * CDbl(txtdue.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 10500 e 14000 Kg")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1370 e 6600 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 1150 to 2650.
                If CDbl(txtuno.Text) >= 1150 And CDbl(txtuno.Text) <= 2650 Then

                    ' Example: 2000 gives 10260 - 263.05 = 9996.95.
                    prezzo = 5.13 * CDbl(txtuno.Text) - 263.05

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1150 e 2650 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 1350 to 3100.
                If CDbl(txtuno.Text) >= 1350 And CDbl(txtuno.Text) <= 3100 Then

                    ' Example: 2000 gives 10200 + 1514.1 = 11714.1.
                    prezzo = 5.1 * CDbl(txtuno.Text) + 1514.1

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1350 kg e 3100 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 2 Then

                ' Accepted range 920 to 2550.
                If CDbl(txtuno.Text) >= 920 And CDbl(txtuno.Text) <= 2550 Then

                    ' At 920 this gives 12153.2 - 5839.7 = 6313.5.
                    prezzo = 13.21 * CDbl(txtuno.Text) - 5839.7

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 920kg e 2550kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 2 Then

                ' This row ignores cmbsecondascelta, so every second selection under cmbPrimaselez
                ' 2 gets this formula. Example: 100 and 6 give 28184.66 + 133420 + 23106.9 =
                ' 184711.56.
                If CDbl(txtuno.Text) >= 25 And CDbl(txtuno.Text) <= 200 Then
                    ' txtdue has a fractional range, read with the current culture's decimal
                    ' separator.
                    If CDbl(txtdue.Text) >= 4.2 And CDbl(txtdue.Text) <= 10.1 Then
                        prezzo = 28184.66 + 1334.2 * CDbl(txtuno.Text) + 3851.15 * CDbl(txtdue.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 4,2 e 10,1 m")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 25 e 200 kW")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 350 to 750.
                If CDbl(txtuno.Text) >= 350 And CDbl(txtuno.Text) <= 750 Then
                    ' Example: 500 gives 21601.22 + 40785 = 62386.22.
                    prezzo = 21601.22 + 81.57 * CDbl(txtuno.Text)
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 350 e 750 mm")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 1 Then

                ' txtuno is tested first; txtdue is then checked against 300 to 1020.
                If CDbl(txtuno.Text) >= 280 And CDbl(txtuno.Text) <= 2450 Then

                    If CDbl(txtdue.Text) >= 300 And CDbl(txtdue.Text) <= 1020 Then
                        ' Example: 1000 and 500 give 41706.06 + 27380 + 9290 = 78376.06.
                        prezzo = 41706.06 + 27.38 * CDbl(txtuno.Text) + 18.58 * CDbl(txtdue.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 300 e 1020 mm")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 280 e 2450 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then
                ' Both inputs here have fractional bounds, so both are read with the current
                ' culture's decimal separator.
                If CDbl(txtuno.Text) >= 3.8 And CDbl(txtuno.Text) <= 9.8 Then
                    If CDbl(txtdue.Text) >= 12.9 And CDbl(txtdue.Text) <= 125 Then
                        ' txtdue carries the 286.86 slope and txtuno the 2812.84 slope, the
                        ' reverse of the order the boxes are tested in. Example: txtuno 5 and
                        ' txtdue 50 give 14064.2 + 14343 - 9193.15 = 19214.05.
                        prezzo = -9193.15 + 286.86 * CDbl(txtdue.Text) + 2812.84 * CDbl(txtuno.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 12,9 e 125 kNm ")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 3,8 e 9,8 m")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 13 to 85.
                If CDbl(txtuno.Text) >= 13 And CDbl(txtuno.Text) <= 85 Then
                    ' Example: 50 gives 5667.8 + 12393.5 = 18061.3.
                    prezzo = 5667.8 + 247.87 * CDbl(txtuno.Text)
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 13 e 85 Kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 2 Then

                ' txtuno accepts 4 to 9.5 and txtdue 11 to 102. txtuno is tested first.
                If CDbl(txtuno.Text) >= 4 And CDbl(txtuno.Text) <= 9.5 Then
                    If CDbl(txtdue.Text) >= 11 And CDbl(txtdue.Text) <= 102 Then
                        ' Same layout as the row above. Example: txtuno 6 and txtdue 50 give
                        ' 18889.38 + 7097 - 3654.22 = 22332.16.
                        prezzo = -3654.22 + 141.94 * CDbl(txtdue.Text) + 3148.23 * CDbl(txtuno.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 11 e 102 KNm")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 4 e 9,5 m")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 5 Then

                ' This row ignores cmbsecondascelta. At 800 the price is 3627.84 - 3323.8 =
                ' 304.04.
                If CDbl(txtuno.Text) >= 800 And CDbl(txtuno.Text) <= 2322 Then

                    prezzo = 4.5348 * CDbl(txtuno.Text) - 3323.8

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 800 e 2322 mm")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 6 And cmbsecondascelta.SelectedIndex = 0 Then

                ' Accepted range 95 to 170.
                If CDbl(txtuno.Text) >= 95 And CDbl(txtuno.Text) <= 170 Then

                    ' At 95 this gives 125856 - 17590 = 108266.
                    prezzo = 1324.8 * CDbl(txtuno.Text) - 17590

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 95 e 170 kW")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 6 And cmbsecondascelta.SelectedIndex = 1 Then

                ' Accepted range 1900 to 2900.
                If CDbl(txtuno.Text) >= 1900 And CDbl(txtuno.Text) <= 2900 Then

                    ' Example: 2000 gives 51864 + 6562.7 = 58426.7.
                    prezzo = 25.932 * CDbl(txtuno.Text) + 6562.7

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1900 e 2900 kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 Then

                ' This row ignores cmbsecondascelta.
                If CDbl(txtuno.Text) >= 400 And CDbl(txtuno.Text) <= 1100 Then

                    ' Example: 500 gives 111940 + 39893 = 151833.
                    prezzo = 223.88 * CDbl(txtuno.Text) + 39893

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 400 e 1100 m")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 8 Then

                ' This row ignores cmbsecondascelta. At 30 the price is 4321.2 - 2628.1 = 1693.1.
                If CDbl(txtuno.Text) >= 30 And CDbl(txtuno.Text) <= 170 Then

                    prezzo = 144.04 * CDbl(txtuno.Text) - 2628.1

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 30 e 170 kN")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 9 Then

                ' This row ignores cmbsecondascelta. At 1.4 the price is 1545.32 - 1102.9 =
                ' 442.42.
                If CDbl(txtuno.Text) >= 1.4 And CDbl(txtuno.Text) <= 4.8 Then

                    prezzo = 1103.8 * CDbl(txtuno.Text) - 1102.9

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1,4 e 4,8 kW")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 10 Then

                ' This row ignores cmbsecondascelta.
                If CDbl(txtuno.Text) >= 1 And CDbl(txtuno.Text) <= 6.4 Then

                    ' Example: 3 gives 623.97 + 126.95 = 750.92.
                    prezzo = 207.99 * CDbl(txtuno.Text) + 126.95

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 1 e 6,4 kW")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 11 Then

                ' This row ignores cmbsecondascelta. At 110 the price is 1628.66 - 318.41 =
                ' 1310.25.
                If CDbl(txtuno.Text) >= 110 And CDbl(txtuno.Text) <= 4500 Then

                    prezzo = 14.806 * CDbl(txtuno.Text) - 318.41

                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 110 e 4500 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 12 Then
                ' This row ignores cmbsecondascelta. Example: 500 and 3000 give 8679.27 + 11370 +
                ' 6900 = 26949.27.
                If CDbl(txtuno.Text) >= 150 And CDbl(txtuno.Text) <= 890 Then
                    ' txtdue is checked only after txtuno passes 150 to 890.
                    If CDbl(txtdue.Text) >= 1500 And CDbl(txtdue.Text) <= 4500 Then
                        prezzo = 8679.27 + 22.74 * CDbl(txtuno.Text) + 2.3 * CDbl(txtdue.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 1500 e 4500 Kg")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 150 e 890 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 13 And cmbsecondascelta.SelectedIndex = 0 Then
                ' The pairs 13 and 0 and 13 and 1 share the txtdue range but differ in txtuno
                ' range and in all three coefficients.
                If CDbl(txtuno.Text) >= 455 And CDbl(txtuno.Text) <= 18000 Then
                    If CDbl(txtdue.Text) >= 130 And CDbl(txtdue.Text) <= 800 Then
                        ' Example: 1000 and 300 give 18300 + 17433 - 3776.34 = 31956.66.
                        prezzo = -3776.34 + 18.3 * CDbl(txtuno.Text) + 58.11 * CDbl(txtdue.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 130 e 800 mm")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 455 e 18000 Kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 13 And cmbsecondascelta.SelectedIndex = 1 Then
                ' txtuno accepts 295 to 16000 here, lower at both ends than the row above.
                If CDbl(txtuno.Text) >= 295 And CDbl(txtuno.Text) <= 16000 Then
                    If CDbl(txtdue.Text) >= 130 And CDbl(txtdue.Text) <= 800 Then
                        ' Same txtdue range as the row above, with different slopes. Example: 1000
                        ' and 300 give 11640 + 16380 - 4120.88 = 23899.12.
                        prezzo = -4120.88 + 11.64 * CDbl(txtuno.Text) + 54.6 * CDbl(txtdue.Text)
                    Else
                        MessageBox.Show("Il valore imputato deve essere compreso tra 130 e 800 mm")
                        txtdue.Text = ""
                    End If
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 295 e 16000 Kg")
                    txtuno.Text = ""
                End If
            End If
        ElseIf cmdscelta.SelectedIndex = 4 Then
            ' Under cmdscelta 4 only cmbPrimaselez is read; cmbsecondascelta has no effect.
            If cmbPrimaselez.SelectedIndex = 0 Then
                ' The bounds are below 1, so the typed value must use the current culture's
                ' decimal separator to land inside them.
                If CDbl(txtuno.Text) >= 0.25 And CDbl(txtuno.Text) <= 0.9 Then
                    ' Example: 0.5 gives 351.245 + 308.17 = 659.415.
                    prezzo = 702.49 * CDbl(txtuno.Text) + 308.17
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 0,25 kWe e 0,9 kWe")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 1 Then

                ' Accepted range 0.38 to 0.9, narrower at the bottom than the row above.
                If CDbl(txtuno.Text) >= 0.38 And CDbl(txtuno.Text) <= 0.9 Then
                    ' Example: 0.5 gives 630.55 + 715.35 = 1345.9.
                    prezzo = 1261.1 * CDbl(txtuno.Text) + 715.35
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 0,38 kWe e 0,9 kWe")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 2 Then
                ' No input is read or checked, so any text in txtuno, including text that is not a
                ' number, gives this fixed price.
                prezzo = 205.36

            ElseIf cmbPrimaselez.SelectedIndex = 3 Then
                ' The value only gates the result; any value from 25 to 35 gives the same fixed
                ' price.
                If CDbl(txtuno.Text) >= 25 And CDbl(txtuno.Text) <= 35 Then
                    ' After the final reduction this flat price becomes 16151.
                    prezzo = 20840
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 25CV e 35CV")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 4 Then
                ' No input is read here either; the price is fixed.
                prezzo = 113240


            ElseIf cmbPrimaselez.SelectedIndex = 5 Then
                ' The value only gates the result; the price is fixed across 153 to 175.
                If CDbl(txtuno.Text) >= 153 And CDbl(txtuno.Text) <= 175 Then
                    ' After the final reduction this flat price becomes 212660.
                    prezzo = 274400
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 153CV e 175CV")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 6 Then
                ' The value only gates the result; the price is fixed across 11.3 to 14.9.
                If CDbl(txtuno.Text) >= 11.3 And CDbl(txtuno.Text) <= 14.9 Then
                    ' After the final reduction this flat price becomes 967.5255, which the C
                    ' format then rounds to the culture's currency decimals.
                    prezzo = 1248.42
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 11,3kg e 14,9kg")
                    txtuno.Text = ""
                End If
            ElseIf cmbPrimaselez.SelectedIndex = 7 Then
                ' Accepted range 220 to 1660.
                If CDbl(txtuno.Text) >= 220 And CDbl(txtuno.Text) <= 1660 Then
                    ' Example: 1000 gives 11571 + 19813 = 31384.
                    prezzo = 11.571 * CDbl(txtuno.Text) + 19813
                Else
                    MessageBox.Show("Il valore imputato deve essere compreso tra 220Kg e 1660kg")
                    txtuno.Text = ""
                End If

            ElseIf cmbPrimaselez.SelectedIndex = 8 Then
                ' Accepted range 59 to 117, the last row under cmdscelta 4. A higher cmbPrimaselez
                ' index matches nothing and leaves prezzo at 0.
                If CDbl(txtuno.Text) >= 59 And CDbl(txtuno.Text) <= 117 Then
                    ' At 59 this gives 131151.1 - 91804 = 39347.1.
                    prezzo = 2222.9 * CDbl(txtuno.Text) - 91804
                Else
                    ' As in the other message branches, the label below still updates and shows a
                    ' zero price once this message is dismissed.
                    MessageBox.Show("Il valore imputato deve essere compreso tra 59CV e 117CV")
                    txtuno.Text = ""
                End If
            End If
        End If
        ' Every path reaches this line, including paths that showed a range message or matched no
        ' branch, so in those cases the label shows a zero price. The factor keeps 77.5% of the
        ' fitted value: 58865 becomes 45620.375.
        prezzo = prezzo * 0.775
        ' The C format uses the current culture's currency symbol, separators and decimal count,
        ' so the same prezzo reads differently on machines with different regional settings.
        ' The label is overwritten on every click, including clicks that produced a zero price.
        prnlistino.Text = String.Format("Prezzo di riferimento {0:C}", prezzo)


    End Sub


End Class
