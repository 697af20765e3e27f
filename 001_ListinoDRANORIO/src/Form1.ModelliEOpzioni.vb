' Adapts the input part of the form to the current selection. Changing cmbsecondascelta first
' resets every input box, unit label, option button and frame. The index of cmdscelta then picks a
' group of rules, and the pair of indices from cmbPrimaselez and cmbsecondascelta decides which
' frames, input boxes and unit texts become active. The option click handlers refine that state
' afterwards: each one empties prnlistino, and some enable txtuno with a unit in Label1 or untick
' options that cannot be combined. All handlers share txtuno, txtdue, Label1, Label2, prnlistino
' and the Checked and Enabled states of the options, so each handler relies on the state the combo
' handler left behind.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the input state from scratch on every change, so nothing enabled by an earlier
    ''' selection survives; only the branch matching the current pair of indices switches controls
    ''' back on.
    ''' </summary>
    Private Sub cmbsecondascelta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbsecondascelta.SelectedIndexChanged


        ' Yellow marks a box that expects input, so both go back to white and only the branch
        ' below recolours the ones it enables.
        txtuno.BackColor = Color.White
        txtdue.BackColor = Color.White

        frmpostoguida.ForeColor = Color.Black
        FrmTrasmissione.ForeColor = Color.Black
        frmcingolatura.ForeColor = Color.Black
        frmmietitrebbia.ForeColor = Color.Black
        frmtestata.ForeColor = Color.Black
        frmvendemmiatrici.ForeColor = Color.Black
        ' Any text in prnlistino came from the previous selection and no longer matches, so it is
        ' emptied.
        prnlistino.Text = ""

        ' txtuno starts disabled; every branch that wants a value enables it again and sets its
        ' unit in Label1.
        txtuno.Enabled = False

        ' txtdue and Label2 stay hidden unless a branch needs a second value, as with CV plus Kg
        ' or dmcubi plus N. pareti.
        txtdue.Visible = False
        Label2.Visible = False
        Label2.Text = ""
        txtdue.Enabled = False

        txtuno.Text = ""
        txtdue.Text = ""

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


        ' The cab options are enabled here, but CBreversibile is unticked and disabled; only the
        ' branch for indices 0 and 2 under cmdscelta 0 enables it again.
        optcabina.Enabled = True
        optnocabina.Enabled = True
        CBreversibile.Checked = False
        CBreversibile.Enabled = False

        ' Disabling the frames blocks their options until a branch enables the frame that fits the
        ' selection.
        FrmTrasmissione.Enabled = False
        frmpostoguida.Enabled = False
        frmcingolatura.Enabled = False

        frmvendemmiatrici.Enabled = False
        frmmietitrebbia.Enabled = False
        frmtestata.Enabled = False


        ' The first group of rules. For example, cmdscelta 0 with cmbPrimaselez 1 and
        ' cmbsecondascelta 0 shows both boxes, labelled CV and Kg.
        If cmdscelta.SelectedIndex = 0 Then

            PictureBox1.Visible = False


            ' Both index checks use And, which evaluates both sides; this has no effect here
            ' because reading SelectedIndex changes nothing.
            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then
                frmpostoguida.Enabled = True
                optcabina.Enabled = True
                optnocabina.Enabled = True
                FrmTrasmissione.Enabled = True
                optstandard.Enabled = True
                optpowershift.Enabled = True
                ' Standard is preselected as the default transmission for this combination.
                optstandard.Checked = True
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then
                frmpostoguida.Enabled = True
                FrmTrasmissione.Enabled = True
                ' Here optstandard and optpowershift cannot be picked, and the cab option is
                ' preselected.
                optstandard.Enabled = False
                optpowershift.Enabled = False
                optpowershift.Checked = False
                optcabina.Checked = True
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then
                FrmTrasmissione.Enabled = True
                optstandard.Enabled = True
                optstandard.Checked = True
                optpowershift.Enabled = False
                frmpostoguida.Enabled = True
                optcabina.Enabled = True
                optnocabina.Enabled = True
                ' This is the only combination that enables CBreversibile. optcvt_Click disables
                ' it again if that option is chosen.
                CBreversibile.Enabled = True
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"

            ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then
                ' Opens the track frame and preselects steel; the cab options are unticked because
                ' they do not apply here.
                frmcingolatura.Enabled = True
                optcabina.Checked = False
                optnocabina.Checked = False
                optgomma.Enabled = True
                optacciaio.Checked = True
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"

            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                txtdue.Visible = True
                txtdue.Enabled = True
                Label2.Visible = True
                txtdue.BackColor = Color.Yellow
                Label1.Text = "CV"
                Label2.Text = "Kg"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then
                ' Only the frame is enabled and Label1 is set, while txtuno stays disabled. A
                ' later option click such as optsemoventi or opttrainate enables it.
                frmmietitrebbia.Enabled = True
                Label1.Text = "CV"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then
                ' Enables only the frame and leaves Label1 unchanged, so it keeps whatever text it
                ' had before.
                frmtestata.Enabled = True

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then
                frmvendemmiatrici.Enabled = True

            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then
                ' Needs no frame, only a single value in CV.
                txtuno.Enabled = True
                Label1.Text = "CV"
                txtuno.BackColor = Color.Yellow


            End If


        ElseIf cmdscelta.SelectedIndex = 1 Then

            ' The second group of rules. Every listed pair enables txtuno and sets a unit. For
            ' example, indices 2 and 6 give Litri, while indices 2 and 0 give dmcubi.
            PictureBox1.Visible = False

            ' This repeats the reset above, so txtdue stays disabled in this group unless a branch
            ' below enables it.
            txtdue.Enabled = False

            If cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "m"

            ElseIf cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 3 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "m"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "dmcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 2 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 3 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 4 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 5 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 6 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "Litri"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 7 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "Litri"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 8 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "Litri"

            ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 9 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "Litri"

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then
                Label1.Text = "Litri"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 1 Then
                Label1.Text = "Litri"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 2 Then
                Label1.Text = "Litri"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 3 Then
                Label1.Text = "Litri"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 4 Then
                Label1.Text = "Litri"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 5 Then
                Label1.Text = "Litri"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 6 Then
                Label1.Text = "Litri"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 7 Then
                ' The only pair in this group with a second input: a volume in dmcubi plus a count
                ' labelled N. pareti.
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label2.Visible = True
                Label2.Text = "N. pareti"
                Label1.Text = "dmcubi"
                txtdue.Visible = True
                txtdue.Enabled = True
                txtdue.BackColor = Color.Yellow

            ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 8 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "dmcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 7 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "m"

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 0 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 1 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 2 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 3 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 4 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 5 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 6 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 5 And cmbsecondascelta.SelectedIndex = 7 Then
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "mcubi"

            ElseIf cmbPrimaselez.SelectedIndex = 8 And cmbsecondascelta.SelectedIndex = 1 Then
                ' A length in m together with a weight in Kg, both in yellow boxes.
                txtdue.Visible = True
                txtdue.Enabled = True
                txtdue.BackColor = Color.Yellow
                Label2.Visible = True
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "m"
                Label2.Text = "Kg"

            Else
                ' Any pair not listed above, including -1 when a combo has nothing selected, falls
                ' back to a single weight in Kg.
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "Kg"

            End If

        ElseIf cmdscelta.SelectedIndex = 2 Then

            ' The third group of rules. Only the pair 0 and 6 asks for a count; every other pair
            ' asks for kg.
            PictureBox1.Visible = False


            If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 6 Then
                txtdue.Enabled = False
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "Numero"
            Else
                txtdue.Enabled = False
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "kg"

            End If

        ElseIf cmdscelta.SelectedIndex = 3 Then


        End If

        ' Runs after every group, including cmdscelta 3 and any other index, which set nothing. On
        ' exit all options named here are unticked, including any a branch ticked above, so the
        ' user has to choose them again.
        optstandard.Checked = False
        optcvt.Checked = False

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

    End Sub

    ''' <summary>
    ''' Changing the track material only invalidates the current output; no input changes.
    ''' </summary>
    Private Sub optacciaio_Click(sender As Object, e As EventArgs) Handles optacciaio.Click

        prnlistino.Text = ""

    End Sub

    ''' <summary>
    ''' Either levelling option (this one or optfissa) asks for power in CV in txtuno.
    ''' </summary>
    Private Sub optautolivellante_Click(sender As Object, e As EventArgs) Handles optautolivellante.Click
        prnlistino.Text = ""

        Label1.Text = "CV"
        txtuno.Enabled = True
        txtuno.BackColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' For indices 0 and 1, a cab option cannot be combined with optcvt, so choosing one unticks
    ''' the other. optcvt_Click enforces the reverse.
    ''' </summary>
    Private Sub optcabina_Click(sender As Object, e As EventArgs) Handles optcabina.Click

        prnlistino.Text = ""

        If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then
            optcvt.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same rule as optcabina_Click: without a cab, optcvt is also unticked for indices 0 and 1.
    ''' </summary>
    Private Sub optnocabina_Click(sender As Object, e As EventArgs) Handles optnocabina.Click

        prnlistino.Text = ""

        If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then
            optcvt.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' The effect depends on the combination. With indices 0 and 1 it clears both cab options. With
    ''' 0 and 0 it disables the driving-position frame and unticks the cab. With 0 and 2 it disables
    ''' and unticks CBreversibile.
    ''' </summary>
    Private Sub optcvt_Click(sender As Object, e As EventArgs) Handles optcvt.Click

        prnlistino.Text = ""

        If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then
            optcabina.Checked = False
            optnocabina.Checked = False
        ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then
            frmpostoguida.Enabled = False
            optcabina.Checked = False
        ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then
            CBreversibile.Enabled = False
            CBreversibile.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' Only clears the output. It does not re-enable frmpostoguida, so after a powershift or CVT
    ''' click that frame stays disabled until the combo handler runs again.
    ''' </summary>
    Private Sub optStandard_Click(sender As Object, e As EventArgs) Handles optstandard.Click

        prnlistino.Text = ""

    End Sub

    ''' <summary>
    ''' Applies in every combination: disables the driving-position frame and unticks the cab.
    ''' </summary>
    Private Sub optPowershift_Click(sender As Object, e As EventArgs) Handles optpowershift.Click

        prnlistino.Text = ""

        frmpostoguida.Enabled = False
        optcabina.Checked = False
    End Sub

    ''' <summary>
    ''' Same input as optautolivellante: a power value in CV.
    ''' </summary>
    Private Sub optfissa_Click(sender As Object, e As EventArgs) Handles optfissa.Click

        prnlistino.Text = ""

        Label1.Text = "CV"
        txtuno.Enabled = True
        txtuno.BackColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' This crop option asks for a length in m.
    ''' </summary>
    Private Sub optfrumento_Click(sender As Object, e As EventArgs) Handles optfrumento.Click

        prnlistino.Text = ""

        Label1.Text = "m"
        txtuno.Enabled = True
        txtuno.BackColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' This crop option asks for a weight in Kg.
    ''' </summary>
    Private Sub optgirasole_Click(sender As Object, e As EventArgs) Handles optgirasole.Click

        prnlistino.Text = ""

        Label1.Text = "Kg"
        txtuno.Enabled = True
        txtuno.BackColor = Color.Yellow

    End Sub

    Private Sub optgomma_Click(sender As Object, e As EventArgs) Handles optgomma.Click

        prnlistino.Text = ""

    End Sub

    ''' <summary>
    ''' This crop option asks for a count, labelled Num. File.
    ''' </summary>
    Private Sub optmais_Click(sender As Object, e As EventArgs) Handles optmais.Click

        prnlistino.Text = ""

        Label1.Text = "Num. File"
        txtuno.Enabled = True
        txtuno.BackColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' This option asks for power in CV.
    ''' </summary>
    Private Sub optsemoventi_Click(sender As Object, e As EventArgs) Handles optsemoventi.Click

        prnlistino.Text = ""

        txtuno.Enabled = True
        txtuno.BackColor = Color.Yellow
        Label1.Text = "CV"

    End Sub

    ''' <summary>
    ''' Unlike the other option handlers, it also empties txtuno, so a value typed for another
    ''' option is not carried over into Kg.
    ''' </summary>
    Private Sub opttrainate_Click(sender As Object, e As EventArgs) Handles opttrainate.Click

        prnlistino.Text = ""

        txtuno.Enabled = True
        txtuno.Text = ""
        Label1.Text = "Kg"

    End Sub

End Class
