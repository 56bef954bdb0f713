Imports Microsoft.Win32

''' <summary>
''' Settings window. It writes the values that Form1 reads at start from HKCU.
''' </summary>
Public Class Form7
    ''' <summary>
    ''' Per-user key under HKCU that holds ColorMode, FontSize and Font. Load only opens it, and
    ''' Button1 creates it on the first save.
    ''' </summary>
    Private RegistryPath As String = "SOFTWARE\DesktopContextMenuEditor"

    ' Shows the saved settings; without them the designer shows Form1's defaults (black, 11).
    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every installed family is added by name before the saved Font is put into
        ' ComboBox1.Text.
        For Each A As FontFamily In FontFamily.Families
            ComboBox1.Items.Add(A.Name)
        Next A
        Dim RegistryCheck As RegistryKey = Registry.CurrentUser.OpenSubKey(RegistryPath, False)
        If RegistryCheck IsNot Nothing Then
            ' Any ColorMode other than White, including a missing value, leaves RadioButton1
            ' unchecked.
            RadioButton1.Checked = (RegistryCheck.GetValue("ColorMode", "") = "White")
            ' Button1 saves FontSize as text, so CDec turns it back into a number. For example,
            ' "12" becomes 12D, and a missing value gives 11.
            NumericUpDown1.Value = CDec(RegistryCheck.GetValue("FontSize", "11"))
            ComboBox1.Text = RegistryCheck.GetValue("Font", "")
            RegistryCheck.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Opens the settings key, or creates it on the first save.
        Dim RegistryCheck As RegistryKey = Registry.CurrentUser.CreateSubKey(RegistryPath)
        If RadioButton1.Checked Then
            RegistryCheck.SetValue("ColorMode", "White")
        Else
            RegistryCheck.SetValue("ColorMode", "Black")
        End If
        ' Saved as a string: 12 is stored as "12", which Load reads back with CDec.
        RegistryCheck.SetValue("FontSize", NumericUpDown1.Value.ToString())
        RegistryCheck.SetValue("Font", ComboBox1.Text)
        RegistryCheck.Close()
        MessageBox.Show("設定を保存しました。次回の起動時から反映されます。")
        Me.Close()
    End Sub
End Class
