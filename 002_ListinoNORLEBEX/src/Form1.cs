/*
 * Event handlers for a Windows Forms price-list screen that reshape its input controls to match
 * the current selection. Three combo boxes drive the layout: cmdscelta picks the group, and the
 * pair of indexes from cmbPrimaselez and cmbsecondascelta picks the case within it. The
 * second-choice handler first puts every text box, option and group box into a neutral state. It
 * then enables only what the chosen combination needs, writes the unit of measure into Label1 and
 * Label2, and in one group swaps the picture shown. The option-button click handlers refine that
 * layout afterwards by clearing related options or setting the unit for txtuno, and every handler
 * shown blanks prnlistino first, so text left there from an earlier selection disappears as soon
 * as an input changes.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Listino_NORLEBEX
{
	public partial class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Rebuilds the input layout whenever the second combo box changes. It works in three
		/// phases: reset everything, branch on cmdscelta and then on the (cmbPrimaselez,
		/// cmbsecondascelta) index pair, and finally uncheck the options. Conditions use the
		/// non-short-circuit &amp;, which here gives the same result as &amp;&amp; because both
		/// sides are plain integer comparisons. A pair that matches no condition in its group gets
		/// only the reset state, plus whatever an else branch adds.
		/// </summary>
		private void cmbsecondascelta_SelectedIndexChanged(System.Object sender, System.EventArgs e)
		{
			// Reset phase: both text boxes lose their yellow highlight and contents, the second
			// input and its label are hidden, and every group box is disabled with black text.
			// Label1.Text is not cleared here, so each branch that wants a unit must set it.
			prnlistino.Text = "";
			txtuno.BackColor = Color.White;
			txtdue.BackColor = Color.White;
			frmpostoguida.ForeColor = Color.Black;
			FrmTrasmissione.ForeColor = Color.Black;
			frmcingolatura.ForeColor = Color.Black;
			frmmietitrebbia.ForeColor = Color.Black;
			frmtestata.ForeColor = Color.Black;
			frmvendemmiatrici.ForeColor = Color.Black;
			txtuno.Enabled = false;
			txtdue.Visible = false;
			Label2.Visible = false;
			Label2.Text = "";
			txtdue.Enabled = false;
			txtuno.Text = "";
			txtdue.Text = "";
			optstandard.Checked = false;
			optcvt.Checked = false;
			optpowershift.Checked = false;
			optfissa.Checked = false;
			optautolivellante.Checked = false;
			optcabina.Checked = false;
			optnocabina.Checked = false;
			optgomma.Checked = false;
			optacciaio.Checked = false;
			optsemoventi.Checked = false;
			opttrainate.Checked = false;
			optmais.Checked = false;
			optfrumento.Checked = false;
			optgirasole.Checked = false;
			// The cab options are re-enabled on every change because the (0,2) branch below
			// disables them; without this they would stay greyed out after leaving that case.
			optcabina.Enabled = true;
			optnocabina.Enabled = true;
			CBreversibile.Checked = false;
			// The reversible checkbox is only re-enabled by the (0,2) branch, so every other
			// combination leaves it unchecked and unusable.
			CBreversibile.Enabled = false;
			FrmTrasmissione.Enabled = false;
			frmpostoguida.Enabled = false;
			frmcingolatura.Enabled = false;
			frmvendemmiatrici.Enabled = false;
			frmmietitrebbia.Enabled = false;
			frmtestata.Enabled = false;

			// First group. optstandard and optpowershift are not re-enabled in the reset phase, so
			// each branch here sets their Enabled state itself to undo the (0,1) case.
			if (cmdscelta.SelectedIndex == 0) {
				// Case (0,0): driver-position and transmission boxes are both available, standard
				// transmission is preselected, and txtuno asks for power in CV.
				if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 0) {
					frmpostoguida.Enabled = true;
					optcabina.Checked = true;
					FrmTrasmissione.Enabled = true;
					optstandard.Enabled = true;
					optpowershift.Enabled = true;
					optstandard.Checked = true;
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "CV";
				} else if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 1) {
					frmpostoguida.Enabled = true;
					FrmTrasmissione.Enabled = true;

					optstandard.Enabled = false;
					optpowershift.Enabled = false;
					optpowershift.Checked = false;
					optcabina.Checked = true;

					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "CV";
				}
				else if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 2) {
					FrmTrasmissione.Enabled = true;
					optstandard.Enabled = true;
					optstandard.Checked = true;
					optpowershift.Enabled = false;

					frmpostoguida.Enabled = true;
					CBreversibile.Enabled = true;

					optcabina.Enabled = false;
					optnocabina.Enabled = false;

					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;

					Label1.Text = "CV";
				} else if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 3) {
					frmcingolatura.Enabled = true;

					optcabina.Checked = false;
					optnocabina.Checked = false;

					optgomma.Enabled = false;
					optacciaio.Checked = true;

					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;

					Label1.Text = "CV";
				} else if (cmbPrimaselez.SelectedIndex == 1 & cmbsecondascelta.SelectedIndex == 0) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;

					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Visible = true;
					txtdue.BackColor = Color.Yellow;

					Label1.Text = "CV";
					Label2.Text = "Kg";
				} else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 0) {
					frmmietitrebbia.Enabled = true;
					Label1.Text = "CV";
				} else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 1) {
					frmtestata.Enabled = true;
				} else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 0) {
					frmvendemmiatrici.Enabled = true;
				} else if (cmbPrimaselez.SelectedIndex == 4 & cmbsecondascelta.SelectedIndex == 0) {
					txtuno.Enabled = true;
					Label1.Text = "CV";
					txtuno.BackColor = Color.Yellow;
				}
			} else if (cmdscelta.SelectedIndex == 1) {
				txtdue.Enabled = false;
				if (cmbPrimaselez.SelectedIndex == 1 & cmbsecondascelta.SelectedIndex == 0) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "m";
				} else if (cmbPrimaselez.SelectedIndex == 1 & cmbsecondascelta.SelectedIndex == 3) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "m";
				}
				else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 0) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "dmcubi";
				} else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 1) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 2) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";

				} else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 3) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 4) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 5) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				}else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 6) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "Litri";
				}
				else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 7) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "Litri";
				}
				else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 8) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "Litri";
				}
				else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 0) {
					Label1.Text = "Litri";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;

				} else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 1) {
					Label1.Text = "Litri";
					txtuno.Enabled = true;

					txtuno.BackColor = Color.Yellow;
				}else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 2) {
					Label1.Text = "Litri";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
				} else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex ==3) {
					Label1.Text = "Litri";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
				}
				else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 4) {
					Label1.Text ="Litri";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
				} else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 5) {
					Label1.Text = "Litri";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;

				} else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 6) {
					Label1.Text = "Litri";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;

				} else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 7) {
					// Case (3,7) is the only one in this group besides (8,1) that also shows
					// txtdue, asking for a nozzle count next to a volume in dmcubi.
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label2.Visible = true;
					Label2.Text = "N. Ugelli";
					Label1.Text = "dmcubi";
					txtdue.Visible = true;
					txtdue.Enabled = true;
					txtdue.BackColor = Color.Yellow;
				} else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex ==8) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "dmcubi";
				} else if (cmbPrimaselez.SelectedIndex == 4 & cmbsecondascelta.SelectedIndex == 7) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "m";
				}else if (cmbPrimaselez.SelectedIndex == 5 & cmbsecondascelta.SelectedIndex == 0) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "CV";
				}
				else if (cmbPrimaselez.SelectedIndex == 5 & cmbsecondascelta.SelectedIndex == 1) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex == 5 & cmbsecondascelta.SelectedIndex == 2) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex == 5 & cmbsecondascelta.SelectedIndex == 3) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex == 5 & cmbsecondascelta.SelectedIndex == 4) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex == 5 & cmbsecondascelta.SelectedIndex == 5) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex == 5 & cmbsecondascelta.SelectedIndex == 6) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex ==5 & cmbsecondascelta.SelectedIndex == 7) {
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "mcubi";
				} else if (cmbPrimaselez.SelectedIndex == 8 & cmbsecondascelta.SelectedIndex == 1) {
					// Case (8,1): two inputs, length in m and mass in Kg.
					txtdue.Visible = true;
					txtdue.Enabled = true;
					txtdue.BackColor = Color.Yellow;
					Label2.Visible = true;

					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "m";
					Label2.Text = "Kg";
				} else {

					// Fallback for any pair not listed in this group, including a combo with no
					// selection (index -1): a single input in Kg.
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "Kg";
				}

			} else if (cmdscelta.SelectedIndex == 2) {
				// Third group: the pair (0,6) asks for a count labelled Numero, and every other
				// pair asks for a mass labelled kg.
				if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 6) {
					txtdue.Enabled = false;
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "Numero";
				}

				else {
					txtdue.Enabled = false;
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;

					Label1.Text = "kg";
				}

			} else if (cmdscelta.SelectedIndex == 3) {
				// Fourth group: the picture box is made visible and most cases load a matching
				// image from the project resources. Neither its visibility nor its image is reset
				// at the top of this handler, so a case with an empty body keeps the picture from
				// the previous selection.
				PictureBox1.Visible = true;

				// Cases (0,0) and (0,3) ask for empty mass and fully loaded mass. Cases (0,1) and
				// (0,2) ask only for empty mass.
				if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 0) {
					//1 asse semimotore
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;

					Label2.Visible = true;
					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Text = "Massa complessiva a pieno carico kg";
					txtdue.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.Rimorchiforestali1assemotriceBN;
				} else if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 1) {
					//2 assi con motore
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.Rimorchiforestali2assi1motoreBN;

				} else if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 2) {
					//2 assi motori
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.Rimorchiforestali2assimotriciBN;

				} else if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 3) {
					//4 assi motori
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label2.Visible = true;
					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Text = "Massa complessiva a pieno carico kg";
					txtdue.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.Rimorchiforestali4AssimotriciBN;
				} else if (cmbPrimaselez.SelectedIndex == 1 & cmbsecondascelta.SelectedIndex == 0) {
					//1 asse non motore
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.rimorchiforestaliassinonmotrici1aaseBN;
				} else if (cmbPrimaselez.SelectedIndex == 1 & cmbsecondascelta.SelectedIndex == 1) {
					//2 assi non motori
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.rimorchiforestalinonmotrici2assiBN;

				} else if (cmbPrimaselez.SelectedIndex == 1 & cmbsecondascelta.SelectedIndex == 2) {
				//4 assi non motori
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor=Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.Rimorchiforestalinonmotrici4assiBN;

				} else if (cmbPrimaselez.SelectedIndex == 2 & cmbsecondascelta.SelectedIndex == 0) {
				} else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 0) {
					//Testata
					Label1.Text = "Diametro massimo abbattimento mm";
					// Case (3,0) asks only for maximum felling diameter in mm. Case (3,1) below
					// asks for empty mass first and diameter second.
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.TesteHarvesterBN;
				} else if (cmbPrimaselez.SelectedIndex == 3 & cmbsecondascelta.SelectedIndex == 1) {
					//Testata
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label2.Visible = true;
					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Text = "Diametro massimo abbattimento mm";
					txtdue.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.testeharvestercingoliBN;

				}else if (cmbPrimaselez.SelectedIndex == 4 & cmbsecondascelta.SelectedIndex == 0) {
					//diretto
					Label1.Text = "Lunghezza braccio m";
					// Cases (4,0) and (4,2) take boom length in m plus lifting moment in kNm. Case
					// (4,1) takes only the lifting moment, in the first box.
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label2.Visible = true;
					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Text = "Momento di sollevamento kNm";
					txtdue.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.gruforestalibracciodrittoBN;

				} else if (cmbPrimaselez.SelectedIndex == 4 & cmbsecondascelta.SelectedIndex == 1) {
					//telescopico
					Label1.Text = "Momento di sollevamento kNm";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.gruforestalibracciotelescopicoBN2;
				} else if (cmbPrimaselez.SelectedIndex == 4 & cmbsecondascelta.SelectedIndex == 2) {
					//ripiegabile a Z
					Label1.Text = "Lunghezza braccio m";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label2.Visible = true;
					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Text = "Momento di sollevamento kNm";
					txtdue.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.gruforestaliripiegamentozBN;
				}
				else if (cmbPrimaselez.SelectedIndex == 5 & cmbsecondascelta.SelectedIndex == 0) {
				}
				else if (cmbPrimaselez.SelectedIndex == 6 & cmbsecondascelta.SelectedIndex == 0) {
					//bifune con motore indipendente
					Label1.Text = "Potenza kW";
					// Cases (6,0) and (6,1) take one value each, power in kW or plant mass in kg,
					// each with its own picture.
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.bifunemotereindipendenteBN;
				} else if (cmbPrimaselez.SelectedIndex == 6 & cmbsecondascelta.SelectedIndex == 1) {
					//bifune con PdP
					Label1.Text = "Massa impianto senza fune kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.bifunePdPBN;
				} else if (cmbPrimaselez.SelectedIndex == 7 & cmbsecondascelta.SelectedIndex == 0) {
				} else if (cmbPrimaselez.SelectedIndex == 8 & cmbsecondascelta.SelectedIndex == 0) {
				} else if (cmbPrimaselez.SelectedIndex == 9 & cmbsecondascelta.SelectedIndex == 0) {
				} else if (cmbPrimaselez.SelectedIndex == 10 & cmbsecondascelta.SelectedIndex == 0) {
				} else if (cmbPrimaselez.SelectedIndex == 11 & cmbsecondascelta.SelectedIndex == 0) {
				}else if (cmbPrimaselez.SelectedIndex == 12 & cmbsecondascelta.SelectedIndex == 0) {
				} else if (cmbPrimaselez.SelectedIndex == 13 & cmbsecondascelta.SelectedIndex == 0) {
					//cippatrice con motore indipendente
					Label1.Text = "Massa a vuoto kg";
					// Cases (13,0) and (13,1) have the same inputs, empty mass and maximum
					// shreddable diameter, and differ only in the image loaded.
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label2.Visible = true;
					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Text = "Diametro massimo triturabile mm";
					txtdue.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.ciipatricimotoreindipendenteBN;
				} else if (cmbPrimaselez.SelectedIndex == 13 & cmbsecondascelta.SelectedIndex == 1) {
					//cippatrice con PdP
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label2.Visible = true;
					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Text = "Diametro massimo triturabile mm";
					txtdue.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.cippatriciPdPBN;
				} else {

					// Reached only by pairs that match no condition above. Pairs whose branch is
					// empty, such as (2,0), (5,0) and (7,0) through (12,0), stop at that branch
					// and leave txtuno disabled with Label1 unchanged.
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label1.Text = "Kg";
				}
			}

			// Final phase: whichever branch ran, the form leaves this handler with none of these
			// options checked. optpowershift is not in this list and keeps the false set during
			// the reset.
			optstandard.Checked = false;
			optcvt.Checked = false;
			optfissa.Checked = false;
			optautolivellante.Checked = false;
			optcabina.Checked = false;
			optnocabina.Checked = false;
			optgomma.Checked = false;
			optacciaio.Checked = false;
			optsemoventi.Checked = false;
			opttrainate.Checked = false;
			optmais.Checked = false;
			optfrumento.Checked = false;
			optgirasole.Checked = false;

		}

		/// <summary>
		/// Choosing steel or rubber tracks changes no inputs; it only clears the previous output.
		/// </summary>
		private void optacciaio_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
		}

		/// <summary>
		/// Enables the power input in CV. In the (2,0) case this is what makes txtuno usable, since
		/// that branch leaves it disabled.
		/// </summary>
		private void optautolivellante_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			Label1.Text = "CV";
			txtuno.Enabled = true;
			txtuno.BackColor = Color.Yellow;
		}

		/// <summary>
		/// In case (0,1), picking a cab option unchecks optcvt, so a cab choice and CVT are not
		/// both selected at the same time in that combination.
		/// </summary>
		private void optcabina_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 1) {
				optcvt.Checked = false;
			}
		}

		/// <summary>
		/// Mirrors optcabina_Click: in case (0,1), choosing no cab also unchecks optcvt.
		/// </summary>
		private void optnocabina_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 1) {
				optcvt.Checked = false;
			}
		}

		/// <summary>
		/// The reverse side of the cab rule. In (0,1), choosing CVT clears both cab options; in
		/// (0,0), it disables the driver-position box and unchecks the cab option. Other
		/// combinations only clear the output.
		/// </summary>
		private void optcvt_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 1) {
				optcabina.Checked = false;
				optnocabina.Checked = false;
			}	else if (cmbPrimaselez.SelectedIndex == 0 & cmbsecondascelta.SelectedIndex == 0){
				frmpostoguida.Enabled = false;
				optcabina.Checked = false;
			}
		}

		private void optStandard_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
		}

		/// <summary>
		/// Unlike optcvt_Click, this disables the driver-position box and unchecks the cab option
		/// whatever the current combination is.
		/// </summary>
		private void optPowershift_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			frmpostoguida.Enabled = false;
			optcabina.Checked = false;
		}

		/// <summary>
		/// Same effect as optautolivellante_Click: enables txtuno with the CV unit.
		/// </summary>
		private void optfissa_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			Label1.Text = "CV";
			txtuno.Enabled = true;
			txtuno.BackColor = Color.Yellow;
		}

		/// <summary>
		/// Each crop option sets its own unit for the single input: m here, Kg for sunflower and a
		/// row count for maize.
		/// </summary>
		private void optfrumento_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			Label1.Text = "m";
			txtuno.Enabled = true;
			txtuno.BackColor = Color.Yellow;
		}

		private void optgirasole_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			Label1.Text = "Kg";
			txtuno.Enabled = true;
			txtuno.BackColor = Color.Yellow;
		}

		private void optgomma_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
		}

		private void optmais_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			Label1.Text = "Num. File";
			txtuno.Enabled = true;
			txtuno.BackColor = Color.Yellow;
		}

		/// <summary>
		/// Self-propelled machines ask for power in CV.
		/// </summary>
		private void optsemoventi_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			txtuno.Enabled = true;
			txtuno.BackColor = Color.Yellow;
			Label1.Text = "CV";
		}

		/// <summary>
		/// Towed machines ask for mass in Kg and clear any value already typed. Unlike the other
		/// option handlers, this one does not set the yellow highlight, so txtuno keeps its current
		/// background colour.
		/// </summary>
		private void opttrainate_Click(System.Object sender, System.EventArgs e)
		{
			prnlistino.Text = "";
			txtuno.Enabled = true;
            txtuno.Text = "";
            Label1.Text = "Kg";
		}
	}
}
