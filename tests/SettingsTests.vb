''' <summary>Form7 saves the settings that Form1 applies at its next start.</summary>
Public Class SettingsTests
    Inherits FormTest

    <Fact>
    Public Sub SavedSettingsApplyAtTheNextStart()
        Dim main As Global.test.Form1 = Start()
        main.設定ToolStripMenuItem.PerformClick()
        ' The first listed family is used so the font surely exists.
        Dim Family As String = Forms.Form7.ComboBox1.Items(0)
        Forms.Form7.RadioButton1.Checked = True
        Forms.Form7.NumericUpDown1.Value = 12
        Forms.Form7.ComboBox1.Text = Family
        Forms.Form7.Button1.PerformClick()
        Assert.Equal({"設定を保存しました。次回の起動時から反映されます。"}, Messages)
        ' The saved settings do not change the running Form1, which is still black.
        Assert.Equal(Color.Black.ToArgb(), main.BackColor.ToArgb())
        main.Dispose()
        main = Start()
        Assert.Equal(Color.White.ToArgb(), main.BackColor.ToArgb())
        ' With FontSize 12, the list font is bold at size 16.
        Assert.Equal(New Font(Family, 16, FontStyle.Bold), main.ListBox1.Font)
        main.設定ToolStripMenuItem.PerformClick()
        Assert.True(Forms.Form7.RadioButton1.Checked)
        ' Form7 shows the saved values again, through Load.
        Assert.Equal(12D, Forms.Form7.NumericUpDown1.Value)
        Assert.Equal(Family, Forms.Form7.ComboBox1.Text)
    End Sub

    <Fact>
    Public Sub BlackModeKeepsTheDesignerLook()
        Dim main As Global.test.Form1 = Start()
        main.設定ToolStripMenuItem.PerformClick()
        ' Saving untouched controls writes Black and the designer's values.
        Forms.Form7.Button1.PerformClick()
        main.Dispose()
        main = Start()
        Assert.Equal(Color.Black.ToArgb(), main.BackColor.ToArgb())
        ' The list keeps its designer size of 14.
        Assert.Equal(14.0F, main.ListBox1.Font.Size)
    End Sub
End Class
