/*
 * Drives a cascading price-list selection form. Form1_Load sets the starting state. Picking a
 * category in cmdscelta fills cmbPrimaselez with that category's families. Picking a family fills
 * cmbsecondascelta with sub-types, or, for eight forestry families, turns on one or two yellow
 * numeric boxes and a picture instead. Both handlers share state only through the controls. The
 * family handler reads cmdscelta.SelectedIndex, so a category must be chosen before a family means
 * anything. Each handler resets the option groups and inputs before its branch switches on what it
 * needs.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Listino_NORLEBEX
{
	public partial class Form1
	{
		private void Form1_Load(System.Object sender, System.EventArgs e)
		{
			// The order of these four items fixes the indices 0 to 3 that both selection handlers
			// branch on. Inserting or reordering an item here changes which family list every
			// index selects.
			cmdscelta.Items.Add("Macchine agricole semoventi");
			cmdscelta.Items.Add("Macchine operatrici");
			cmdscelta.Items.Add("Macchine per la viticoltura");
			cmdscelta.Items.Add("Macchine forestali");
			// prnlistino starts empty. The family handler clears it again on every new family
			// choice.
			prnlistino.Text = "";
			// Both entry boxes start disabled. In the family handler, only the forestry branches
			// that need a measurement enable them.
			txtuno.Enabled = false;
			txtdue.Enabled = false;
			// This is the only place that sets the "CV" caption. Neither selection handler
			// restores it after a forestry branch changes it.
			Label1.Text = "CV";
			// Only the first entry row is visible at start. The second row appears only for
			// families that need two values, such as Forwarder.
			Label2.Visible = false;
			txtdue.Visible = false;
			txtuno.Text = "";
			txtdue.Text = "";
			// All six option groups start disabled. Both selection handlers disable them again, so
			// none of them stays enabled across a category or family change.
			FrmTrasmissione.Enabled = false;
			frmpostoguida.Enabled = false;
			frmcingolatura.Enabled = false;
			frmvendemmiatrici.Enabled = false;
			frmmietitrebbia.Enabled = false;
			frmtestata.Enabled = false;

			// ToLongDateString formats today's date with the current culture, so the wording and
			// order of the date follow the machine's regional settings.
			Label6.Text = DateTime.Today.ToLongDateString();
			// The designer gives PictureBox1 a default image, but the box stays hidden until a
			// forestry branch shows it with its own image.
			PictureBox1.Visible = false;
		}

		/// <summary>
		/// Runs on every category change and puts all option controls back to their starting state.
		/// </summary>
		private void cmdscelta_SelectedIndexChanged(System.Object sender, System.EventArgs e)
		{
			// This undoes the yellow input highlighting and restores the group captions to black,
			// so nothing from the previous category stays marked.
			txtuno.BackColor = Color.White;
			txtdue.BackColor = Color.White;
			frmpostoguida.ForeColor = Color.Black;
			FrmTrasmissione.ForeColor = Color.Black;
			frmcingolatura.ForeColor = Color.Black;
			frmmietitrebbia.ForeColor = Color.Black;
			frmtestata.ForeColor = Color.Black;
			frmvendemmiatrici.ForeColor = Color.Black;
			// Both dependent lists are emptied, because their entries only make sense for the old
			// category. The family list is refilled below, and the sub-type list waits for a
			// family choice.
			cmbPrimaselez.Items.Clear();
			cmbsecondascelta.Items.Clear();
			txtuno.Enabled = false;
			txtdue.Enabled = false;
			txtdue.Visible = false;
			txtuno.Text = "";
			txtdue.Text = "";
			// Every radio button in every group is unchecked one by one. This leaves no
			// transmission, cab, track, header, table or harvester option carried over from the
			// previous machine.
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
			// The cab options are re-enabled here but not in the family handler, so this reset
			// only happens on a category change.
			optcabina.Enabled = true;
			optnocabina.Enabled = true;
			// The reversible checkbox is cleared and disabled on every category change. The family
			// handler does the same.
			CBreversibile.Checked = false;
			CBreversibile.Enabled = false;
			FrmTrasmissione.Enabled = false;
			frmpostoguida.Enabled = false;
			frmcingolatura.Enabled = false;
			frmvendemmiatrici.Enabled = false;
			frmmietitrebbia.Enabled = false;
			frmtestata.Enabled = false;
			PictureBox1.Visible = false;

			// Each index matches the order of items added in Form1_Load. The position of each
			// family added here becomes the cmbPrimaselez index tested in
			// cmbprimaselez_SelectedIndexChanged. For example, category 3 with family 2 is
			// "Forwarder".
			if (cmdscelta.SelectedIndex == 0) {
				cmbPrimaselez.Items.Add("Trattori");
				cmbPrimaselez.Items.Add("Telescopici");
				cmbPrimaselez.Items.Add("Mititrebbiatrici");
				cmbPrimaselez.Items.Add("Vendemmiatrici");
				cmbPrimaselez.Items.Add("Falciatrincicaricatrici");

			} else if (cmdscelta.SelectedIndex == 1) {
				cmbPrimaselez.Items.Add("Lavorazione del terreno");
				cmbPrimaselez.Items.Add("Semina");
				cmbPrimaselez.Items.Add("Distribuzione fertilizzanti");
				cmbPrimaselez.Items.Add("Difesa delle colture");
				cmbPrimaselez.Items.Add("Fienagione");
				cmbPrimaselez.Items.Add("Alimentazione stalla");
				cmbPrimaselez.Items.Add("Irrigazione");
				cmbPrimaselez.Items.Add("Trasporto");
				cmbPrimaselez.Items.Add("Altro");

			} else if (cmdscelta.SelectedIndex == 2) {
				cmbPrimaselez.Items.Add("Lavorazioni interceppo");
				cmbPrimaselez.Items.Add("Potatrici");
				cmbPrimaselez.Items.Add("Spollonatrici");
				cmbPrimaselez.Items.Add("Cimatrici");

			} else if (cmdscelta.SelectedIndex == 3) {
				cmbPrimaselez.Items.Add("Rimorchi forestali motrici");
				cmbPrimaselez.Items.Add("Rimorchi forestali non motrici");
				cmbPrimaselez.Items.Add("Forwarder");
				cmbPrimaselez.Items.Add("Teste harvester");
				cmbPrimaselez.Items.Add("Gru forestali");
				cmbPrimaselez.Items.Add("Pinze per tronchi");
				cmbPrimaselez.Items.Add("Gru a cavo bifune");
				cmbPrimaselez.Items.Add("Gru a cavo trifune");
				cmbPrimaselez.Items.Add("Verricelli");
				cmbPrimaselez.Items.Add("Minivericelli");
				cmbPrimaselez.Items.Add("Motoseghe professionali");
				cmbPrimaselez.Items.Add("Decespugliatori forestali");
				cmbPrimaselez.Items.Add("Carrelli forestali");
				cmbPrimaselez.Items.Add("Cippatrici");
			}
		}

		/// <summary>
		/// This runs when cmbPrimaselez changes and reads the current index of cmdscelta, so the same
		/// cmbPrimaselez index means a different family in each cmdscelta branch. Everything is reset
		/// first, and each branch then turns on only what it needs.
		/// </summary>
		private void cmbprimaselez_SelectedIndexChanged(System.Object sender, System.EventArgs e)
		{
			// The sub-type list is emptied first, so a family index with no branch below leaves it
			// blank rather than showing the previous family's sub-types.
			cmbsecondascelta.Items.Clear();
			txtuno.BackColor = Color.White;
			txtdue.BackColor = Color.White;
			frmpostoguida.ForeColor = Color.Black;
			FrmTrasmissione.ForeColor = Color.Black;
			frmcingolatura.ForeColor = Color.Black;
			frmmietitrebbia.ForeColor = Color.Black;
			frmtestata.ForeColor = Color.Black;
			frmvendemmiatrici.ForeColor = Color.Black;
			// Clearing prnlistino here means any shown result is dropped as soon as the family
			// changes.
			prnlistino.Text = "";
			txtuno.Enabled = false;
			txtdue.Visible = false;
			// The second input row is hidden and its caption blanked. Only the Forwarder and
			// Carrelli forestali branches bring it back with a new caption.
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
			CBreversibile.Checked = false;
			CBreversibile.Enabled = false;
			FrmTrasmissione.Enabled = false;
			frmpostoguida.Enabled = false;
			frmcingolatura.Enabled = false;
			frmvendemmiatrici.Enabled = false;
			frmmietitrebbia.Enabled = false;
			frmtestata.Enabled = false;
			PictureBox1.Visible = false;
			// The sub-type list is re-enabled on every family change, because the direct-input
			// forestry branches disable it and nothing else turns it back on.
			cmbsecondascelta.Enabled = true;


			// If cmdscelta has no selection (-1) or an index above 3, no branch matches. The form then
			// stays in its reset state, with an empty but enabled sub-type list.
			if (cmdscelta.SelectedIndex == 0) { //INDICA IL SECONDA SCELTA
				// Family 0 of category 0 is "Trattori", which gives four sub-types at indices 0 to
				// 3 of cmbsecondascelta.
				if (cmbPrimaselez.SelectedIndex == 0) { //TRATTORI
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Trattori convenzionali");
					cmbsecondascelta.Items.Add("Trattori specializzati");
					cmbsecondascelta.Items.Add("Trattori Isodiametrici");
					cmbsecondascelta.Items.Add("Trattori Cingolati");

				} else if (cmbPrimaselez.SelectedIndex == 1) { //TELESCOPICI
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Telescopici");

				} else if (cmbPrimaselez.SelectedIndex == 2) { //MIETITREBBIATRICI e TESTATE
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Mietitrebbiatrici");
					cmbsecondascelta.Items.Add("Testate");

				} else if (cmbPrimaselez.SelectedIndex == 3) { //VENDEMMIATRICi
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Vendemmiatrici");

				} else if (cmbPrimaselez.SelectedIndex == 4) { //FALCLIATRINCIRARICATRICI
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Falciatrincicaricatrici");
				}

			} else if (cmdscelta.SelectedIndex == 1) { //SE VIENE SELEZIONATO "macchine"
				cmbsecondascelta.Enabled = true; //prevedo il comboBox nascosto e lo attivo ogn volta che clicco su macchine.

				// Family 0 of category 1 is "Lavorazione del terreno". It lists thirteen sub-types
				// covering ploughs, harrows, cultivators and hoes, at indices 0 to 12.
				if (cmbPrimaselez.SelectedIndex == 0) { //aratri
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Aratri Bassa Tecnologia");
					cmbsecondascelta.Items.Add("Aratri Alta Tecnologia");
					cmbsecondascelta.Items.Add("Aratri trainati e a disco");
					cmbsecondascelta.Items.Add("Erpici rotanti largh. <= 3m");
					cmbsecondascelta.Items.Add("Erpici rotanti largh. > 3m");
					cmbsecondascelta.Items.Add("Erpici a dischi");
					cmbsecondascelta.Items.Add("Erpici a denti");
					cmbsecondascelta.Items.Add("Coltivatori ripuntatori fino a 11 ancore");
					cmbsecondascelta.Items.Add("Preparatori combinati a bassa tecnologia");
					cmbsecondascelta.Items.Add("CPreparatori combinati ad alta tecnologia");
					cmbsecondascelta.Items.Add("Sarchiatrici");
					cmbsecondascelta.Items.Add("Coltivatori a striscie (strip tiller)");
					cmbsecondascelta.Items.Add("Zappatrici");

				} else if (cmbPrimaselez.SelectedIndex == 1) { //seminatrici-Trapiantatrici
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("A righe");
					cmbsecondascelta.Items.Add("di precisione");
					cmbsecondascelta.Items.Add("Combinate");
					cmbsecondascelta.Items.Add("Da sodo");

				} else if (cmbPrimaselez.SelectedIndex == 2) { //distributori concime/letame
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Spandiconcime localizzati");
					cmbsecondascelta.Items.Add("Spandiconcime centrifughi regolazione man. mec.idr.");
					cmbsecondascelta.Items.Add("Spandiconcime centrifughi regolazione elettronica");
					cmbsecondascelta.Items.Add("Spandiletame 1 asse");
					cmbsecondascelta.Items.Add("Spandiletame 2-3 assi e tandem");
					cmbsecondascelta.Items.Add("Spandiletame 1 asse motrice");
					cmbsecondascelta.Items.Add("Spandiliquame 1 asse bassa pressione");
					cmbsecondascelta.Items.Add("Spandiliquame 1 asse alta pressione");
					cmbsecondascelta.Items.Add("Spandiliquame 2-3 assi senza organi interratori");
					cmbsecondascelta.Items.Add("Spandiliquame 2-3 assi con organi interratori (2 ancore)");

				} else if (cmbPrimaselez.SelectedIndex == 3) { //trattamenti
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Atomizzatori bassa tecnologia");
					cmbsecondascelta.Items.Add("Atomizzatori alta tecnologia base");
					cmbsecondascelta.Items.Add("Atomizzatori alta tecnologia con distr. eletr.");
					cmbsecondascelta.Items.Add("Irroratrici a barre base");
					cmbsecondascelta.Items.Add("Irroratrici a barre con elettronica");
					cmbsecondascelta.Items.Add("Irroratrici a trasporto pneumatico");
					cmbsecondascelta.Items.Add("Irroratrici con e eletronica a trasporto pneumatico");
					cmbsecondascelta.Items.Add("Irroratrici tunnel");
					cmbsecondascelta.Items.Add("semoventi");
					cmbsecondascelta.Items.Add("Impolveratrici");

				} else if (cmbPrimaselez.SelectedIndex == 4) { //RACCOLTA FORAGGI
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Imballatrici giganti");
					cmbsecondascelta.Items.Add("Rotoimballatrici ");
					cmbsecondascelta.Items.Add("Fasciatrici per rotoballe");
					cmbsecondascelta.Items.Add("Fasciatrici rotoballe portate");
					cmbsecondascelta.Items.Add("Fasciatrici rotoballe trainate");
					cmbsecondascelta.Items.Add("Rimorchi autocaricanti");
					cmbsecondascelta.Items.Add("Falciatrici (dischi, tamburo)");
					cmbsecondascelta.Items.Add("Falciatrici a lama oscillante");
					cmbsecondascelta.Items.Add("Falciacondizionatrici");
					cmbsecondascelta.Items.Add("Voltafieno e ranghinatori");

				} else if (cmbPrimaselez.SelectedIndex == 5) { //ZOOTECNIA
					// 7 Carri miscelatori semoventi a coclee verticali
					// 8 Carri miscelatori semoventi a botte rotante
					// 9 Carri miscelatori semoventi coclee orizzontali
					// 10 Carri miscelatori trainati verticali senza desilatore
					// 11 Carri miscelatori trainati verticali con desilatore
					// 12 Carri miscelatori trainati orizzontali senza desilatore
					// 13 Carri miscelatori trainati orizzontali con desilatore
					// 14 Carri miscelatori stazionari
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Carri miscelatori semoventi a coclee verticali");
					cmbsecondascelta.Items.Add("Carri miscelatori semoventi a botte rotante");
					cmbsecondascelta.Items.Add("Carri miscelatori semoventi coclee orizzontali");
					cmbsecondascelta.Items.Add("Carri miscelatori trainati verticali senza desilatore");
					cmbsecondascelta.Items.Add("Carri miscelatori trainati verticali con desilatore");
					cmbsecondascelta.Items.Add("Carri miscelatori trainati orizzontali senza desilatore");
					cmbsecondascelta.Items.Add("Carri miscelatori trainati orizzontali con desilatore");
					cmbsecondascelta.Items.Add("Carri miscelatori stazionari");

				} else if (cmbPrimaselez.SelectedIndex == 6) { //IRRIGAZIONE
					// 15 Irrigatori trainati
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Irrigatori trainati");

				} else if (cmbPrimaselez.SelectedIndex == 7) { //RIMORCHI
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Rimorchi 1 asse");
					cmbsecondascelta.Items.Add("Rimorchi 2 assi");
					cmbsecondascelta.Items.Add("Rimorchi 3 assi");
					cmbsecondascelta.Items.Add("Rimorchi motrici");
					cmbsecondascelta.Items.Add("trasporto balle e portacingoli");

				} else if (cmbPrimaselez.SelectedIndex == 8) { //TRINCIASTOCCHI
					// 18 Trinciastocchi
					// 19 Bracci decespugliatori
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Trinciastocchi");
					cmbsecondascelta.Items.Add("Bracci decespugliatori");
				}

			} else if (cmdscelta.SelectedIndex == 2) {
				// Family 0 of category 2 is the first vineyard family added by the category
				// handler, "Lavorazioni interceppo". Its seven sub-types end with an accessories
				// entry.
				if (cmbPrimaselez.SelectedIndex == 0) { //Barre irroratricii
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Laterale, posteriore-anteriore, tastatore elettroidraulico");
					cmbsecondascelta.Items.Add("Laterale, posteriore-anteriore, tastatore idraulico");
					cmbsecondascelta.Items.Add("Laterale, Bilaterale,posteriore-anteriore tastatore meccanico");
					cmbsecondascelta.Items.Add("Laterale, ventrale");
					cmbsecondascelta.Items.Add("Bilaterale, tastatore elettroidraulico");
					cmbsecondascelta.Items.Add("Bilaterale, tastatore idraulico");
					cmbsecondascelta.Items.Add("Accessori");

				} else if (cmbPrimaselez.SelectedIndex == 1) {
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Stralciatrici , trinciatrici");
					cmbsecondascelta.Items.Add("Stralciatrici");
					cmbsecondascelta.Items.Add("Pre potatrici");

				} else if (cmbPrimaselez.SelectedIndex == 2) {
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Bilaterali");
					cmbsecondascelta.Items.Add("Laterali");
					cmbsecondascelta.Items.Add("Scavallanti");

				} else if (cmbPrimaselez.SelectedIndex == 3) {
					cmbsecondascelta.Items.Clear();
					cmbsecondascelta.Items.Add("Bilaterali con regolazioni elettroniche");
					cmbsecondascelta.Items.Add("Bilaterali senza regolazioni elettroniche");
					cmbsecondascelta.Items.Add("Laterale");
					cmbsecondascelta.Items.Add("Scavallanti");
				}

			} else if (cmdscelta.SelectedIndex == 3) {
				// The category 3 block clears the list and hides the second input before
				// branching. The direct-input families below then enable exactly the inputs they
				// use.
				cmbsecondascelta.Items.Clear();
				txtdue.Text = "";
				txtuno.Text = "";
				txtdue.Visible = false;
				Label2.Visible = false;
				txtdue.Text = "";
				PictureBox1.Visible = false;
				// The fourteen category 3 families split two ways. Families 0, 1, 3, 4, 6 and 13
				// fill the sub-type list. Families 2, 5, 7, 8, 9, 10, 11 and 12 disable that list
				// and ask for measurements instead.
				if (cmbPrimaselez.SelectedIndex == 0) { // Rimorchi forestali motrici
					cmbsecondascelta.Items.Add("1 asse");
					cmbsecondascelta.Items.Add("2 assi");
					cmbsecondascelta.Items.Add("2 assi motrici");
					cmbsecondascelta.Items.Add("4 assi motrici");

				} else if (cmbPrimaselez.SelectedIndex == 1) { // Rimorchi forestali non motrici
					cmbsecondascelta.Items.Add("fisso");
					cmbsecondascelta.Items.Add("ribaltabile tre lati");
					cmbsecondascelta.Items.Add("culla per tronchi");

				} else if (cmbPrimaselez.SelectedIndex == 2) { // Forwarder
					// 6 Trattore forestale
					PictureBox1.Visible = true;
					// For Forwarder there is no sub-type to pick. The list is disabled and both
					// entry rows are turned on: power in kW first, then maximum crane reach in
					// metres.
					cmbsecondascelta.Enabled = false;
					// Label1.Text is not reset by either selection handler, so this caption stays
					// after moving to a family that does not use txtuno.
					Label1.Text = "Potenza kW";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					Label2.Visible = true;
					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Text = "Sbraccio massimo gru m";
					txtdue.BackColor = Color.Yellow;
					// Assigning a new image replaces the designer's default. Later resets only
					// hide PictureBox1, so its last image remains until another forestry branch
					// sets one.
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.ForwarderBN;


				} else if (cmbPrimaselez.SelectedIndex == 3) { // Teste harvester
					// Teste harvester offers two sub-types: roller-fed and track-fed heads.
					cmbsecondascelta.Items.Add("a rulli");
					cmbsecondascelta.Items.Add("a cingoli");

				} else if (cmbPrimaselez.SelectedIndex == 4) { // Gru forestali
					cmbsecondascelta.Items.Add("a braccio dritto");
					cmbsecondascelta.Items.Add("a braccio telescopico");
					cmbsecondascelta.Items.Add("a braccio ripiegamento a z");

				} else if (cmbPrimaselez.SelectedIndex == 5) { // Pinze per tronchi
					// 10 Pinza per tronchi (0,5 t - 25 t) idraulica
					PictureBox1.Visible = true;
					// Pinze per tronchi needs a single value, the maximum opening in mm. Only
					// txtuno is enabled, and the second row stays hidden from the reset.
					cmbsecondascelta.Enabled = false;
					Label1.Text = "Massima apertura mm";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.pinzepertronchiBN;

				} else if (cmbPrimaselez.SelectedIndex == 6) { // Gru a cavo bifune
					// Family 6 and family 13 add the same two engine-drive sub-types, so an
					// identical sub-type index means a different machine depending on the family.
					cmbsecondascelta.Items.Add("con motore indipendente");
					cmbsecondascelta.Items.Add("con motore PdP");

				} else if (cmbPrimaselez.SelectedIndex == 7) { // Gru a cavo trifune
					// 13 Gru forestale a fune portante, carrucola e trattore installati diffe
					PictureBox1.Visible = true;
					// Gru a cavo trifune takes one value, the carrying rope length in metres,
					// typed into txtuno.
					cmbsecondascelta.Enabled = false;
					Label1.Text = "lunghezza fune portante m";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.grucavotrifuneBN;

				} else if (cmbPrimaselez.SelectedIndex == 8) { // Verricelli
					PictureBox1.Visible = true;
					cmbsecondascelta.Enabled = false;
					// Verricelli is measured by pulling force in kN, not by power.
					Label1.Text = "Forza trazione kN";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.vericelliBN;

				} else if (cmbPrimaselez.SelectedIndex == 9) { // Minivericelli
					PictureBox1.Visible = true;
					cmbsecondascelta.Enabled = false;
					// Minivericelli and Motoseghe professionali both ask for power in kW through
					// txtuno alone. Forwarder asks for the same quantity but adds a second value.
					Label1.Text = "Potenza kW";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.minivericelliBN;

				} else if (cmbPrimaselez.SelectedIndex == 10) { // Motoseghe professionali
					PictureBox1.Visible = true;
					cmbsecondascelta.Enabled = false;
					Label1.Text = "Potenza kW";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.motosegheprofessionaliBN;

				} else if (cmbPrimaselez.SelectedIndex == 11) { // Decespugliatori forestali
					PictureBox1.Visible = true;
					cmbsecondascelta.Enabled = false;
					// Decespugliatori forestali is priced from empty mass in kg. Carrelli
					// forestali uses the same first caption but also asks for maximum load.
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.decespugliatoriforestaliBN;

				} else if (cmbPrimaselez.SelectedIndex == 12) { // Carrelli forestali
					PictureBox1.Visible = true;
					cmbsecondascelta.Enabled = false;
					Label1.Text = "Massa a vuoto kg";
					txtuno.Enabled = true;
					txtuno.BackColor = Color.Yellow;
					// Carrelli forestali is the second family that shows both entry rows: empty
					// mass first, then maximum load in kg.
					Label2.Visible = true;
					txtdue.Visible = true;
					txtdue.Enabled = true;
					Label2.Text = "Portata massima kg";
					txtdue.BackColor = Color.Yellow;
					PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.CarrelliforestaliBN;

				} else if (cmbPrimaselez.SelectedIndex == 13) { // Cippatrici
					// Cippatrici ends the category 3 list. It reuses the independent-engine and
					// PTO-driven sub-types from family 6.
					cmbsecondascelta.Items.Add("con motore indipendente");
					cmbsecondascelta.Items.Add("con motore PdP");
				}
			}
		}
	}
}
