Imports Microsoft.Win32

''' <summary>
''' Editor for an entry with a shell subkey (a tree). Form1 fills Label4 with the entry's key path
''' when editing; it stays empty for a new tree, which goes under the level Form1 shows.
''' </summary>
Public Class Form5
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MessageBox.Show("名前を入力してください。")
            Exit Sub
        End If
        Dim SelData As String = Label4.Text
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
        ' The empty SubCommands value and shell subkey make the new entry a tree.
        If Label4.Text = "" Then
            SocBefSel.SetValue("SubCommands", "")
            SocBefSel.CreateSubKey("shell").Close()
        End If
        SocBefSel.Close()
        Form1.表示更新ToolStripMenuItem.PerformClick()
        ' FindStringExact ignores case, as registry key names do.
        If CheckBox1.Checked Then
            Form1.ListBox1.SelectedIndex = Form1.ListBox1.FindStringExact(TextBox1.Text)
            Form1.以下の選択肢表示ToolStripMenuItem.PerformClick()
        End If
        Me.Close()
    End Sub

    ' Form1 disables itself while an entry is being edited.
    Private Sub Form5_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
    End Sub
End Class
