/*
 * Drives Form1 with xUnit through its combo boxes and option buttons, then checks which labels,
 * inputs, frames and picture the form enables or shows. Choose opens a form and selects category,
 * family and, optionally, model in that order, because each choice fills the next list. The tests
 * read the form's controls directly and dispose each form through using.
 */
using System;
using System.Linq;
using Xunit;

namespace Listino_NORLEBEX
{
	public class Form1Tests
	{
		static Form1 Choose(string category, string family, string model = null)
		{
			var form = new Form1();
			// Showing the form raises its Load event before any selection is made.
			form.Show();
			form.cmdscelta.SelectedItem = category;
			form.cmbPrimaselez.SelectedItem = family;
			// A null model stops at the family, for families that have no models or whose model a
			// test picks itself.
			if (model != null)
				form.cmbsecondascelta.SelectedItem = model;
			// The caller owns the shown form and must dispose it.
			return form;
		}

		[Fact]
		public void StartFillsTheFourCategoriesAndDisablesInputs()
		{
			using (var form = new Form1()) {
				form.Show();
				Assert.Equal(new[] { "Macchine agricole semoventi", "Macchine operatrici", "Macchine per la viticoltura", "Macchine forestali" },
					form.cmdscelta.Items.Cast<string>());
				// Label6 must show today's date in the current culture's long format.
				Assert.Equal(DateTime.Today.ToLongDateString(), form.Label6.Text);
				Assert.False(form.txtuno.Enabled);
				Assert.False(form.txtdue.Visible);
				Assert.False(form.FrmTrasmissione.Enabled);
				Assert.False(form.frmpostoguida.Enabled);
				Assert.False(form.PictureBox1.Visible);
			}
		}

		[Fact]
		public void AConventionalTractorAsksForHorsepowerAndTheDrivingPosition()
		{
			using (var form = Choose("Macchine agricole semoventi", "Trattori", "Trattori convenzionali")) {
				Assert.Equal("CV", form.Label1.Text);
				Assert.True(form.txtuno.Enabled);
				Assert.True(form.FrmTrasmissione.Enabled);
				Assert.True(form.frmpostoguida.Enabled);
				Assert.False(form.optcabina.Checked);
			}
		}

		[Fact]
		public void AForestryModelAsksForItsValuesAndShowsItsPicture()
		{
			using (var form = Choose("Macchine forestali", "Gru forestali")) {
				Assert.Equal(14, form.cmbPrimaselez.Items.Count);
				Assert.Equal(new[] { "a braccio dritto", "a braccio telescopico", "a braccio ripiegamento a z" },
					form.cmbsecondascelta.Items.Cast<string>());
				// The two-value labels, both inputs and the picture are checked only after the
				// model is picked.
				form.cmbsecondascelta.SelectedItem = "a braccio dritto";
				Assert.Equal("Lunghezza braccio m", form.Label1.Text);
				Assert.Equal("Momento di sollevamento kNm", form.Label2.Text);
				Assert.True(form.txtuno.Enabled && form.txtdue.Enabled && form.txtdue.Visible);
				Assert.True(form.PictureBox1.Visible);
				Assert.NotNull(form.PictureBox1.Image);
			}
		}

		[Fact]
		public void AForestryFamilyWithoutModelsAsksStraightForItsValue()
		{
			using (var form = Choose("Macchine forestali", "Pinze per tronchi")) {
				// Here the family alone sets the unit label and shows the picture, while the model
				// list stays empty and disabled.
				Assert.Empty(form.cmbsecondascelta.Items);
				Assert.False(form.cmbsecondascelta.Enabled);
				Assert.Equal("Massima apertura mm", form.Label1.Text);
				Assert.True(form.txtuno.Enabled);
				Assert.False(form.txtdue.Visible);
				Assert.True(form.PictureBox1.Visible);
			}
		}

		[Fact]
		public void MaisSetsTheUnitAndEnablesTheField()
		{
			using (var form = Choose("Macchine agricole semoventi", "Mititrebbiatrici", "Testate")) {
				// After Testate is chosen, the field stays disabled until mais is clicked, which
				// sets Label1 to Num. File.
				Assert.False(form.txtuno.Enabled);
				form.optmais.PerformClick();
				Assert.Equal("Num. File", form.Label1.Text);
				Assert.True(form.txtuno.Enabled);
			}
		}

		[Fact]
		public void CvtAndTheCabOptionsExcludeEachOtherForSpecialisedTractors()
		{
			using (var form = Choose("Macchine agricole semoventi", "Trattori", "Trattori specializzati")) {
				// PerformClick raises Click as a user would, so the form's handlers run; the
				// asserts show that CVT clears the cab choice and that no-cab clears CVT.
				form.optcabina.PerformClick();
				form.optcvt.PerformClick();
				Assert.False(form.optcabina.Checked);
				form.optnocabina.PerformClick();
				Assert.False(form.optcvt.Checked);
				Assert.True(form.optnocabina.Checked);
			}
		}

		[Fact]
		public void PowershiftDisablesTheDrivingPosition()
		{
			using (var form = Choose("Macchine agricole semoventi", "Trattori", "Trattori convenzionali")) {
				form.optcabina.PerformClick();
				// Picked after the cab, powershift disables the driving-position frame and
				// unchecks the cab.
				form.optpowershift.PerformClick();
				Assert.False(form.frmpostoguida.Enabled);
				Assert.False(form.optcabina.Checked);
			}
		}
	}
}
