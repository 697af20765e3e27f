' Rebuilds the second-level choice list and the measurement inputs each time the category in
' cmbPrimaselez changes, using the selected index of cmdscelta as the top-level group and
' cmbPrimaselez's index as the category within that group. The handler first puts the form back
' into a neutral state, then takes one of two paths. It either fills cmbsecondascelta with
' subcategory labels, or, for categories with no subcategories, disables that list and opens one
' or two yellow-highlighted text boxes with a unit label and a picture. The branches are chosen
' only by position, so inserting or reordering an entry in cmdscelta or cmbPrimaselez shifts every
' branch after it. Positions of the labels added here are what cmbsecondascelta.SelectedIndex will
' report.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every index change of cmbPrimaselez, including a change to -1. It always resets
    ''' first, so nothing from the previous category survives except Label1.Text and
    ''' PictureBox1.Image, which this handler never clears.
    ''' </summary>
    Private Sub cmbprimaselez_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPrimaselez.SelectedIndexChanged
        ' The list is emptied before anything else, so a group or category with no matching branch
        ' below leaves it empty but enabled.
        cmbsecondascelta.Items.Clear()
        ' White marks an input as inactive. The branches below switch an input to yellow when it
        ' becomes the one the user must fill in.
        txtuno.BackColor = Color.White
        txtdue.BackColor = Color.White
        ' Restores the caption colour of every option group, which may have been coloured by other
        ' handlers while a previous category was in use.
        frmpostoguida.ForeColor = Color.Black
        FrmTrasmissione.ForeColor = Color.Black
        frmcingolatura.ForeColor = Color.Black
        frmmietitrebbia.ForeColor = Color.Black
        frmtestata.ForeColor = Color.Black
        frmvendemmiatrici.ForeColor = Color.Black
        ' Clears any text already produced for the previous selection, so it cannot be shown
        ' alongside a new category.
        prnlistino.Text = ""
        ' Both text boxes start disabled and the second one hidden. Only the branches that need a
        ' direct numeric entry turn them back on.
        txtuno.Enabled = False
        txtdue.Visible = False
        Label2.Visible = False
        Label2.Text = ""
        txtdue.Enabled = False
        txtuno.Text = ""
        txtdue.Text = ""
        ' Every option button and the checkbox are unchecked, so the next choice starts with no
        ' transmission, cab, track, harvester or header option preselected.
        optstandard.Checked = False
        optcvt.Checked = False
        optpowershift.Checked = False
        optfissa.Checked = False
        optautolivellante.Checked = False
        optcabina.Checked = False
        optnocabina.Checked = False
        optgomma.Checked = False
        optacciaio.Checked = False
        optsemoventi.Checked = False
        opttrainate.Checked = False
        optmais.Checked = False
        optfrumento.Checked = False
        optgirasole.Checked = False
        CBreversibile.Checked = False
        CBreversibile.Enabled = False
        ' All option frames are disabled here. This handler never re-enables them, so enabling
        ' them depends on a later step in the selection.
        FrmTrasmissione.Enabled = False
        frmpostoguida.Enabled = False
        frmcingolatura.Enabled = False
        frmvendemmiatrici.Enabled = False
        frmmietitrebbia.Enabled = False
        frmtestata.Enabled = False
        ' The picture stays hidden unless a branch both sets its Image and makes it visible.
        PictureBox1.Visible = False
        ' Enabled by default. Branches for categories that are entered by value turn it off again.
        cmbsecondascelta.Enabled = True


        ' Index 0 of cmdscelta is the tractor and self-propelled group. Each inner branch lists
        ' the subcategories for one cmbPrimaselez position.
        If cmdscelta.SelectedIndex = 0 Then 'INDICA IL SECONDA SCELTA
            If cmbPrimaselez.SelectedIndex = 0 Then  'TRATTORI
                cmbsecondascelta.Items.Clear()
                ' Four tractor types are added, so cmbsecondascelta.SelectedIndex will run from 0
                ' to 3 in this order.
                cmbsecondascelta.Items.Add("Trattori convenzionali")
                cmbsecondascelta.Items.Add("Trattori specializzati")
                cmbsecondascelta.Items.Add("Trattori Isodiametrici")
                cmbsecondascelta.Items.Add("Trattori Cingolati")

            ElseIf cmbPrimaselez.SelectedIndex = 1 Then 'TELESCOPICI
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Telescopici")

            ElseIf cmbPrimaselez.SelectedIndex = 2 Then 'MIETITREBBIATRICI e TESTATE
                ' Combine harvesters and headers share one category, and the position in
                ' cmbsecondascelta is what tells them apart.
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Mietitrebbiatrici")
                cmbsecondascelta.Items.Add("Testate")

            ElseIf cmbPrimaselez.SelectedIndex = 3 Then 'VENDEMMIATRICi
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Vendemmiatrici")

            ElseIf cmbPrimaselez.SelectedIndex = 4 Then 'FALCLIATRINCIRARICATRICI
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Falciatrincicaricatrici")
            End If

        ElseIf cmdscelta.SelectedIndex = 1 Then 'SE VIENE SELEZIONATO "macchine"
            ' Index 1 of cmdscelta is the group of implements. Categories 0 to 8 each add a fixed
            ' list, and any other index leaves the list empty.
            cmbsecondascelta.Enabled = True    'prevedo il comboBox nascosto e lo attivo ogn volta che clicco su macchine.

            If cmbPrimaselez.SelectedIndex = 0 Then 'aratri
                cmbsecondascelta.Items.Clear()
                ' Thirteen entries are added, mixing ploughs, harrows, cultivators and hoes. Their
                ' order sets the index each one reports.
                cmbsecondascelta.Items.Add("Aratri Bassa Tecnologia")
                cmbsecondascelta.Items.Add("Aratri Alta Tecnologia")
                cmbsecondascelta.Items.Add("Aratri trainati e a disco")
                ' The two rotary-harrow entries are split at a working width of 3 m, and the
                ' boundary value itself belongs to the first entry.
                cmbsecondascelta.Items.Add("Erpici rotanti largh. <= 3m")
                cmbsecondascelta.Items.Add("Erpici rotanti largh. > 3m")
                cmbsecondascelta.Items.Add("Erpici a dischi")
                cmbsecondascelta.Items.Add("Erpici a denti")
                cmbsecondascelta.Items.Add("Coltivatori ripuntatori fino a 11 ancore")
                cmbsecondascelta.Items.Add("Preparatori combinati a bassa tecnologia")
                cmbsecondascelta.Items.Add("CPreparatori combinati ad alta tecnologia")
                cmbsecondascelta.Items.Add("Sarchiatrici")
                cmbsecondascelta.Items.Add("Coltivatori a striscie (strip tiller)")
                cmbsecondascelta.Items.Add("Zappatrici")

            ElseIf cmbPrimaselez.SelectedIndex = 1 Then 'seminatrici-Trapiantatrici
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("A righe")
                cmbsecondascelta.Items.Add("di precisione")
                cmbsecondascelta.Items.Add("Combinate")
                cmbsecondascelta.Items.Add("Da sodo")

            ElseIf cmbPrimaselez.SelectedIndex = 2 Then 'distributori concime/letame
                cmbsecondascelta.Items.Clear()
                ' Ten entries covering fertiliser, manure and slurry spreaders are added. They are
                ' split by regulation type, number of axles, and whether the slurry spreaders have
                ' injectors.
                cmbsecondascelta.Items.Add("Spandiconcime localizzati")
                cmbsecondascelta.Items.Add("Spandiconcime centrifughi regolazione man. mec.idr.")
                cmbsecondascelta.Items.Add("Spandiconcime centrifughi regolazione elettronica")
                cmbsecondascelta.Items.Add("Spandiletame 1 asse")
                cmbsecondascelta.Items.Add("Spandiletame 2-3 assi e tandem")
                cmbsecondascelta.Items.Add("Spandiletame 1 asse motrice")
                cmbsecondascelta.Items.Add("Spandiliquame 1 asse bassa pressione")
                cmbsecondascelta.Items.Add("Spandiliquame 1 asse alta pressione")
                cmbsecondascelta.Items.Add("Spandiliquame 2-3 assi senza organi interratori")
                cmbsecondascelta.Items.Add("Spandiliquame 2-3 assi con organi interratori (2 ancore)")

            ElseIf cmbPrimaselez.SelectedIndex = 3 Then  'trattamenti
                cmbsecondascelta.Items.Clear()
                ' Ten crop-protection entries are added, running from low-technology atomisers
                ' through boom, pneumatic and tunnel sprayers to self-propelled units and dusters.
                cmbsecondascelta.Items.Add("Atomizzatori bassa tecnologia")
                cmbsecondascelta.Items.Add("Atomizzatori alta tecnologia base")
                cmbsecondascelta.Items.Add("Atomizzatori alta tecnologia con distr. eletr.")
                cmbsecondascelta.Items.Add("Irroratrici a barre base")
                cmbsecondascelta.Items.Add("Irroratrici a barre con elettronica")
                cmbsecondascelta.Items.Add("Irroratrici a trasporto pneumatico")
                cmbsecondascelta.Items.Add("Irroratrici con e eletronica a trasporto pneumatico")
                cmbsecondascelta.Items.Add("Irroratrici tunnel")
                cmbsecondascelta.Items.Add("semoventi")
                cmbsecondascelta.Items.Add("Impolveratrici")

            ElseIf cmbPrimaselez.SelectedIndex = 4 Then 'RACCOLTA FORAGGI
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Imballatrici giganti")
                cmbsecondascelta.Items.Add("Rotoimballatrici ")
                cmbsecondascelta.Items.Add("Fasciatrici per rotoballe")
                cmbsecondascelta.Items.Add("Fasciatrici rotoballe portate")
                cmbsecondascelta.Items.Add("Fasciatrici rotoballe trainate")
                cmbsecondascelta.Items.Add("Rimorchi autocaricanti")
                cmbsecondascelta.Items.Add("Falciatrici (dischi, tamburo)")
                cmbsecondascelta.Items.Add("Falciatrici a lama oscillante")
                cmbsecondascelta.Items.Add("Falciacondizionatrici")
                cmbsecondascelta.Items.Add("Voltafieno e ranghinatori")

            ElseIf cmbPrimaselez.SelectedIndex = 5 Then 'ZOOTECNIA
                '7 Carri miscelatori semoventi a coclee verticali
                '8 Carri miscelatori semoventi a botte rotante
                '9 Carri miscelatori semoventi coclee orizzontali
                '10 Carri miscelatori trainati verticali senza desilatore
                '11 Carri miscelatori trainati verticali con desilatore
                '12 Carri miscelatori trainati orizzontali senza desilatore
                '13 Carri miscelatori trainati orizzontali con desilatore
                '14 Carri miscelatori stazionari
                cmbsecondascelta.Items.Clear()
                ' The eight mixer-wagon entries follow the order given in the numbered comments
                ' above, so the index in cmbsecondascelta is the listed number minus 7.
                cmbsecondascelta.Items.Add("Carri miscelatori semoventi a coclee verticali")
                cmbsecondascelta.Items.Add("Carri miscelatori semoventi a botte rotante")
                cmbsecondascelta.Items.Add("Carri miscelatori semoventi coclee orizzontali")
                cmbsecondascelta.Items.Add("Carri miscelatori trainati verticali senza desilatore")
                cmbsecondascelta.Items.Add("Carri miscelatori trainati verticali con desilatore")
                cmbsecondascelta.Items.Add("Carri miscelatori trainati orizzontali senza desilatore")
                cmbsecondascelta.Items.Add("Carri miscelatori trainati orizzontali con desilatore")
                cmbsecondascelta.Items.Add("Carri miscelatori stazionari")

            ElseIf cmbPrimaselez.SelectedIndex = 6 Then 'IRRIGAZIONE
                '15 Irrigatori trainati
                cmbsecondascelta.Items.Clear()
                ' The irrigation category has a single entry, so the only valid index in
                ' cmbsecondascelta is 0.
                cmbsecondascelta.Items.Add("Irrigatori trainati")

            ElseIf cmbPrimaselez.SelectedIndex = 7 Then 'RIMORCHI
                cmbsecondascelta.Items.Clear()
                ' Trailers are split by axle count, then powered-axle trailers, then bale and
                ' track carriers, five entries in all.
                cmbsecondascelta.Items.Add("Rimorchi 1 asse")
                cmbsecondascelta.Items.Add("Rimorchi 2 assi")
                cmbsecondascelta.Items.Add("Rimorchi 3 assi")
                cmbsecondascelta.Items.Add("Rimorchi motrici")
                cmbsecondascelta.Items.Add("trasporto balle e portacingoli")

            ElseIf cmbPrimaselez.SelectedIndex = 8 Then 'TRINCIASTOCCHI
                '18 Trinciastocchi
                '19 Bracci decespugliatori
                cmbsecondascelta.Items.Clear()
                ' The two entries follow the numbered comments above, so index 0 is the flail
                ' mower and index 1 is the brush-cutting arm.
                cmbsecondascelta.Items.Add("Trinciastocchi")
                cmbsecondascelta.Items.Add("Bracci decespugliatori")
            End If

        ElseIf cmdscelta.SelectedIndex = 2 Then
            ' Index 2 of cmdscelta has four categories, each adding between three and seven
            ' entries. The first list separates the variants by side, position and sensor type.
            If cmbPrimaselez.SelectedIndex = 0 Then  'Barre irroratricii
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Laterale, posteriore-anteriore, tastatore elettroidraulico")
                cmbsecondascelta.Items.Add("Laterale, posteriore-anteriore, tastatore idraulico")
                cmbsecondascelta.Items.Add("Laterale, Bilaterale,posteriore-anteriore tastatore meccanico")
                cmbsecondascelta.Items.Add("Laterale, ventrale")
                cmbsecondascelta.Items.Add("Bilaterale, tastatore elettroidraulico")
                cmbsecondascelta.Items.Add("Bilaterale, tastatore idraulico")
                cmbsecondascelta.Items.Add("Accessori")

            ElseIf cmbPrimaselez.SelectedIndex = 1 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Stralciatrici , trinciatrici")
                cmbsecondascelta.Items.Add("Stralciatrici")
                cmbsecondascelta.Items.Add("Pre potatrici")

            ElseIf cmbPrimaselez.SelectedIndex = 2 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Bilaterali")
                cmbsecondascelta.Items.Add("Laterali")
                cmbsecondascelta.Items.Add("Scavallanti")

            ElseIf cmbPrimaselez.SelectedIndex = 3 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Bilaterali con regolazioni elettroniche")
                cmbsecondascelta.Items.Add("Bilaterali senza regolazioni elettroniche")
                cmbsecondascelta.Items.Add("Laterale")
                cmbsecondascelta.Items.Add("Scavallanti")
            End If

        ElseIf cmdscelta.SelectedIndex = 3 Then
            ' Index 3 of cmdscelta is the forestry group. Clearing the list once here lets every
            ' inner branch only Add, and the extra resets keep txtdue and the picture hidden
            ' unless the chosen branch reopens them.
            cmbsecondascelta.Items.Clear()
            txtdue.Text = ""
            txtuno.Text = ""
            txtdue.Visible = False
            Label2.Visible = False
            txtdue.Text = ""
            PictureBox1.Visible = False
            If cmbPrimaselez.SelectedIndex = 0 Then 'rimorchi forestali motrici
                ' Powered forestry trailers are listed by axle count, with separate entries for
                ' two and four driven axles.
                cmbsecondascelta.Items.Add("1 asse")
                cmbsecondascelta.Items.Add("2 assi")
                cmbsecondascelta.Items.Add("2 assi motrici")
                cmbsecondascelta.Items.Add("4 assi motrici")

            ElseIf cmbPrimaselez.SelectedIndex = 1 Then 'rimorchi forestali non motrici
                ' Unpowered forestry trailers are listed by body type, three entries in all.
                cmbsecondascelta.Items.Add("fisso")
                cmbsecondascelta.Items.Add("ribaltabile tre lati")
                cmbsecondascelta.Items.Add("culla per tronchi")

            ElseIf cmbPrimaselez.SelectedIndex = 2 Then 'forwarder
                '6 Trattore forestale
                PictureBox1.Visible = True
                ' The forwarder has no subcategory, so the list is disabled and the user types
                ' values instead. Example: with cmdscelta at 3 and cmbPrimaselez at 2, the list
                ' stays empty, txtuno is labelled "Potenza kW" and txtdue is labelled "Sbraccio
                ' massimo gru m". Both boxes turn yellow and the forwarder picture is shown.
                cmbsecondascelta.Enabled = False
                Label1.Text = "Potenza kW"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label2.Visible = True
                txtdue.Visible = True
                txtdue.Enabled = True
                Label2.Text = "Sbraccio massimo gru m"
                txtdue.BackColor = Color.Yellow
                PictureBox1.Image = My.Resources.ForwarderBN


            ElseIf cmbPrimaselez.SelectedIndex = 3 Then 'TESTE HARVESTER
                cmbsecondascelta.Items.Add("a rulli")
                cmbsecondascelta.Items.Add("a cingoli")

            ElseIf cmbPrimaselez.SelectedIndex = 4 Then 'GRU A BRACCIO DRITTO
                cmbsecondascelta.Items.Add("a braccio dritto")
                cmbsecondascelta.Items.Add("a braccio telescopico")
                cmbsecondascelta.Items.Add("a braccio ripiegamento a z")

            ElseIf cmbPrimaselez.SelectedIndex = 5 Then 'PINZA PER TRONCHI
                '10 Pinza per tronchi (0,5 t - 25 t) idraulica
                PictureBox1.Visible = True
                ' Same value-entry pattern as the forwarder but with a single box, the maximum
                ' opening in millimetres. txtdue stays hidden because of the reset at the top of
                ' this group.
                cmbsecondascelta.Enabled = False
                Label1.Text = "Massima apertura mm"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                PictureBox1.Image = My.Resources.pinzepertronchiBN

            ElseIf cmbPrimaselez.SelectedIndex = 6 Then 'GRU A CAVO BIFUNE
                cmbsecondascelta.Items.Add("con motore indipendente")
                cmbsecondascelta.Items.Add("con motore PdP")

            ElseIf cmbPrimaselez.SelectedIndex = 7 Then 'GRU
                '13 Gru forestale a fune portante, carrucola e trattore installati diffe
                PictureBox1.Visible = True
                ' The cable-crane category is entered by the length of the carrying rope in
                ' metres, with no subcategories.
                cmbsecondascelta.Enabled = False
                Label1.Text = "lunghezza fune portante m"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                PictureBox1.Image = My.Resources.grucavotrifuneBN

            ElseIf cmbPrimaselez.SelectedIndex = 8 Then 'ARGANO
                PictureBox1.Visible = True
                ' The winch category is entered by pulling force in kN.
                cmbsecondascelta.Enabled = False
                Label1.Text = "Forza trazione kN"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                PictureBox1.Image = My.Resources.vericelliBN

            ElseIf cmbPrimaselez.SelectedIndex = 9 Then 'MINIVERICELLI'
                PictureBox1.Visible = True
                ' The mini-winch category uses power in kW, the same Label1 text as the forwarder
                ' and the chainsaws.
                cmbsecondascelta.Enabled = False
                Label1.Text = "Potenza kW"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                PictureBox1.Image = My.Resources.minivericelliBN

            ElseIf cmbPrimaselez.SelectedIndex = 10 Then 'MOTOSEGHE FORESTALi'
                PictureBox1.Visible = True
                ' The forestry chainsaw category also takes a single power value in kW.
                cmbsecondascelta.Enabled = False
                Label1.Text = "Potenza kW"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                PictureBox1.Image = My.Resources.motosegheprofessionaliBN

            ElseIf cmbPrimaselez.SelectedIndex = 11 Then 'DECESPUGLIATORI FORESTALI'
                PictureBox1.Visible = True
                ' The forestry brush cutter is entered by its empty mass in kilograms.
                cmbsecondascelta.Enabled = False
                Label1.Text = "Massa a vuoto kg"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                PictureBox1.Image = My.Resources.decespugliatoriforestaliBN

            ElseIf cmbPrimaselez.SelectedIndex = 12 Then 'carrello forestale
                PictureBox1.Visible = True
                ' The forestry cart is the other category here that opens both boxes. txtuno takes
                ' the empty mass and txtdue takes the maximum payload, both in kilograms.
                cmbsecondascelta.Enabled = False
                Label1.Text = "Massa a vuoto kg"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label2.Visible = True
                txtdue.Visible = True
                txtdue.Enabled = True
                Label2.Text = "Portata massima kg"
                txtdue.BackColor = Color.Yellow
                PictureBox1.Image = My.Resources.CarrelliforestaliBN

            ElseIf cmbPrimaselez.SelectedIndex = 13 Then 'cippatrici
                ' Chippers use the same two drive entries as the twin-rope crane: index 0 is an
                ' independent engine and index 1 is PTO drive.
                cmbsecondascelta.Items.Add("con motore indipendente")
                cmbsecondascelta.Items.Add("con motore PdP")
            End If


        ElseIf cmdscelta.SelectedIndex = 4 Then
            ' Macchine raccolta olive
            cmbsecondascelta.Items.Clear()
            ' Index 4 of cmdscelta is olive harvesting. No category here has subcategories, so the
            ' list is always disabled and only txtuno is opened. The branches differ only in the
            ' unit shown in Label1.
            cmbsecondascelta.Enabled = False
            txtuno.Text = ""
            Label2.Visible = False
            txtdue.Visible = False
            txtdue.Text = ""
            If cmbPrimaselez.SelectedIndex = 0 Then 'bacchiatrici elettriche al piombo
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                ' The two electric beater categories, at positions 0 and 1, ask for electrical
                ' power, though Label1's text differs in the case of the k.
                Label1.Text = "KWe"
            ElseIf cmbPrimaselez.SelectedIndex = 1 Then 'bacchiatrici elettriche al litio
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "kWe"
            ElseIf cmbPrimaselez.SelectedIndex = 2 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                ' Positions 2 to 5 and 8 all ask for power in CV.
                Label1.Text = "CV"
            ElseIf cmbPrimaselez.SelectedIndex = 3 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"
            ElseIf cmbPrimaselez.SelectedIndex = 4 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"
            ElseIf cmbPrimaselez.SelectedIndex = 5 Then 'raccoglitrici scavallanti semoventi
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"
            ElseIf cmbPrimaselez.SelectedIndex = 8 Then 'scuotitrici semoventi
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"
            Else 'ALTRO
                ' Any position without its own branch lands here and asks for a mass in kilograms.
                ' That covers positions 6 and 7, anything above 8, and -1 when nothing is
                ' selected.
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "Kg"
            End If


        End If
    End Sub


End Class
