''' <summary>
''' Tests how the form's three chained lists and option groups respond to the user. Picking a
''' category fills the family list and empties the model list. Picking a family either fills the
''' model list or enables the value field with its unit. Picking a model sets the units, shows the
''' second field and enables the option frames that model needs. Each test opens a new form in a
''' Using block and drives it by setting SelectedItem or calling PerformClick, so the form's own
''' handlers run as they would for a user.
''' </summary>
Public Class SelectionTests

    <Fact>
    Public Sub ACategoryFillsItsFamilies()
        Using form As Form1 = OpenForm()
            form.cmdscelta.SelectedItem = "Macchine per la viticoltura"
            ' Assert.Equal compares the sequences item by item, so the order of the families
            ' matters as well as their names.
            Assert.Equal({"Lavorazioni interceppo", "Potatrici", "Spollonatrici", "Cimatrici"}, form.cmbPrimaselez.Items.Cast(Of String)())
            ' The model list stays empty until a family is picked.
            Assert.Empty(form.cmbsecondascelta.Items)
        End Using
    End Sub

    <Fact>
    Public Sub TheDashedCategoryLeavesBothListsEmpty()
        Using form As Form1 = Choose("Macchine operatrici", "Lavorazione del terreno")
            ' The dashed separator is a real entry in the category list. Choosing it after a
            ' family was already picked must still clear both lists.
            form.cmdscelta.SelectedItem = "---------------------------"
            Assert.Empty(form.cmbPrimaselez.Items)
            Assert.Empty(form.cmbsecondascelta.Items)
        End Using
    End Sub

    <Fact>
    Public Sub AFamilyWithModelsFillsTheModelList()
        Using form As Form1 = Choose("Macchine agricole semoventi", "Trattori")
            Assert.Equal({"Trattori convenzionali", "Trattori specializzati", "Trattori Isodiametrici", "Trattori Cingolati"},
                         form.cmbsecondascelta.Items.Cast(Of String)())
            Assert.True(form.cmbsecondascelta.Enabled)
            ' The value field stays locked while a model is still to be chosen.
            Assert.False(form.txtuno.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AFamilyWithoutModelsAsksForItsValue()
        Using form As Form1 = Choose("Macchine raccolta olive", "Bacchiatrici elettriche al piombo")
            Assert.True(form.txtuno.Enabled)
            Assert.Equal("KWe", form.Label1.Text)
            ' With no models for this family, the value field is enabled directly and the model
            ' list is not.
            Assert.False(form.cmbsecondascelta.Enabled)
            Assert.False(form.txtdue.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ATwoValueModelShowsTheSecondField()
        Using form As Form1 = Choose("Macchine agricole semoventi", "Telescopici", "Telescopici")
            Assert.Equal("CV", form.Label1.Text)
            Assert.Equal("Kg", form.Label2.Text)
            Assert.True(form.txtdue.Visible And form.txtdue.Enabled And form.Label2.Visible)
            ' Two-value models don't get the transmission frame; the next test shows only tractor
            ' models enable it.
            Assert.False(form.FrmTrasmissione.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ATractorModelEnablesTransmissionAndDrivingPosition()
        Using form As Form1 = Choose("Macchine agricole semoventi", "Trattori", "Trattori convenzionali")
            Assert.True(form.FrmTrasmissione.Enabled)
            Assert.True(form.frmpostoguida.Enabled)
            Assert.True(form.txtuno.Enabled)
            Assert.Equal("CV", form.Label1.Text)
            Assert.False(form.txtdue.Visible)
            ' Neither driving-position option is preselected, so the user has to make a choice.
            Assert.False(form.optstandard.Checked Or form.optcabina.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub MaisAsksForTheNumberOfRowsAndClearsThePrice()
        Using form As Form1 = Choose("Macchine agricole semoventi", "Mititrebbiatrici", "Testate")
            Assert.True(form.frmtestata.Enabled)
            Assert.False(form.txtuno.Enabled)
            ' The price is filled first so that clearing it can be seen; the maize option changes
            ' the meaning of the value field.
            form.prnlistino.Text = "Prezzo di riferimento"
            form.optmais.PerformClick()
            Assert.Equal("Num. File", form.Label1.Text)
            Assert.True(form.txtuno.Enabled)
            Assert.Equal("", form.prnlistino.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CvtAndTheCabOptionsExcludeEachOtherForSpecialisedTractors()
        Using form As Form1 = Choose("Macchine agricole semoventi", "Trattori", "Trattori specializzati")
            form.optcabina.PerformClick()
            ' Picking CVT clears the cab option, and picking no-cab then clears CVT.
            form.optcvt.PerformClick()
            Assert.False(form.optcabina.Checked)
            Assert.True(form.optcvt.Checked)
            form.optnocabina.PerformClick()
            Assert.False(form.optcvt.Checked)
            Assert.True(form.optnocabina.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub PowershiftOrCvtDisablesTheDrivingPosition()
        Using form As Form1 = Choose("Macchine agricole semoventi", "Trattori", "Trattori convenzionali")
            form.optcabina.PerformClick()
            form.optpowershift.PerformClick()
            Assert.False(form.frmpostoguida.Enabled)
            Assert.False(form.optcabina.Checked)
            ' Switching to another model and back restores the driving-position frame that
            ' powershift had disabled.
            form.cmbsecondascelta.SelectedItem = "Trattori Isodiametrici"
            form.cmbsecondascelta.SelectedItem = "Trattori convenzionali"
            Assert.True(form.frmpostoguida.Enabled)
            form.optcvt.PerformClick()
            Assert.False(form.frmpostoguida.Enabled)
        End Using
    End Sub

End Class
