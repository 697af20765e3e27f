''' <summary>
''' Tests what Form1 does when the focus leaves the first value field, and which keys the two value
''' fields accept. Each case opens the form through FormHarness, picks a machine with the three
''' lists, writes txtuno and calls Leaving, which moves the focus in and out and returns the text of
''' every message box shown. A value outside the chosen row's range gives one message and empties
''' the field. A value on the bound, an empty field or a lone comma gives no message and stays as
''' written.
''' </summary>
Public Class CheckAndKeyTests

    ''' <summary>
    ''' With both of these options clicked, the tests below expect the range 41 to 170 CV.
    ''' </summary>
    Private Shared Function TractorWithStandardTransmissionAndCab() As Form1
        Dim form As Form1 = Choose("Macchine agricole semoventi", "Trattori", "Trattori convenzionali")
        form.optstandard.PerformClick()
        form.optcabina.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub LeavingATractorValueOutOfRangeShowsTheMessageAndEmptiesIt()
        Using form As Form1 = TractorWithStandardTransmissionAndCab()
            form.txtuno.Text = "30"
            Assert.Equal({"Il valore imputato deve essere compreso tra 41 e 170 CV"}, Leaving(form))
            Assert.Equal("", form.txtuno.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LeavingAValueOnTheBoundOrNoNumberYetShowsNothingAndKeepsIt()
        ' 170 is the upper bound itself, so bounds count as in range; "" and "," hold no number
        ' and are left alone.
        For Each value As String In {"170", "", ","}
            Using form As Form1 = TractorWithStandardTransmissionAndCab()
                form.txtuno.Text = value
                Assert.Empty(Leaving(form))
                Assert.Equal(value, form.txtuno.Text)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub LeavingATelescopicPowerBeforeItsWeightShowsNothing()
        ' Only the power is written; with the second field still empty, no check runs on leaving
        ' and 100 stays.
        Using form As Form1 = Choose("Macchine agricole semoventi", "Telescopici", "Telescopici")
            form.txtuno.Text = "100"
            Assert.Empty(Leaving(form))
            Assert.Equal("100", form.txtuno.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LeavingAHarvesterValueOutOfRangeShowsTheMessageAndEmptiesIt()
        Using form As Form1 = Choose("Macchine agricole semoventi", "Mititrebbiatrici", "Mietitrebbiatrici")
            ' With optfissa chosen the expected range is 158 to 653 CV, so 100 is below it.
            form.optfissa.PerformClick()
            form.txtuno.Text = "100"
            Assert.Equal({"Il valore imputato deve essere compreso tra 158CV e 653CV"}, Leaving(form))
            Assert.Equal("", form.txtuno.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheValueFieldsTakeOnlyDigitsCommaAndBackspace()
        Using form As Form1 = OpenForm()
            For Each box As TextBox In {form.txtuno, form.txtdue}
                box.Enabled = True
                ' The letter and the period are dropped, while digits from the top row and the
                ' keypad and the comma are kept, which gives "12,5"; backspace then removes only
                ' the last character.
                Press(box, Keys.D1, "1"c)
                Press(box, Keys.A, "a"c)
                Press(box, Keys.NumPad2, "2"c)
                Press(box, Keys.OemPeriod, "."c)
                Press(box, Keys.Oemcomma, ","c)
                Press(box, Keys.D5, "5"c)
                Assert.Equal("12,5", box.Text)
                Press(box, Keys.Back, ChrW(8))
                Assert.Equal("12,", box.Text)
            Next
        End Using
    End Sub

End Class
