''' <summary>
''' Tests press Plscalcola and compare prnlistino with Price, which formats the expected number as
''' currency in the current culture. Each expected value is the row's formula multiplied by 0.775.
''' The cases cover a two-value row, a formula chosen by an option, inclusive bounds, and an
''' out-of-range value, which shows a message, clears the field and prices zero. They also cover a
''' second value checked before the first, a pair that matches no row, and empty or non-numeric
''' fields, which are rewritten as "0".
''' </summary>
Public Class PriceTests

    ''' <summary>
    ''' second defaults to "", so one-value rows leave txtdue empty; passing Nothing as model leaves
    ''' the third list untouched.
    ''' </summary>
    Private Shared Function ChooseAndFill(category As String, family As String, model As String, first As String, Optional second As String = "") As Form1
        Dim form As Form1 = Choose(category, family, model)
        form.txtuno.Text = first
        form.txtdue.Text = second
        Return form
    End Function

    <Fact>
    Public Sub ATwoValueRowAddsBothTerms()
        Using form As Form1 = ChooseAndFill("Macchine agricole semoventi", "Telescopici", "Telescopici", "100", "5000")
            form.Plscalcola.PerformClick()
            ' (32500 + 20025 + 30780.5) × 0.775 = 83305.5 × 0.775 = 64561.7625.
            Assert.Equal(Price((32500 + 200.25 * 100 + 6.1561 * 5000) * 0.775), form.prnlistino.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnOptionPicksTheFormula()
        Using form As Form1 = ChooseAndFill("Macchine agricole semoventi", "Mititrebbiatrici", "Testate", "")
            form.optmais.PerformClick()
            ' The first value is written only after the option is clicked, with the field left
            ' empty until then.
            form.txtuno.Text = "10"
            form.Plscalcola.PerformClick()
            ' (44896 + 5754) × 0.775 = 50650 × 0.775 = 39253.75.
            Assert.Equal(Price((4489.6 * 10 + 5754) * 0.775), form.prnlistino.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RangeBoundsAreInclusive()
        ' 85 and 3000 are the two ends of this row's range, as the message at 241 shows; both
        ' price with no message, for example 7.13 × 85 × 0.775 = 469.68875.
        For Each value As Double In {85, 3000}
            Using form As Form1 = ChooseAndFill("Macchine operatrici", "Lavorazione del terreno", "Aratri Bassa Tecnologia", value.ToString())
                Assert.Empty(Answering(Sub() form.Plscalcola.PerformClick()))
                Assert.Equal(Price(7.13 * value * 0.775), form.prnlistino.Text)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub AValueOutOfRangeShowsTheMessageClearsTheFieldAndPricesZero()
        ' 84 is one below the lower bound.
        Using form As Form1 = ChooseAndFill("Macchine operatrici", "Lavorazione del terreno", "Aratri Bassa Tecnologia", "84")
            Assert.Equal({"Il valore imputato deve essere compreso tra 85kg e 3000kg"}, Answering(Sub() form.Plscalcola.PerformClick()))
            Assert.Equal("", form.txtuno.Text)
            Assert.Equal(Price(0), form.prnlistino.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ATwoValueRowChecksTheSecondValueFirst()
        Using form As Form1 = ChooseAndFill("Macchine operatrici", "Difesa delle colture", "Irroratrici tunnel", "100", "9")
            ' Only the second field's message comes back, and txtuno keeps its 100, so the second
            ' value is checked first.
            Assert.Equal({"Il valore imputato deve essere compreso tra 1 e 8 lati parete"}, Answering(Sub() form.Plscalcola.PerformClick()))
            Assert.Equal("", form.txtdue.Text)
            Assert.Equal("100", form.txtuno.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutAMatchingRowThePriceIsZeroWithoutAMessage()
        ' The same model priced at 212 with a second value of 5000 finds no row for 100, so the
        ' price falls to zero silently.
        Using form As Form1 = ChooseAndFill("Macchine agricole semoventi", "Telescopici", "Telescopici", "100", "100")
            Assert.Empty(Answering(Sub() form.Plscalcola.PerformClick()))
            Assert.Equal(Price(0), form.prnlistino.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrNonNumericFieldsBecomeZero()
        ' Both fields are rewritten as "0", leaving the formula's constant term alone: 205.36 ×
        ' 0.775 = 159.154.
        For Each value As String In {"", ","}
            Using form As Form1 = ChooseAndFill("Macchine raccolta olive", "Bacchiatrici pneumatiche", Nothing, value, value)
                form.Plscalcola.PerformClick()
                Assert.Equal("0", form.txtuno.Text)
                Assert.Equal("0", form.txtdue.Text)
                Assert.Equal(Price(205.36 * 0.775), form.prnlistino.Text)
            End Using
        Next
    End Sub

End Class
