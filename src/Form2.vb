Imports Microsoft.Win32

''' <summary>
''' Editor for an entry with a Command subkey. Form1 fills Label5 with the entry's key path when
''' editing; it stays empty for a new command, which goes under the level Form1 shows.
''' </summary>
Public Class Form2
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MessageBox.Show("名前を入力してください。")
            Exit Sub
        End If
        Dim SelData As String = Label5.Text
        If SelData = "" Then
            SelData = Form1.TextBox1.Text & TextBox1.Text
        End If
        Dim SocBefSel As RegistryKey = Registry.LocalMachine.CreateSubKey(SelData)
        SocBefSel.SetValue("MUIVerb", TextBox1.Text)
        If TextBox2.Text = "" Then
            SocBefSel.DeleteValue("Icon", False)
        Else
            SocBefSel.SetValue("Icon", TextBox2.Text)
        End If
        If ComboBox1.Text = "上" Then
            SocBefSel.SetValue("Position", "Top")
        ElseIf ComboBox1.Text = "下" Then
            SocBefSel.SetValue("Position", "Bottom")
        Else
            SocBefSel.DeleteValue("Position", False)
        End If
        ' Form1 reads DelegateExecute only when the default value is empty, so the command goes
        ' back to DelegateExecute when the key held only that.
        Dim BefSel As RegistryKey = SocBefSel.CreateSubKey("Command")
        If BefSel.GetValue("", "") = "" And BefSel.GetValue("DelegateExecute", "") <> "" Then
            BefSel.SetValue("DelegateExecute", TextBox3.Text)
        Else
            BefSel.SetValue("", TextBox3.Text)
        End If
        BefSel.Close()
        SocBefSel.Close()
        Form1.表示更新ToolStripMenuItem.PerformClick()
        Me.Close()
    End Sub

    ' Form1 disables itself while an entry is being edited.
    Private Sub Form2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
    End Sub
End Class
