' When the main category changes, the form resets every option control and refills the first
' sub-selection list with the entries for that category, using hard-coded strings chosen by the
' category index. The reset runs first on each change, so nothing checked, typed or coloured for
' an earlier category carries over. The price and flag fields are per-instance state kept
' alongside the controls between events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Holds a Double that is 0 until some code assigns it.
    ''' </summary>
    Dim prezzo As Double

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents is what allows Handles clauses to attach handlers to these controls.
    ''' </summary>
    Friend WithEvents optmais As System.Windows.Forms.RadioButton
    Friend WithEvents opttrainate As System.Windows.Forms.RadioButton
    Friend WithEvents optsemoventi As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblpeso As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Salva As System.Windows.Forms.Button
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrintDialogArray1 As Microsoft.VisualBasic.Compatibility.VB6.PrintDialogArray

    ''' <summary>
    ''' InitializeComponent must run before any handler touches the controls, since the control
    ''' fields are Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs on every category change and puts all option controls back to their starting state.
    ''' </summary>
    Private Sub cmdscelta_SelectedIndexChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles cmdscelta.SelectedIndexChanged
        ' Sets the text box backgrounds and frame captions back to fixed colours, so any colour
        ' applied earlier is cleared on every category change.
        txtuno.BackColor = Color.White
        txtdue.BackColor = Color.White
        frmpostoguida.ForeColor = Color.Black
        FrmTrasmissione.ForeColor = Color.Black
        frmcingolatura.ForeColor = Color.Black
        frmmietitrebbia.ForeColor = Color.Black
        frmtestata.ForeColor = Color.Black
        frmvendemmiatrici.ForeColor = Color.Black
        ' Both lists are emptied before the refill below, so switching categories repeatedly never
        ' stacks duplicate entries. The second list stays empty after this handler.
        cmbPrimaselez.Items.Clear()
        cmbsecondascelta.Items.Clear()
        ' The text boxes are disabled and emptied, and txtdue is also hidden, so no value can be
        ' entered until other code enables them again.
        txtuno.Enabled = False
        txtdue.Enabled = False
        txtdue.Visible = False
        txtuno.Text = ""
        txtdue.Text = ""
        ' Every option button is unchecked one by one, across all the frames, so no choice from
        ' the previous category survives.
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
        ' The cabin options are re-enabled, but their frame is disabled a few lines below, so they
        ' only become usable once that frame is enabled.
        optcabina.Enabled = True
        optnocabina.Enabled = True
        CBreversibile.Checked = False
        CBreversibile.Enabled = False
        FrmTrasmissione.Enabled = False
        frmpostoguida.Enabled = False
        frmcingolatura.Enabled = False
        frmvendemmiatrici.Enabled = False
        frmmietitrebbia.Enabled = False
        frmtestata.Enabled = False
        PictureBox1.Visible = False

        ' The item count depends on the index. For example, index 0 adds 5 entries, index 1 adds
        ' 9, index 2 adds 4 and index 4 adds 9.
        If cmdscelta.SelectedIndex = 0 Then
            cmbPrimaselez.Items.Add("Trattori")
            cmbPrimaselez.Items.Add("Telescopici")
            cmbPrimaselez.Items.Add("Mititrebbiatrici")
            cmbPrimaselez.Items.Add("Vendemmiatrici")
            cmbPrimaselez.Items.Add("Falciatrincicaricatrici")


        ElseIf cmdscelta.SelectedIndex = 1 Then
            cmbPrimaselez.Items.Add("Lavorazione del terreno")
            cmbPrimaselez.Items.Add("Semina")
            cmbPrimaselez.Items.Add("Distribuzione fertilizzanti")
            cmbPrimaselez.Items.Add("Difesa delle colture")
            cmbPrimaselez.Items.Add("Fienagione")
            cmbPrimaselez.Items.Add("Alimentazione stalla")
            cmbPrimaselez.Items.Add("Irrigazione")
            cmbPrimaselez.Items.Add("Trasporto")
            cmbPrimaselez.Items.Add("Altro")


        ElseIf cmdscelta.SelectedIndex = 2 Then
            cmbPrimaselez.Items.Add("Lavorazioni interceppo")
            cmbPrimaselez.Items.Add("Potatrici")
            cmbPrimaselez.Items.Add("Spollonatrici")
            cmbPrimaselez.Items.Add("Cimatrici")

        ElseIf cmdscelta.SelectedIndex = 3 Then
            ' Index 3 exits early and leaves cmbPrimaselez empty after the reset. Any index
            ' outside 0 to 4, such as -1 when nothing is selected, matches no branch and also
            ' leaves the list empty.
            Exit Sub

        ElseIf cmdscelta.SelectedIndex = 4 Then

            ' The position of each string here becomes its index in cmbPrimaselez, so any code
            ' that reads the selection by index depends on this order.
            cmbPrimaselez.Items.Add("Bacchiatrici elettriche al piombo")
            cmbPrimaselez.Items.Add("Bacchiatrici elettriche al Litio")
            cmbPrimaselez.Items.Add("Bacchiatrici pneumatiche")
            cmbPrimaselez.Items.Add("Raccoglitrici semoventi da terra")
            cmbPrimaselez.Items.Add("Raccoglitrici Scavallanti trainate")
            cmbPrimaselez.Items.Add("Raccoglitrici Scavallanti semoventi")
            cmbPrimaselez.Items.Add("Scuotitrici ad asta")
            cmbPrimaselez.Items.Add("Scuotitrici portate o trainate")
            cmbPrimaselez.Items.Add("Scuotitrici semoventi")

        End If

    End Sub

End Class
