Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.cmdscelta = New System.Windows.Forms.ComboBox()
        Me.cmbPrimaselez = New System.Windows.Forms.ComboBox()
        Me.cmbsecondascelta = New System.Windows.Forms.ComboBox()
        Me.FrmTrasmissione = New System.Windows.Forms.GroupBox()
        Me.optcvt = New System.Windows.Forms.RadioButton()
        Me.optpowershift = New System.Windows.Forms.RadioButton()
        Me.optstandard = New System.Windows.Forms.RadioButton()
        Me.frmpostoguida = New System.Windows.Forms.GroupBox()
        Me.CBreversibile = New System.Windows.Forms.CheckBox()
        Me.optnocabina = New System.Windows.Forms.RadioButton()
        Me.optcabina = New System.Windows.Forms.RadioButton()
        Me.frmcingolatura = New System.Windows.Forms.GroupBox()
        Me.optacciaio = New System.Windows.Forms.RadioButton()
        Me.optgomma = New System.Windows.Forms.RadioButton()
        Me.frmmietitrebbia = New System.Windows.Forms.GroupBox()
        Me.optautolivellante = New System.Windows.Forms.RadioButton()
        Me.optfissa = New System.Windows.Forms.RadioButton()
        Me.frmtestata = New System.Windows.Forms.GroupBox()
        Me.optgirasole = New System.Windows.Forms.RadioButton()
        Me.optfrumento = New System.Windows.Forms.RadioButton()
        Me.optmais = New System.Windows.Forms.RadioButton()
        Me.frmvendemmiatrici = New System.Windows.Forms.GroupBox()
        Me.opttrainate = New System.Windows.Forms.RadioButton()
        Me.optsemoventi = New System.Windows.Forms.RadioButton()
        Me.txtuno = New System.Windows.Forms.TextBox()
        Me.txtdue = New System.Windows.Forms.TextBox()
        Me.prnlistino = New System.Windows.Forms.Label()
        Me.Plscalcola = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblpeso = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Salva = New System.Windows.Forms.Button()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PrintDialogArray1 = New Microsoft.VisualBasic.Compatibility.VB6.PrintDialogArray(Me.components)
        Me.FrmTrasmissione.SuspendLayout()
        Me.frmpostoguida.SuspendLayout()
        Me.frmcingolatura.SuspendLayout()
        Me.frmmietitrebbia.SuspendLayout()
        Me.frmtestata.SuspendLayout()
        Me.frmvendemmiatrici.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintDialogArray1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdscelta
        '
        Me.cmdscelta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmdscelta, "cmdscelta")
        Me.cmdscelta.FormattingEnabled = True
        Me.cmdscelta.Name = "cmdscelta"
        '
        'cmbPrimaselez
        '
        Me.cmbPrimaselez.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrimaselez.FormattingEnabled = True
        resources.ApplyResources(Me.cmbPrimaselez, "cmbPrimaselez")
        Me.cmbPrimaselez.Name = "cmbPrimaselez"
        '
        'cmbsecondascelta
        '
        Me.cmbsecondascelta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsecondascelta.FormattingEnabled = True
        resources.ApplyResources(Me.cmbsecondascelta, "cmbsecondascelta")
        Me.cmbsecondascelta.Name = "cmbsecondascelta"
        '
        'FrmTrasmissione
        '
        Me.FrmTrasmissione.Controls.Add(Me.optcvt)
        Me.FrmTrasmissione.Controls.Add(Me.optpowershift)
        Me.FrmTrasmissione.Controls.Add(Me.optstandard)
        resources.ApplyResources(Me.FrmTrasmissione, "FrmTrasmissione")
        Me.FrmTrasmissione.Name = "FrmTrasmissione"
        Me.FrmTrasmissione.TabStop = False
        '
        'optcvt
        '
        resources.ApplyResources(Me.optcvt, "optcvt")
        Me.optcvt.Name = "optcvt"
        Me.optcvt.TabStop = True
        Me.optcvt.UseVisualStyleBackColor = True
        '
        'optpowershift
        '
        resources.ApplyResources(Me.optpowershift, "optpowershift")
        Me.optpowershift.Name = "optpowershift"
        Me.optpowershift.TabStop = True
        Me.optpowershift.UseVisualStyleBackColor = True
        '
        'optstandard
        '
        resources.ApplyResources(Me.optstandard, "optstandard")
        Me.optstandard.Name = "optstandard"
        Me.optstandard.TabStop = True
        Me.optstandard.UseVisualStyleBackColor = True
        '
        'frmpostoguida
        '
        Me.frmpostoguida.Controls.Add(Me.CBreversibile)
        Me.frmpostoguida.Controls.Add(Me.optnocabina)
        Me.frmpostoguida.Controls.Add(Me.optcabina)
        resources.ApplyResources(Me.frmpostoguida, "frmpostoguida")
        Me.frmpostoguida.Name = "frmpostoguida"
        Me.frmpostoguida.TabStop = False
        '
        'CBreversibile
        '
        resources.ApplyResources(Me.CBreversibile, "CBreversibile")
        Me.CBreversibile.Name = "CBreversibile"
        Me.CBreversibile.UseVisualStyleBackColor = True
        '
        'optnocabina
        '
        resources.ApplyResources(Me.optnocabina, "optnocabina")
        Me.optnocabina.Name = "optnocabina"
        Me.optnocabina.TabStop = True
        Me.optnocabina.UseVisualStyleBackColor = True
        '
        'optcabina
        '
        resources.ApplyResources(Me.optcabina, "optcabina")
        Me.optcabina.Name = "optcabina"
        Me.optcabina.TabStop = True
        Me.optcabina.UseVisualStyleBackColor = True
        '
        'frmcingolatura
        '
        Me.frmcingolatura.Controls.Add(Me.optacciaio)
        Me.frmcingolatura.Controls.Add(Me.optgomma)
        resources.ApplyResources(Me.frmcingolatura, "frmcingolatura")
        Me.frmcingolatura.Name = "frmcingolatura"
        Me.frmcingolatura.TabStop = False
        '
        'optacciaio
        '
        resources.ApplyResources(Me.optacciaio, "optacciaio")
        Me.optacciaio.Name = "optacciaio"
        Me.optacciaio.TabStop = True
        Me.optacciaio.UseVisualStyleBackColor = True
        '
        'optgomma
        '
        resources.ApplyResources(Me.optgomma, "optgomma")
        Me.optgomma.Name = "optgomma"
        Me.optgomma.TabStop = True
        Me.optgomma.UseVisualStyleBackColor = True
        '
        'frmmietitrebbia
        '
        Me.frmmietitrebbia.Controls.Add(Me.optautolivellante)
        Me.frmmietitrebbia.Controls.Add(Me.optfissa)
        Me.frmmietitrebbia.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.frmmietitrebbia, "frmmietitrebbia")
        Me.frmmietitrebbia.Name = "frmmietitrebbia"
        Me.frmmietitrebbia.TabStop = False
        '
        'optautolivellante
        '
        resources.ApplyResources(Me.optautolivellante, "optautolivellante")
        Me.optautolivellante.Name = "optautolivellante"
        Me.optautolivellante.TabStop = True
        Me.optautolivellante.UseVisualStyleBackColor = True
        '
        'optfissa
        '
        resources.ApplyResources(Me.optfissa, "optfissa")
        Me.optfissa.Name = "optfissa"
        Me.optfissa.TabStop = True
        Me.optfissa.UseVisualStyleBackColor = True
        '
        'frmtestata
        '
        Me.frmtestata.Controls.Add(Me.optgirasole)
        Me.frmtestata.Controls.Add(Me.optfrumento)
        Me.frmtestata.Controls.Add(Me.optmais)
        resources.ApplyResources(Me.frmtestata, "frmtestata")
        Me.frmtestata.Name = "frmtestata"
        Me.frmtestata.TabStop = False
        '
        'optgirasole
        '
        resources.ApplyResources(Me.optgirasole, "optgirasole")
        Me.optgirasole.Name = "optgirasole"
        Me.optgirasole.TabStop = True
        Me.optgirasole.UseVisualStyleBackColor = True
        '
        'optfrumento
        '
        resources.ApplyResources(Me.optfrumento, "optfrumento")
        Me.optfrumento.Name = "optfrumento"
        Me.optfrumento.TabStop = True
        Me.optfrumento.UseVisualStyleBackColor = True
        '
        'optmais
        '
        resources.ApplyResources(Me.optmais, "optmais")
        Me.optmais.Name = "optmais"
        Me.optmais.TabStop = True
        Me.optmais.UseVisualStyleBackColor = True
        '
        'frmvendemmiatrici
        '
        Me.frmvendemmiatrici.Controls.Add(Me.opttrainate)
        Me.frmvendemmiatrici.Controls.Add(Me.optsemoventi)
        resources.ApplyResources(Me.frmvendemmiatrici, "frmvendemmiatrici")
        Me.frmvendemmiatrici.Name = "frmvendemmiatrici"
        Me.frmvendemmiatrici.TabStop = False
        '
        'opttrainate
        '
        resources.ApplyResources(Me.opttrainate, "opttrainate")
        Me.opttrainate.Name = "opttrainate"
        Me.opttrainate.TabStop = True
        Me.opttrainate.UseVisualStyleBackColor = True
        '
        'optsemoventi
        '
        resources.ApplyResources(Me.optsemoventi, "optsemoventi")
        Me.optsemoventi.Name = "optsemoventi"
        Me.optsemoventi.TabStop = True
        Me.optsemoventi.UseVisualStyleBackColor = True
        '
        'txtuno
        '
        resources.ApplyResources(Me.txtuno, "txtuno")
        Me.txtuno.Name = "txtuno"
        '
        'txtdue
        '
        resources.ApplyResources(Me.txtdue, "txtdue")
        Me.txtdue.Name = "txtdue"
        '
        'prnlistino
        '
        resources.ApplyResources(Me.prnlistino, "prnlistino")
        Me.prnlistino.Name = "prnlistino"
        '
        'Plscalcola
        '
        resources.ApplyResources(Me.Plscalcola, "Plscalcola")
        Me.Plscalcola.Name = "Plscalcola"
        Me.Plscalcola.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'lblpeso
        '
        resources.ApplyResources(Me.lblpeso, "lblpeso")
        Me.lblpeso.Name = "lblpeso"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Salva
        '
        resources.ApplyResources(Me.Salva, "Salva")
        Me.Salva.Name = "Salva"
        Me.Salva.UseVisualStyleBackColor = True
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        resources.ApplyResources(Me.PrintPreviewDialog1, "PrintPreviewDialog1")
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.gruforestalibracciotelescopicoBN2
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.LogoPSR_2014_2020_completo_orizzontaleJPG1
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Salva)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblpeso)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Plscalcola)
        Me.Controls.Add(Me.prnlistino)
        Me.Controls.Add(Me.txtdue)
        Me.Controls.Add(Me.txtuno)
        Me.Controls.Add(Me.frmvendemmiatrici)
        Me.Controls.Add(Me.frmtestata)
        Me.Controls.Add(Me.frmmietitrebbia)
        Me.Controls.Add(Me.frmcingolatura)
        Me.Controls.Add(Me.frmpostoguida)
        Me.Controls.Add(Me.FrmTrasmissione)
        Me.Controls.Add(Me.cmbsecondascelta)
        Me.Controls.Add(Me.cmbPrimaselez)
        Me.Controls.Add(Me.cmdscelta)
        Me.Name = "Form1"
        Me.FrmTrasmissione.ResumeLayout(False)
        Me.FrmTrasmissione.PerformLayout()
        Me.frmpostoguida.ResumeLayout(False)
        Me.frmpostoguida.PerformLayout()
        Me.frmcingolatura.ResumeLayout(False)
        Me.frmcingolatura.PerformLayout()
        Me.frmmietitrebbia.ResumeLayout(False)
        Me.frmmietitrebbia.PerformLayout()
        Me.frmtestata.ResumeLayout(False)
        Me.frmtestata.PerformLayout()
        Me.frmvendemmiatrici.ResumeLayout(False)
        Me.frmvendemmiatrici.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintDialogArray1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmdscelta As ComboBox
    Friend WithEvents cmbPrimaselez As ComboBox
    Friend WithEvents cmbsecondascelta As ComboBox
    Friend WithEvents FrmTrasmissione As GroupBox
    Friend WithEvents frmpostoguida As GroupBox
    Friend WithEvents frmcingolatura As GroupBox
    Friend WithEvents frmmietitrebbia As GroupBox
    Friend WithEvents frmtestata As GroupBox
    Friend WithEvents frmvendemmiatrici As GroupBox
    Friend WithEvents txtuno As TextBox
    Friend WithEvents txtdue As TextBox
    Friend WithEvents optcvt As RadioButton
    Friend WithEvents optpowershift As RadioButton
    Friend WithEvents optstandard As RadioButton
    Friend WithEvents CBreversibile As CheckBox
    Friend WithEvents optnocabina As RadioButton
    Friend WithEvents optcabina As RadioButton
    Friend WithEvents prnlistino As Label
    Friend WithEvents Plscalcola As Button
    Friend WithEvents optacciaio As RadioButton
    Friend WithEvents optgomma As RadioButton
    Friend WithEvents optautolivellante As RadioButton
    Friend WithEvents optfissa As RadioButton
    Friend WithEvents optgirasole As RadioButton
    Friend WithEvents optfrumento As RadioButton
End Class
