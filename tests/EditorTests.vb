''' <summary>Form2 (commands) and Form5 (trees), opened through Form1's menu as the program does.</summary>
Public Class EditorTests
    Inherits FormTest

    <Fact>
    Public Sub NewCommandIsWrittenAndListed()
        Dim main As Global.test.Form1 = Start()
        ' 直下型 opens Form2 for a new command. Label5 stays empty, so Button1 builds the key from
        ' Form1.TextBox1 (Top at start) plus the name "Run".
        main.直下型ToolStripMenuItem.PerformClick()
        Forms.Form2.TextBox1.Text = "Run"
        Forms.Form2.TextBox3.Text = "notepad.exe"
        Forms.Form2.ComboBox1.Text = "上"
        Forms.Form2.Button1.PerformClick()
        Assert.Equal("Run", Value("Run", "MUIVerb"))
        Assert.Equal("Top", Value("Run", "Position"))
        Assert.Equal("notepad.exe", Value("Run\Command", ""))
        ' Form2 refreshes Form1 before closing, so the new entry is already listed.
        ' FindStringExact ignores case, so it matches the name in whatever case the list shows.
        Assert.NotEqual(-1, main.ListBox1.FindStringExact("Run"))
        Assert.False(Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub EditChangesTheCommand()
        AddEntry("Run", False, "old.exe")
        ' The Icon is set after AddEntry so the test can show an edit clearing it.
        Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Top & "Run", True).SetValue("Icon", "a.ico")
        Dim main As Global.test.Form1 = Start()
        Choose(main, "Run")
        main.編集ToolStripMenuItem.PerformClick()
        ' Form1 stays disabled while Form2 is open, and Form2's FormClosed enables it again.
        Assert.False(main.Enabled)
        Assert.Equal("old.exe", Forms.Form2.TextBox3.Text)
        Assert.Equal("a.ico", Forms.Form2.TextBox2.Text)
        ' An empty TextBox2 makes Form2 delete the Icon value, which the Null assert below checks.
        Forms.Form2.TextBox2.Text = ""
        Forms.Form2.TextBox3.Text = "new.exe"
        Forms.Form2.ComboBox1.Text = "下"
        Forms.Form2.Button1.PerformClick()
        Assert.Equal("Bottom", Value("Run", "Position"))
        Assert.Null(Value("Run", "Icon"))
        Assert.Equal("new.exe", Value("Run\Command", ""))
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub EditKeepsDelegateExecute()
        ' The Command key has only DelegateExecute and no default value. Form2 therefore writes
        ' the new text back to DelegateExecute.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey(Top & "Run\Command").SetValue("DelegateExecute", "{old}")
        Dim main As Global.test.Form1 = Start()
        Choose(main, "Run")
        main.編集ToolStripMenuItem.PerformClick()
        Assert.Equal("{old}", Forms.Form2.TextBox3.Text)
        Forms.Form2.TextBox3.Text = "{new}"
        Forms.Form2.Button1.PerformClick()
        Assert.Equal("{new}", Value("Run\Command", "DelegateExecute"))
        ' The default value is still not created.
        Assert.Null(Value("Run\Command", ""))
    End Sub

    <Fact>
    Public Sub EmptyNameIsRefused()
        Dim main As Global.test.Form1 = Start()
        main.直下型ToolStripMenuItem.PerformClick()
        ' With an empty name, each editor shows its message and exits before CreateSubKey.
        Forms.Form2.Button1.PerformClick()
        main.ツリー型ToolStripMenuItem.PerformClick()
        Forms.Form5.Button1.PerformClick()
        Assert.Equal({"名前を入力してください。", "名前を入力してください。"}, Messages)
        ' The top level is still empty, so neither editor wrote anything.
        Assert.Empty(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Top).GetSubKeyNames())
    End Sub

    <Fact>
    Public Sub ClosingAnEditorEnablesForm1()
        AddEntry("Run", False)
        AddEntry("Tools", True)
        Dim main As Global.test.Form1 = Start()
        Choose(main, "Run")
        main.編集ToolStripMenuItem.PerformClick()
        ' Closing without saving also enables Form1 again, through FormClosed.
        Forms.Form2.Close()
        Assert.True(main.Enabled)
        Choose(main, "Tools")
        ' Tools has a shell subkey, so 編集 opens Form5 instead of Form2.
        main.編集ToolStripMenuItem.PerformClick()
        Assert.False(main.Enabled)
        Forms.Form5.Close()
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub NewTreeIsWrittenAndCanBeEntered()
        Dim main As Global.test.Form1 = Start()
        main.ツリー型ToolStripMenuItem.PerformClick()
        Forms.Form5.TextBox1.Text = "Tools"
        ' Label4 is empty, so Form5 adds the empty SubCommands value and the shell subkey.
        Forms.Form5.Button1.PerformClick()
        Assert.Equal("Tools", Value("Tools", "MUIVerb"))
        Assert.Equal("", Value("Tools", "SubCommands"))
        Choose(main, "Tools")
        main.以下の選択肢表示ToolStripMenuItem.PerformClick()
        ' The path is built from the lowercase name followed by shell\.
        Assert.Equal(Top & "tools\shell\", main.TextBox1.Text)
        ' An empty shell level shows the empty-list label and no message box.
        Assert.Equal("コマンドがありません。新規作成で追加できます。", main.Label1.Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub NewTreeOpensWhenChecked()
        Dim main As Global.test.Form1 = Start()
        main.ツリー型ToolStripMenuItem.PerformClick()
        Forms.Form5.TextBox1.Text = "Tools"
        ' CheckBox1 makes Form5 select the new entry after the refresh and enter its level.
        Forms.Form5.CheckBox1.Checked = True
        Forms.Form5.Button1.PerformClick()
        Assert.EndsWith("\shell\", main.TextBox1.Text)
        Assert.Equal(1, main.ListBox2.Items.Count)
    End Sub

    <Fact>
    Public Sub EditChangesTheTree()
        AddEntry("Tools", True)
        Dim main As Global.test.Form1 = Start()
        Choose(main, "Tools")
        main.編集ToolStripMenuItem.PerformClick()
        ' CheckBox1 is hidden when an existing tree is edited.
        Assert.False(Forms.Form5.CheckBox1.Visible)
        Assert.Equal("tools", Forms.Form5.TextBox1.Text)
        Forms.Form5.TextBox1.Text = "道具"
        Forms.Form5.TextBox2.Text = "b.ico"
        Forms.Form5.ComboBox1.Text = "上"
        Forms.Form5.Button1.PerformClick()
        Assert.Equal("道具", Value("Tools", "MUIVerb"))
        Assert.Equal("b.ico", Value("Tools", "Icon"))
        Assert.Equal("Top", Value("Tools", "Position"))
        ' When editing, Label4 is filled, so SubCommands is not added. AddEntry never wrote it.
        Assert.Null(Value("Tools", "SubCommands"))
        Assert.True(main.Enabled)
    End Sub
End Class
