''' <summary>
''' Tests the form's starting state and one price calculation. On opening, the category list holds
''' five entries, including a dashed separator. The date label shows today's date, and every input
''' field and option frame stays disabled until a selection enables it.
''' </summary>
Public Class StartAndPriceTests

    <Fact>
    Public Sub StartFillsCategoriesAndDateAndDisablesInputs()
        Using form As Form1 = OpenForm()
            Assert.Equal({"Macchine agricole semoventi", "Macchine operatrici", "Macchine per la viticoltura",
                          "---------------------------", "Macchine raccolta olive"}, form.cmdscelta.Items.Cast(Of String)())
            ' Both sides use the current culture's long date format, so the check holds in any
            ' locale.
            Assert.Equal(Date.Today.ToLongDateString(), form.Label6.Text)
            Assert.False(form.txtuno.Enabled)
            Assert.False(form.txtdue.Enabled)
            Assert.False(form.txtdue.Visible)
            Assert.False(form.FrmTrasmissione.Enabled)
            Assert.False(form.frmpostoguida.Enabled)
            Assert.False(form.frmcingolatura.Enabled)
            Assert.False(form.frmvendemmiatrici.Enabled)
            Assert.False(form.frmmietitrebbia.Enabled)
            Assert.False(form.frmtestata.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CalculateGivesThePriceOfAPlough()
        Using form As Form1 = Choose("Macchine operatrici", "Lavorazione del terreno", "Aratri Bassa Tecnologia")
            form.txtuno.Text = "1000"
            form.Plscalcola.PerformClick()
            ' The expected value is 7.13 × 1000 × 0.775 = 5525.75, turned into text by Price
            ' before it is compared with the field.
            Assert.Equal(Price(7.13 * 1000 * 0.775), form.prnlistino.Text)
        End Using
    End Sub

End Class
