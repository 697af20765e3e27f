Imports System.Reflection

''' <summary>
''' Opens Form1 as the program does, and answers from the test itself every modal window that the
''' form opens, so that no test waits on a person.
''' </summary>
Friend Module FormHarness

    Friend Function OpenForm() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    Friend Function Choose(category As String, family As String, Optional model As String = Nothing) As Form1
        Dim form As Form1 = OpenForm()
        form.cmdscelta.SelectedItem = category
        form.cmbPrimaselez.SelectedItem = family
        If model IsNot Nothing Then form.cmbsecondascelta.SelectedItem = model
        Return form
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers each modal window: a message box is read and closed,
    ''' a save dialog is given fileName and saved, any other window (the print preview) is closed.
    ''' Returns the message, the dialog title or the window type of each one, in order.
    ''' </summary>
    Friend Function Answering(action As Action, Optional fileName As String = Nothing) As List(Of String)
        Dim answered As New List(Of String)
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Using timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each window As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                        Dim message As FieldInfo = window.GetType().GetField("msgbox_text", flags)
                        Dim owner As FieldInfo = window.GetType().GetField("owner", flags)
                        If message IsNot Nothing Then
                            answered.Add(message.GetValue(window))
                            window.Close()
                        ElseIf TypeOf owner?.GetValue(window) Is FileDialog Then
                            Dim dialog As FileDialog = owner.GetValue(window)
                            Dim nameBox As ComboBox = GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog)
                            answered.Add(dialog.Title)
                            nameBox.Text = fileName
                            window.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                        Else
                            answered.Add(window.GetType().Name)
                            window.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return answered
    End Function

    ''' <summary>
    ''' Sends a key to the box as the keyboard does: the key going down, then the character it types.
    ''' </summary>
    Friend Sub Press(box As TextBox, key As Keys, character As Char)
        box.WindowTarget.OnMessage(Message.Create(box.Handle, &H100, New IntPtr(key), IntPtr.Zero))
        box.WindowTarget.OnMessage(Message.Create(box.Handle, &H102, New IntPtr(AscW(character)), IntPtr.Zero))
    End Sub

    ''' <summary>
    ''' Moves the focus into the value field and out of it again, which validates it.
    ''' </summary>
    Friend Function Leaving(form As Form1) As List(Of String)
        Return Answering(Sub()
                             form.txtuno.Focus()
                             form.cmdscelta.Focus()
                         End Sub)
    End Function

    Friend Function Price(value As Double) As String
        Return String.Format("Prezzo di riferimento {0:C}", value)
    End Function

End Module
