namespace Listino_NORLEBEX
{
	partial class Form1
	{
		private System.ComponentModel.IContainer components = null;

		public Form1()
		{
			InitializeComponent();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null)) {
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
			this.Label6 = new System.Windows.Forms.Label();
			this.cmdscelta = new System.Windows.Forms.ComboBox();
			this.cmbPrimaselez = new System.Windows.Forms.ComboBox();
			this.cmbsecondascelta = new System.Windows.Forms.ComboBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.txtuno = new System.Windows.Forms.TextBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.txtdue = new System.Windows.Forms.TextBox();
			this.prnlistino = new System.Windows.Forms.Label();
			this.FrmTrasmissione = new System.Windows.Forms.GroupBox();
			this.optstandard = new System.Windows.Forms.RadioButton();
			this.optpowershift = new System.Windows.Forms.RadioButton();
			this.optcvt = new System.Windows.Forms.RadioButton();
			this.frmpostoguida = new System.Windows.Forms.GroupBox();
			this.optcabina = new System.Windows.Forms.RadioButton();
			this.optnocabina = new System.Windows.Forms.RadioButton();
			this.CBreversibile = new System.Windows.Forms.CheckBox();
			this.frmcingolatura = new System.Windows.Forms.GroupBox();
			this.optgomma = new System.Windows.Forms.RadioButton();
			this.optacciaio = new System.Windows.Forms.RadioButton();
			this.frmmietitrebbia = new System.Windows.Forms.GroupBox();
			this.optfissa = new System.Windows.Forms.RadioButton();
			this.optautolivellante = new System.Windows.Forms.RadioButton();
			this.frmtestata = new System.Windows.Forms.GroupBox();
			this.optmais = new System.Windows.Forms.RadioButton();
			this.optfrumento = new System.Windows.Forms.RadioButton();
			this.optgirasole = new System.Windows.Forms.RadioButton();
			this.frmvendemmiatrici = new System.Windows.Forms.GroupBox();
			this.optsemoventi = new System.Windows.Forms.RadioButton();
			this.opttrainate = new System.Windows.Forms.RadioButton();
			this.PictureBox1 = new System.Windows.Forms.PictureBox();
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(600, 20);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(270, 20);
			//
			// cmdscelta
			//
			this.cmdscelta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cmdscelta.Location = new System.Drawing.Point(12, 125);
			this.cmdscelta.Name = "cmdscelta";
			this.cmdscelta.Size = new System.Drawing.Size(400, 21);
			this.cmdscelta.SelectedIndexChanged += new System.EventHandler(this.cmdscelta_SelectedIndexChanged);
			//
			// cmbPrimaselez
			//
			this.cmbPrimaselez.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cmbPrimaselez.Location = new System.Drawing.Point(12, 175);
			this.cmbPrimaselez.Name = "cmbPrimaselez";
			this.cmbPrimaselez.Size = new System.Drawing.Size(400, 21);
			this.cmbPrimaselez.SelectedIndexChanged += new System.EventHandler(this.cmbprimaselez_SelectedIndexChanged);
			//
			// cmbsecondascelta
			//
			this.cmbsecondascelta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cmbsecondascelta.Location = new System.Drawing.Point(12, 225);
			this.cmbsecondascelta.Name = "cmbsecondascelta";
			this.cmbsecondascelta.Size = new System.Drawing.Size(400, 21);
			this.cmbsecondascelta.SelectedIndexChanged += new System.EventHandler(this.cmbsecondascelta_SelectedIndexChanged);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(12, 262);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(230, 20);
			//
			// txtuno
			//
			this.txtuno.Location = new System.Drawing.Point(250, 260);
			this.txtuno.Name = "txtuno";
			this.txtuno.Size = new System.Drawing.Size(162, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(12, 292);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(230, 20);
			//
			// txtdue
			//
			this.txtdue.Location = new System.Drawing.Point(250, 290);
			this.txtdue.Name = "txtdue";
			this.txtdue.Size = new System.Drawing.Size(162, 20);
			//
			// prnlistino
			//
			this.prnlistino.Location = new System.Drawing.Point(12, 390);
			this.prnlistino.Name = "prnlistino";
			this.prnlistino.Size = new System.Drawing.Size(400, 25);
			//
			// FrmTrasmissione
			//
			this.FrmTrasmissione.Controls.Add(this.optstandard);
			this.FrmTrasmissione.Controls.Add(this.optpowershift);
			this.FrmTrasmissione.Controls.Add(this.optcvt);
			this.FrmTrasmissione.Location = new System.Drawing.Point(440, 125);
			this.FrmTrasmissione.Name = "FrmTrasmissione";
			this.FrmTrasmissione.Size = new System.Drawing.Size(210, 100);
			this.FrmTrasmissione.Text = "Trasmissione";
			//
			// optstandard
			//
			this.optstandard.Location = new System.Drawing.Point(10, 20);
			this.optstandard.Name = "optstandard";
			this.optstandard.Size = new System.Drawing.Size(190, 22);
			this.optstandard.Text = "Standard";
			this.optstandard.Click += new System.EventHandler(this.optStandard_Click);
			//
			// optpowershift
			//
			this.optpowershift.Location = new System.Drawing.Point(10, 45);
			this.optpowershift.Name = "optpowershift";
			this.optpowershift.Size = new System.Drawing.Size(190, 22);
			this.optpowershift.Text = "Powershift";
			this.optpowershift.Click += new System.EventHandler(this.optPowershift_Click);
			//
			// optcvt
			//
			this.optcvt.Location = new System.Drawing.Point(10, 70);
			this.optcvt.Name = "optcvt";
			this.optcvt.Size = new System.Drawing.Size(190, 22);
			this.optcvt.Text = "CVT";
			this.optcvt.Click += new System.EventHandler(this.optcvt_Click);
			//
			// frmpostoguida
			//
			this.frmpostoguida.Controls.Add(this.optcabina);
			this.frmpostoguida.Controls.Add(this.optnocabina);
			this.frmpostoguida.Controls.Add(this.CBreversibile);
			this.frmpostoguida.Location = new System.Drawing.Point(660, 125);
			this.frmpostoguida.Name = "frmpostoguida";
			this.frmpostoguida.Size = new System.Drawing.Size(210, 100);
			this.frmpostoguida.Text = "Posto di guida";
			//
			// optcabina
			//
			this.optcabina.Location = new System.Drawing.Point(10, 20);
			this.optcabina.Name = "optcabina";
			this.optcabina.Size = new System.Drawing.Size(190, 22);
			this.optcabina.Text = "Cabina";
			this.optcabina.Click += new System.EventHandler(this.optcabina_Click);
			//
			// optnocabina
			//
			this.optnocabina.Location = new System.Drawing.Point(10, 45);
			this.optnocabina.Name = "optnocabina";
			this.optnocabina.Size = new System.Drawing.Size(190, 22);
			this.optnocabina.Text = "Senza cabina";
			this.optnocabina.Click += new System.EventHandler(this.optnocabina_Click);
			//
			// CBreversibile
			//
			this.CBreversibile.Location = new System.Drawing.Point(10, 70);
			this.CBreversibile.Name = "CBreversibile";
			this.CBreversibile.Size = new System.Drawing.Size(190, 22);
			this.CBreversibile.Text = "Reversibile";
			//
			// frmcingolatura
			//
			this.frmcingolatura.Controls.Add(this.optgomma);
			this.frmcingolatura.Controls.Add(this.optacciaio);
			this.frmcingolatura.Location = new System.Drawing.Point(440, 235);
			this.frmcingolatura.Name = "frmcingolatura";
			this.frmcingolatura.Size = new System.Drawing.Size(210, 75);
			this.frmcingolatura.Text = "Cingolatura";
			//
			// optgomma
			//
			this.optgomma.Location = new System.Drawing.Point(10, 20);
			this.optgomma.Name = "optgomma";
			this.optgomma.Size = new System.Drawing.Size(190, 22);
			this.optgomma.Text = "Gomma";
			this.optgomma.Click += new System.EventHandler(this.optgomma_Click);
			//
			// optacciaio
			//
			this.optacciaio.Location = new System.Drawing.Point(10, 45);
			this.optacciaio.Name = "optacciaio";
			this.optacciaio.Size = new System.Drawing.Size(190, 22);
			this.optacciaio.Text = "Acciaio";
			this.optacciaio.Click += new System.EventHandler(this.optacciaio_Click);
			//
			// frmmietitrebbia
			//
			this.frmmietitrebbia.Controls.Add(this.optfissa);
			this.frmmietitrebbia.Controls.Add(this.optautolivellante);
			this.frmmietitrebbia.Location = new System.Drawing.Point(660, 235);
			this.frmmietitrebbia.Name = "frmmietitrebbia";
			this.frmmietitrebbia.Size = new System.Drawing.Size(210, 75);
			this.frmmietitrebbia.Text = "Mietitrebbia";
			//
			// optfissa
			//
			this.optfissa.Location = new System.Drawing.Point(10, 20);
			this.optfissa.Name = "optfissa";
			this.optfissa.Size = new System.Drawing.Size(190, 22);
			this.optfissa.Text = "Fissa";
			this.optfissa.Click += new System.EventHandler(this.optfissa_Click);
			//
			// optautolivellante
			//
			this.optautolivellante.Location = new System.Drawing.Point(10, 45);
			this.optautolivellante.Name = "optautolivellante";
			this.optautolivellante.Size = new System.Drawing.Size(190, 22);
			this.optautolivellante.Text = "Autolivellante";
			this.optautolivellante.Click += new System.EventHandler(this.optautolivellante_Click);
			//
			// frmtestata
			//
			this.frmtestata.Controls.Add(this.optmais);
			this.frmtestata.Controls.Add(this.optfrumento);
			this.frmtestata.Controls.Add(this.optgirasole);
			this.frmtestata.Location = new System.Drawing.Point(440, 320);
			this.frmtestata.Name = "frmtestata";
			this.frmtestata.Size = new System.Drawing.Size(210, 100);
			this.frmtestata.Text = "Testata";
			//
			// optmais
			//
			this.optmais.Location = new System.Drawing.Point(10, 20);
			this.optmais.Name = "optmais";
			this.optmais.Size = new System.Drawing.Size(190, 22);
			this.optmais.Text = "Mais";
			this.optmais.Click += new System.EventHandler(this.optmais_Click);
			//
			// optfrumento
			//
			this.optfrumento.Location = new System.Drawing.Point(10, 45);
			this.optfrumento.Name = "optfrumento";
			this.optfrumento.Size = new System.Drawing.Size(190, 22);
			this.optfrumento.Text = "Frumento";
			this.optfrumento.Click += new System.EventHandler(this.optfrumento_Click);
			//
			// optgirasole
			//
			this.optgirasole.Location = new System.Drawing.Point(10, 70);
			this.optgirasole.Name = "optgirasole";
			this.optgirasole.Size = new System.Drawing.Size(190, 22);
			this.optgirasole.Text = "Girasole";
			this.optgirasole.Click += new System.EventHandler(this.optgirasole_Click);
			//
			// frmvendemmiatrici
			//
			this.frmvendemmiatrici.Controls.Add(this.optsemoventi);
			this.frmvendemmiatrici.Controls.Add(this.opttrainate);
			this.frmvendemmiatrici.Location = new System.Drawing.Point(660, 320);
			this.frmvendemmiatrici.Name = "frmvendemmiatrici";
			this.frmvendemmiatrici.Size = new System.Drawing.Size(210, 75);
			this.frmvendemmiatrici.Text = "Vendemmiatrici";
			//
			// optsemoventi
			//
			this.optsemoventi.Location = new System.Drawing.Point(10, 20);
			this.optsemoventi.Name = "optsemoventi";
			this.optsemoventi.Size = new System.Drawing.Size(190, 22);
			this.optsemoventi.Text = "Semoventi";
			this.optsemoventi.Click += new System.EventHandler(this.optsemoventi_Click);
			//
			// opttrainate
			//
			this.opttrainate.Location = new System.Drawing.Point(10, 45);
			this.opttrainate.Name = "opttrainate";
			this.opttrainate.Size = new System.Drawing.Size(190, 22);
			this.opttrainate.Text = "Trainate";
			this.opttrainate.Click += new System.EventHandler(this.opttrainate_Click);
			//
			// PictureBox1
			//
			this.PictureBox1.Image = Listino_NORLEBEX.My.Resources.Resources.gruforestalibracciotelescopicoBN2;
			this.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.PictureBox1.Location = new System.Drawing.Point(660, 405);
			this.PictureBox1.Name = "PictureBox1";
			this.PictureBox1.Size = new System.Drawing.Size(210, 140);
			//
			// Form1
			//
			this.ClientSize = new System.Drawing.Size(884, 560);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.cmdscelta);
			this.Controls.Add(this.cmbPrimaselez);
			this.Controls.Add(this.cmbsecondascelta);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.txtuno);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.txtdue);
			this.Controls.Add(this.prnlistino);
			this.Controls.Add(this.FrmTrasmissione);
			this.Controls.Add(this.frmpostoguida);
			this.Controls.Add(this.frmcingolatura);
			this.Controls.Add(this.frmmietitrebbia);
			this.Controls.Add(this.frmtestata);
			this.Controls.Add(this.frmvendemmiatrici);
			this.Controls.Add(this.PictureBox1);
			this.Name = "Form1";
			this.Text = "Listino prezzi macchine agricole";
			this.Load += new System.EventHandler(this.Form1_Load);
		}

		internal System.Windows.Forms.Label Label6;
		internal System.Windows.Forms.ComboBox cmdscelta;
		internal System.Windows.Forms.ComboBox cmbPrimaselez;
		internal System.Windows.Forms.ComboBox cmbsecondascelta;
		internal System.Windows.Forms.Label Label1;
		internal System.Windows.Forms.TextBox txtuno;
		internal System.Windows.Forms.Label Label2;
		internal System.Windows.Forms.TextBox txtdue;
		internal System.Windows.Forms.Label prnlistino;
		internal System.Windows.Forms.GroupBox FrmTrasmissione;
		internal System.Windows.Forms.RadioButton optstandard;
		internal System.Windows.Forms.RadioButton optpowershift;
		internal System.Windows.Forms.RadioButton optcvt;
		internal System.Windows.Forms.GroupBox frmpostoguida;
		internal System.Windows.Forms.RadioButton optcabina;
		internal System.Windows.Forms.RadioButton optnocabina;
		internal System.Windows.Forms.CheckBox CBreversibile;
		internal System.Windows.Forms.GroupBox frmcingolatura;
		internal System.Windows.Forms.RadioButton optgomma;
		internal System.Windows.Forms.RadioButton optacciaio;
		internal System.Windows.Forms.GroupBox frmmietitrebbia;
		internal System.Windows.Forms.RadioButton optfissa;
		internal System.Windows.Forms.RadioButton optautolivellante;
		internal System.Windows.Forms.GroupBox frmtestata;
		internal System.Windows.Forms.RadioButton optmais;
		internal System.Windows.Forms.RadioButton optfrumento;
		internal System.Windows.Forms.RadioButton optgirasole;
		internal System.Windows.Forms.GroupBox frmvendemmiatrici;
		internal System.Windows.Forms.RadioButton optsemoventi;
		internal System.Windows.Forms.RadioButton opttrainate;
		internal System.Windows.Forms.PictureBox PictureBox1;
	}
}
