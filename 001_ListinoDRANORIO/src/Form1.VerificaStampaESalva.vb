' Checks the values typed into the price-list form, then prints it, saves it as .eps or exports it
' as a PDF. When txtuno loses focus, a range rule is picked from the selected indexes of
' cmbPrimaselez, cmbsecondascelta and sometimes cmdscelta, together with the checked option
' buttons. A value outside the range is reported and cleared, and usually so is prnlistino. Each
' key pressed in txtuno or txtdue first raises a KeyDown handler, which sets the shared
' nonNumberEntered flag, and then a KeyPress handler, which reads that flag to drop the character.
' Printing and .eps saving share PrintForm1, so each button rewrites its settings, while the PDF
' is drawn with PDFsharp from the current label, combo and text values.
Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form


    Private Sub txtuno_Validated(sender As Object, e As EventArgs) Handles txtuno.Validated
        ' Text that is no number yet, such as an empty box or a lone comma, is not compared: the
        ' calculate click turns it into zero.
        If Not IsNumeric(txtuno.Text) Then Exit Sub
        'trattori
        If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then   'trattori convenzionali
            ' Each comparison converts txtuno.Text to a number, and only the first true condition
            ' in the ElseIf chain acts. With standard and cabin checked, 30 gives the 41–170
            ' message, 120 passes all tests, and 171 is caught by the next branch.
            If optstandard.Checked = True And optcabina.Checked = True And txtuno.Text < 41 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 41 e 170 CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optstandard.Checked = True And optcabina.Checked = True And txtuno.Text > 170 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 41 e 170 CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optstandard.Checked = True And optnocabina.Checked = True And txtuno.Text < 35 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 35 e 114 CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optstandard.Checked = True And optnocabina.Checked = True And txtuno.Text > 114 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 35 e 114 CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optpowershift.Checked = True And txtuno.Text < 72 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 72 e 500 CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optpowershift.Checked = True And txtuno.Text > 500 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 72 e 500 CV")
                txtuno.Text = ""
                prnlistino.Text = ""

            ElseIf optcvt.Checked = True And txtuno.Text < 69 Then
                MessageBox.Show("ll valore imputato deve essere compreso tra 69 e 517 CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcvt.Checked = True And txtuno.Text > 517 Then
                MessageBox.Show("ll valore imputato deve essere compreso tra 69 e 517 CV")
                txtuno.Text = ""
                prnlistino.Text = ""

            End If
        ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then 'trattori specializzati
            ' The cabin test comes before the CVT test, so if optcabina and optcvt are both
            ' checked the 72–112 range is used, not 49–112.
            If optcabina.Checked = True And txtuno.Text < 72 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 72CV e 112CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcabina.Checked = True And txtuno.Text > 112 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 72CV e 112CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcvt.Checked = True And txtuno.Text < 49 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 49CV e 112CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcvt.Checked = True And txtuno.Text > 112 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 49CV e 112CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optnocabina.Checked = True And txtuno.Text < 38 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 109CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optnocabina.Checked = True And txtuno.Text > 109 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 109CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If

        ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then   'trattori isodiametrici
            ' With the reversible box ticked, 24–98 applies whatever option buttons are set. In
            ' this whole isodiametric branch a rejected value clears only txtuno and leaves
            ' prnlistino as it is.
            If CBreversibile.Checked = True Then
                If txtuno.Text < 24 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 24CV e 98CV")
                    txtuno.Text = ""
                ElseIf txtuno.Text > 98 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 24CV e 98CV")
                    txtuno.Text = ""
                End If
            ElseIf CBreversibile.Checked = False Then
                ' Standard gives 20–98 and CVT gives 38–109, each with or without cab; if neither
                ' cab button is checked no rule here fires.
                If optstandard.Checked = True And optnocabina.Checked = True And txtuno.Text < 20 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 20CV e 98CV")
                    txtuno.Text = ""
                ElseIf optstandard.Checked = True And optcabina.Checked = True And txtuno.Text > 98 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 20CV e 98CV")
                    txtuno.Text = ""
                ElseIf optstandard.Checked = True And optcabina.Checked = True And txtuno.Text < 20 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 20CV e 98CV")
                    txtuno.Text = ""
                ElseIf optstandard.Checked = True And optnocabina.Checked = True And txtuno.Text > 98 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 20CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = True And optnocabina.Checked = True And txtuno.Text < 38 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 109CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = True And optnocabina.Checked = True And txtuno.Text > 109 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 109CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = True And optcabina.Checked = True And txtuno.Text < 38 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 109CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = True And optcabina.Checked = True And txtuno.Text > 109 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 109CV")
                    txtuno.Text = ""
                End If
            End If
        ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then   'trattori cingolati

            ' Rubber tracks take 383–628 and steel tracks take 73–101; with neither button checked
            ' the value is not checked.
            If optgomma.Checked = True And txtuno.Text < 383 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 383CV e 628CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optgomma.Checked = True And txtuno.Text > 628 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 383CV e 628CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optacciaio.Checked = True And txtuno.Text < 73 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 73CV e 101CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optacciaio.Checked = True And txtuno.Text > 101 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 73CV e 101CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If

            'telescopici
        ElseIf cmdscelta.SelectedIndex = 0 And cmbPrimaselez.SelectedIndex = 1 And cmbsecondascelta.SelectedIndex = 0 Then
            ' This branch also requires the first item of cmdscelta, unlike the branches above it.
            ' Weight in txtdue is tested only after the power in txtuno passes, because the rules
            ' form one ElseIf chain, and only once txtdue holds a number.
            If txtuno.Text < 48 Then
                MessageBox.Show("Il valore imputato deveesere compreso tra 48CV e 177CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf txtuno.Text > 177 Then
                MessageBox.Show("Il valore imputato deveesere compreso tra 48CV e 177CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf IsNumeric(txtdue.Text) AndAlso txtdue.Text < 3400 Then
                MessageBox.Show("Il valore imputato deveesere compreso tra 3400 e 15650 kg")
                txtdue.Text = ""
                prnlistino.Text = ""
            ElseIf IsNumeric(txtdue.Text) AndAlso txtdue.Text > 15650 Then
                MessageBox.Show("Il valore imputato deveesere compreso tra 3400 e 15650 kg")
                txtdue.Text = ""
                prnlistino.Text = ""
            End If


            'mietitrebbiatrici e testate
        ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then    'mietitrebbiatrici
            ' Fixed combines take 158–653 CV and self-levelling combines take 230–363 CV.
            If optfissa.Checked = True And txtuno.Text < 158 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 158CV e 653CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optfissa.Checked = True And txtuno.Text > 653 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 158CV e 653CV")
                txtuno.Text = ""
                prnlistino.Text = ""

            ElseIf optautolivellante.Checked = True And txtuno.Text < 230 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 230 e 363 CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optautolivellante.Checked = True And txtuno.Text > 363 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 230 e 363 CV")
                txtuno.Text = ""
                prnlistino.Text = ""

            End If

        ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then    'testate
            ' The unit depends on the crop: wheat headers take metres with decimals, maize headers
            ' take a row count of 4–14, and sunflower headers take 1200–2500 kg. The text is
            ' converted under the current culture, so where the decimal separator is a comma,
            ' "3,5" reads as 3.5 and is rejected.
            If optfrumento.Checked = True And txtuno.Text < 3.7 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 3,7m file e 10,7m")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optfrumento.Checked = True And txtuno.Text > 10.7 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 3,7m file e 10,7m")
                txtuno.Text = ""
                prnlistino.Text = ""

            ElseIf optmais.Checked = True And txtuno.Text < 4 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 4 file e 14 file")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optmais.Checked = True And txtuno.Text > 14 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 4 file e 14 file")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optgirasole.Checked = True And txtuno.Text < 1200 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 1200kg e 2500kg")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optgirasole.Checked = True And txtuno.Text > 2500 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 1200kg e 2500kg")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If

            'vendemmiatrici
        ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then    'vendemmiatrici semoventi e trainate
            ' Self-propelled harvesters are checked as power, 60–175 CV, and towed ones as weight,
            ' 450–5200 kg, both in the same txtuno box.
            If optsemoventi.Checked = True And txtuno.Text < 60 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 60Cv e 175CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optsemoventi.Checked = True And txtuno.Text > 175 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 60Cv e 175CV")
                txtuno.Text = ""
                prnlistino.Text = ""

            ElseIf opttrainate.Checked = True And txtuno.Text < 450 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 450kg e 5200kg")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf opttrainate.Checked = True And txtuno.Text > 5200 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 450kg e 5200kg")
                txtuno.Text = ""
                prnlistino.Text = ""

            End If
            'falciatrincicaricatrici
        ElseIf cmdscelta.SelectedIndex = 0 And cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then
            ' Like the telescopic branch, this one needs cmdscelta index 0 as well as the two
            ' combo indexes.
            If txtuno.Text < 408 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 408CV e 1078CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf txtuno.Text > 1078 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 408CV e 1078CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If

        End If
    End Sub


    ''' <summary>
    ''' Fills the top-level choice list and sets the empty starting state that the selection
    ''' handlers build on.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The fourth entry, index 3, is a row of dashes; Button1_Click tests this same index
        ' before drawing PictureBox1 into the PDF.
        cmdscelta.Items.Add("Macchine agricole semoventi")
        cmdscelta.Items.Add("Macchine operatrici")
        cmdscelta.Items.Add("Macchine per la viticoltura")
        cmdscelta.Items.Add("---------------------------")
        cmdscelta.Items.Add("Macchine raccolta olive")
        prnlistino.Text = ""
        ' Both inputs and every option frame start disabled, the weight label and box are hidden,
        ' and the unit label starts as CV.
        txtuno.Enabled = False
        txtdue.Enabled = False
        Label1.Text = "CV"
        Label2.Visible = False
        txtdue.Visible = False
        txtuno.Text = ""
        txtdue.Text = ""
        FrmTrasmissione.Enabled = False
        frmpostoguida.Enabled = False
        frmcingolatura.Enabled = False
        frmvendemmiatrici.Enabled = False
        frmmietitrebbia.Enabled = False
        frmtestata.Enabled = False

        ' Today's long date goes into Label6 in the current culture's format, and Button1_Click
        ' prints it at the foot of the PDF.
        Label6.Text = Date.Today.ToLongDateString()
        PictureBox1.Visible = False



    End Sub

    ''' <summary>
    ''' Runs after txtuno_KeyDown for the same key; setting Handled keeps the character out of the
    ''' box.
    ''' </summary>
    Private Sub txtuno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtuno.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Top-row digits, numpad digits, the comma key and Backspace pass, and every other key sets
    ''' nonNumberEntered. Keys such as Delete or the arrows raise no KeyPress, so they still act
    ''' even when the flag is set.
    ''' </summary>
    Private Sub txtuno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtuno.KeyDown
        ' Reset on every key, so one rejected key does not block the next one.
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) AndAlso _
           (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso _
           e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Back Then

            nonNumberEntered = True
        End If
        ' Only Shift held alone matches, and it rejects even a digit key, so Shift+7 cannot enter
        ' the symbol on that key.
        If System.Windows.Forms.Control.ModifierKeys = Keys.Shift Then
            nonNumberEntered = True
        End If

    End Sub

    ''' <summary>
    ''' Same filter as txtuno_KeyDown on the same nonNumberEntered flag. Sharing the flag works
    ''' because each KeyDown resets it before the matching KeyPress reads it.
    ''' </summary>
    Private Sub txtdue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdue.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) AndAlso _
           (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso _
           e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Back Then

            nonNumberEntered = True
        End If
        If System.Windows.Forms.Control.ModifierKeys = Keys.Shift Then
            nonNumberEntered = True
        End If

    End Sub

    ''' <summary>
    ''' Drops the character when the KeyDown just before marked it as rejected.
    ''' </summary>
    Private Sub txtdue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdue.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' PrintToFile and PrintAction have to be reset here because Salva sets them on the same
        ' PrintForm1, and they would otherwise stay on for a later print.
        PrintForm1.PrinterSettings.PrintToFile = False
        PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        ' Sends only the form's client area, in compatible mode, to the preview window chosen
        ' above.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
    End Sub

    Private Sub Salva_Click(sender As Object, e As EventArgs) Handles Salva.Click
        Dim SaveEPS As New SaveFileDialog
        SaveEPS.Title = "Salva in PostScript"
        SaveEPS.AddExtension = True
        SaveEPS.Filter = "Encapsulated PostScript (*.eps)|"
        SaveEPS.ShowDialog()
        ' The dialog result is not tested, and a cancel leaves FileName empty, which the next line
        ' catches.
        Dim NomeFile As String = SaveEPS.FileName
        If NomeFile = "" Then Exit Sub  'se l'utente non immette il nome del file

        ' EndsWith is case-sensitive and looks for no dot: "listino.EPS" becomes
        ' "listino.EPS.eps", while "steps" is kept unchanged.
        If NomeFile.EndsWith("eps") Then
            NomeFile = SaveEPS.FileName
        Else
            NomeFile = SaveEPS.FileName & ".eps"
        End If
        ' PrintToFile together with PrintFileName sends the output to NomeFile instead of a
        ' printer.
        PrintForm1.PrinterSettings.PrintToFile = True
        PrintForm1.PrintFileName = NomeFile
        PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToFile
        PrintForm1.Print()
    End Sub

    ''' <summary>
    ''' Draws Label1, txtuno and cmbPrimaselez on one line at y 100, starting at x 100, 120 and 140,
    ''' then PictureBox2's image scaled into a 100 by 50 box below them.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawString(Label1.Text, Label1.Font, _
      Brushes.Black, 100, 100)
        e.Graphics.DrawString(txtuno.Text, txtuno.Font, _
            Brushes.Black, 120, 100)
        e.Graphics.DrawString(cmbPrimaselez.Text, cmbPrimaselez.Font, _
                              Brushes.Black, 140, 100)
        e.Graphics.DrawImage(PictureBox2.Image, 120, 150, 100, 50)
    End Sub

    ''' <summary>
    ''' Builds the whole PDF page first and only then asks for a file name, so cancelling the dialog
    ''' discards the finished document.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        '-------------------------------------------------Dichiarazione variabili di lavoro
        Dim document As PdfDocument = New PdfDocument
        Dim page As PdfPage = document.AddPage()
        Dim gfx As XGraphics = XGraphics.FromPdfPage(page)
        ' PictureBox2 gets the logo resource here, and PrintDocument1_PrintPage draws this same
        ' image.
        PictureBox2.Image = My.Resources.LogoPSR_2014_2020_completo_orizzontaleJPG1
        Dim font1 As XFont = New XFont("Verdana", 13, XFontStyle.BoldItalic)
        Dim font2 As XFont = New XFont("Arial", 13, XFontStyle.Regular)
        Dim font3 As XFont = New XFont("Arial", 13, XFontStyle.Bold)

        '----------------------------------------------------Aggiunta immagine e testo orizzontali
        'aggiunta logo regione
        gfx.DrawImage(ToXImage(PictureBox2.Image), New XRect(20, 20, 560, 35))

        ' Rows are 50 units apart. A label sits in a box from x 20 and its value in a box from x
        ' 297, each 298 wide and centred; single lines like this one span 595, the width of
        ' PDFsharp's default A4 page.
        gfx.DrawString(Label7.Text, font2, XBrushes.Black, New XRect(20, 75, 595.0, 30), XStringFormat.Center) 'stringa giorno data

        gfx.DrawString(Label3.Text, font1, XBrushes.Black, New XRect(20, 150, 595.0, 30), XStringFormat.Center) 'stringa titolo pdf

        gfx.DrawString(Label4.Text, font2, XBrushes.Black, New XRect(20, 200, 298.0, 30), XStringFormat.Center) 'stringa cerca in primo sottogruppo

        gfx.DrawString(cmbPrimaselez.Text, font1, XBrushes.Black, New XRect(297, 200, 298.0, 30), XStringFormat.Center) 'stringa selezione primo sottogruppo

        gfx.DrawString(Label5.Text, font2, XBrushes.Black, New XRect(20, 250, 298, 30), XStringFormat.Center) 'stringa cerca in secondo sottogruppo

        gfx.DrawString(cmbsecondascelta.Text, font1, XBrushes.Black, New XRect(297, 250, 298.0, 30), XStringFormat.Center) 'stringa selezione secondo sottogruppo

        gfx.DrawString(Label1.Text, font2, XBrushes.Black, New XRect(20, 300, 298.0, 30), XStringFormat.Center) 'stringa CV

        gfx.DrawString(txtuno.Text, font1, XBrushes.Black, New XRect(297, 300, 298.0, 30), XStringFormat.Center) 'stringa valore CV

        ' The second label and value row at y 350 is drawn only when Label2 has text, for example
        ' the weight field shown for telescopic handlers.
        If Label2.Text = "" Then
            ' Empty strings drawn in white leave the row blank, and the rows below keep their
            ' fixed y positions either way.
            gfx.DrawString("", font2, XBrushes.White, New XRect(20, 350, 298.0, 30), XStringFormat.Center)

            gfx.DrawString("", font1, XBrushes.White, New XRect(297, 350, 298.0, 30), XStringFormat.Center)

        Else

            gfx.DrawString(Label2.Text, font2, XBrushes.Black, New XRect(20, 350, 298.0, 30), XStringFormat.Center)

            gfx.DrawString(txtdue.Text, font1, XBrushes.Black, New XRect(297, 350, 298.0, 30), XStringFormat.Center)


        End If

        '----------------------------------------------------Aggiunta immagine
        'aggiunta immagine macchine


        If cmdscelta.SelectedIndex = 3 Then
            ' PictureBox1 starts hidden in Form1_Load, but its Image is drawn regardless, and
            ' ToXImage needs that Image to be set.
            gfx.DrawImage(ToXImage(PictureBox1.Image), New XRect(220, 450, 200, 200))
        End If

        'aggiunta stringhe listino
        gfx.DrawString(prnlistino.Text, font3, XBrushes.Black, New XRect(20, 700, 598.0, 30), XStringFormat.Center)

        '----------------------------------------------------associazione data
        gfx.DrawString(Label6.Text, font2, XBrushes.Black, New XRect(297, 800, 298.0, 30), XStringFormat.Center) 'stringa data

        '------------------------------------------------Salvataggio file 
        Dim SavePDF As New SaveFileDialog
        SavePDF.Title = "Salva in PdF"
        SavePDF.AddExtension = True
        SavePDF.Filter = "Salva in Pdf (*.pdf)|"
        SavePDF.ShowDialog()
        Dim NomeFile As String = SavePDF.FileName
        ' A cancelled dialog leaves FileName empty and ends the method without writing anything.
        If NomeFile = "" Then Exit Sub  'se l'utente non immette il nome del file

        ' Same case-sensitive test as in Salva_Click: "Listino.PDF" gets ".pdf" appended.
        If NomeFile.EndsWith("pdf") Then
            NomeFile = SavePDF.FileName
        Else
            NomeFile = SavePDF.FileName & ".pdf"
        End If
        document.Save(NomeFile)
        ' Opens the saved file with the program the system associates with .pdf.
        Process.Start(NomeFile)
    End Sub

    ''' <summary>
    ''' This PDFsharp build draws only an XImage, so the picture is handed over as a PNG stream.
    ''' </summary>
    Private Shared Function ToXImage(picture As Image) As XImage
        ' The picture is written into memory as PNG, and the XImage is built from that stream.
        Dim stream As New System.IO.MemoryStream()
        picture.Save(stream, System.Drawing.Imaging.ImageFormat.Png)
        Return XImage.FromStream(stream)
    End Function

    Private Sub frmvendemmiatrici_Enter(sender As Object, e As EventArgs) Handles frmvendemmiatrici.Enter

    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws; components
        ' are disposed only when disposing is True, that is, on an explicit Dispose and not on
        ' finalization.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
