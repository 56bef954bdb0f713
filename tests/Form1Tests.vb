Imports Microsoft.Win32

''' <summary>Form1's own menu items and keys: start, delete, refresh, tree navigation, the edit messages and help.</summary>
Public Class Form1Tests
    Inherits FormTest

    Private Function Items(main As Global.test.Form1) As String()
        ' The names are sorted so the asserts do not depend on the listing order.
        Return main.ListBox1.Items.Cast(Of String).OrderBy(Function(A) A).ToArray()
    End Function

    <Fact>
    Public Sub StartListsTheTopLevel()
        Assert.Equal("コマンドがありません。新規作成で追加できます。", Start().Label1.Text)
        ' Disposing makes the next Start create a new default Form1, which lists the entries added
        ' below.
        Forms.Form1.Dispose()
        AddEntry("Alpha", False)
        AddEntry("Beta", True)
        ' Made as a folder, since Mono keeps the case only of names it did not make.
        Dim Display As String = Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH") & "/LocalMachine/software/classes/desktopbackground/shell/Display"
        ' Display has neither a Command nor a shell subkey. The assert below shows that such a key
        ' is left out of the list.
        IO.Directory.CreateDirectory(Display)
        Try
            Dim main As Global.test.Form1 = Start()
            Assert.Equal({"alpha", "beta"}, Items(main))
            Assert.Equal("コマンド一覧", main.Label1.Text)
        Finally
            ' The folder is removed even if an assert fails.
            IO.Directory.Delete(Display)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesTheWholeEntry()
        AddEntry("Tools", True)
        AddEntry("Tools\shell\Inner", False)
        AddEntry("Run", False)
        Dim main As Global.test.Form1 = Start()
        ' With nothing selected, 削除 only asks for a selection.
        main.削除ToolStripMenuItem.PerformClick()
        Choose(main, "Tools")
        ' Answering No keeps the entry, but the question is still recorded.
        Answer = DialogResult.No
        main.削除ToolStripMenuItem.PerformClick()
        Assert.Equal({"run", "tools"}, Items(main))
        Answer = DialogResult.Yes
        ' Answering Yes removes Tools together with the nested Inner entry under its shell subkey.
        main.削除ToolStripMenuItem.PerformClick()
        Assert.Equal({"run"}, Items(main))
        Assert.Null(Registry.LocalMachine.OpenSubKey(Top & "Tools"))
        Choose(main, "Run")
        ' The Delete key works like the menu item, and Answer is still Yes.
        Raise(main.ListBox1, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Empty(Items(main))
        Assert.Equal("コマンドがありません。新規作成で追加できます。", main.Label1.Text)
        ' This is the order of every message shown: one request to select and three delete
        ' questions.
        Assert.Equal({"コマンドを選択してください", "toolsを削除しますか？", "toolsを削除しますか？", "runを削除しますか？"}, Messages)
    End Sub

    <Fact>
    Public Sub RefreshShowsNewEntries()
        Dim main As Global.test.Form1 = Start()
        AddEntry("Run", False)
        main.表示更新ToolStripMenuItem.PerformClick()
        Assert.Equal({"run"}, Items(main))
        Assert.Equal("コマンド一覧", main.Label1.Text)
    End Sub

    <Fact>
    Public Sub TreesAreEnteredByMenuDoubleClickAndEnter()
        AddEntry("A", True)
        AddEntry("A\shell\B", True)
        AddEntry("A\shell\B\shell\C", True)
        ' Three nested trees, with a command at the bottom, so that each way of entering a tree is
        ' used once.
        AddEntry("A\shell\B\shell\C\shell\Run", False)
        Dim main As Global.test.Form1 = Start()
        Choose(main, "A")
        main.以下の選択肢表示ToolStripMenuItem.PerformClick()
        Assert.Equal({"b"}, Items(main))
        Choose(main, "B")
        ' Double-clicking a tree enters it, and Enter does the same one level further down.
        Raise(main.ListBox1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"c"}, Items(main))
        Choose(main, "C")
        Raise(main.ListBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        ' Each level adds its lowercase name followed by shell\.
        Assert.Equal(Top & "a\shell\b\shell\c\shell\", main.TextBox1.Text)
        Choose(main, "Run")
        ' Run has no shell subkey, so entering it only shows a message.
        main.以下の選択肢表示ToolStripMenuItem.PerformClick()
        Assert.Equal({"run以下にツリーは存在していません。"}, Messages)
    End Sub

    <Fact>
    Public Sub DoubleClickAndEnterOnACommandOpenForm2()
        AddEntry("Run", False, "notepad.exe")
        Dim main As Global.test.Form1 = Start()
        Choose(main, "Run")
        Raise(main.ListBox1, "OnDoubleClick", EventArgs.Empty)
        ' Double-clicking a command opens Form2 with the key path in Label5 and the command text
        ' in TextBox3.
        Assert.Equal("notepad.exe", Forms.Form2.TextBox3.Text)
        Assert.Equal(Top & "run", Forms.Form2.Label5.Text)
        Forms.Form2.Close()
        Choose(main, "Run")
        Raise(main.ListBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.True(Forms.Form2.Visible)
        Assert.Equal("run", Forms.Form2.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub BackGoesUpOneLevelAndTopToTheTop()
        AddEntry("A", True)
        AddEntry("A\shell\B", True)
        AddEntry("A\shell\B\shell\Run", False)
        Dim main As Global.test.Form1 = Start()
        ' The same steps run once with the 一つ戻る menu item and once with Backspace.
        For Each Back As Action In {Sub() main.一つ戻るToolStripMenuItem.PerformClick(),
                                    Sub() Raise(main.ListBox1, "OnKeyDown", New KeyEventArgs(Keys.Back))}
            Choose(main, "A")
            main.以下の選択肢表示ToolStripMenuItem.PerformClick()
            Choose(main, "B")
            main.以下の選択肢表示ToolStripMenuItem.PerformClick()
            Back()
            Assert.Equal(Top & "a\shell\", main.TextBox1.Text)
            Assert.Equal({"b"}, Items(main))
            Back()
            Assert.Equal(Top, main.TextBox1.Text)
            ' A third Back from the top level stays at Top and still lists A.
            Back()
            Assert.Equal({"a"}, Items(main))
        Next
        Choose(main, "A")
        main.以下の選択肢表示ToolStripMenuItem.PerformClick()
        Choose(main, "B")
        main.以下の選択肢表示ToolStripMenuItem.PerformClick()
        ' From two levels down, トップに戻る goes straight back to Top.
        main.トップに戻るToolStripMenuItem.PerformClick()
        Assert.Equal(Top, main.TextBox1.Text)
        Assert.Equal({"a"}, Items(main))
    End Sub

    <Fact>
    Public Sub EditNeedsACommandOrATree()
        ' A key with neither a Command nor a shell subkey.
        Registry.LocalMachine.CreateSubKey(Top & "Plain").Close()
        Dim main As Global.test.Form1 = Start()
        main.編集ToolStripMenuItem.PerformClick()
        Choose(main, "Plain")
        main.編集ToolStripMenuItem.PerformClick()
        Assert.Equal({"コマンドを選んでください。", "コマンドデータとして認識できません。"}, Messages)
        ' Neither editor opens, and Form1 stays enabled.
        Assert.False(Forms.Form2.Visible Or Forms.Form5.Visible)
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub HelpIsShownOnTop()
        Dim main As Global.test.Form1 = Start()
        main.説明ToolStripMenuItem.PerformClick()
        Assert.True(Forms.Form4.Visible And Forms.Form4.TopMost)
        ' The help text must mention every menu item's name.
        For Each Item As String In {"直下型", "ツリー型", "削除", "編集", "表示更新", "以下のツリー表示", "一つ戻る", "トップに戻る", "説明", "設定"}
            Assert.Contains(Item, Forms.Form4.TextBox1.Text)
        Next
    End Sub
End Class
