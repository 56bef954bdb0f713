' Lists the subkeys of HKEY_LOCAL_MACHINE\SOFTWARE\Classes\DesktopBackground\Shell as desktop
' context-menu commands and lets the user browse, edit and delete them. TextBox1 holds the
' registry path of the level being listed. ListBox2 holds a stack of "name\shell\" segments: one
' is pushed per descent and one popped per step back, so TextBox1 can be rebuilt from the base
' path plus the stack. Each navigation, refresh and delete reloads ListBox1 from the registry and
' sets Label1 to either the empty caption or the list caption. Editing reads the selected key's
' values into Form2 or Form5 and disables this form.
Imports Microsoft.Win32

Public Class Form1
    ''コマンドの種類を一覧として表示するコーナー
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim RegistryPath As String = "SOFTWARE\DesktopContextMenuEditor"
        Dim RegistryCheck As RegistryKey
        ' Opened read-only. If the settings key is absent, OpenSubKey returns Nothing and the
        ' designer's colors and fonts stay in effect.
        RegistryCheck = Registry.CurrentUser.OpenSubKey(RegistryPath, False)
        If RegistryCheck IsNot Nothing Then
            ' GetValue returns the given default when a value is missing. A missing FontSize
            ' therefore reads as "11", and a missing ColorMode or Font reads as empty.
            Dim ColorModeData As String = RegistryCheck.GetValue("ColorMode", "")
            Dim FontSizeData As String = RegistryCheck.GetValue("FontSize", "11")
            Dim FontData As String = RegistryCheck.GetValue("Font", "")
            If ColorModeData Is Nothing And FontSizeData Is Nothing And FontData Is Nothing Then
                My.Computer.Registry.CurrentUser.DeleteSubKeyTree(RegistryPath)
            End If
            ' Only the exact value "White" switches to light colors; any other ColorMode leaves
            ' the designer colors unchanged. The two menu items that have background images get
            ' them cleared as well as their text recolored.
            If ColorModeData = "White" Then
                Me.BackColor = Color.White
                ListBox1.BackColor = Color.White
                ListBox1.ForeColor = Color.Black
                Label1.ForeColor = Color.Black
                Label2.ForeColor = Color.Black
                ContextMenuStrip1.BackColor = Color.White
                直下型ToolStripMenuItem.ForeColor = Color.Black
                直下型ToolStripMenuItem.BackgroundImage = Nothing
                ツリー型ToolStripMenuItem.ForeColor = Color.Black
                ツリー型ToolStripMenuItem.BackgroundImage = Nothing
                設定ToolStripMenuItem.ForeColor = Color.Black
                説明ToolStripMenuItem.ForeColor = Color.Black
                一つ戻るToolStripMenuItem.ForeColor = Color.Black
                新規作成ToolStripMenuItem.ForeColor = Color.Black
                以下の選択肢表示ToolStripMenuItem.ForeColor = Color.Black
                表示更新ToolStripMenuItem.ForeColor = Color.Black
                編集ToolStripMenuItem.ForeColor = Color.Black
                削除ToolStripMenuItem.ForeColor = Color.Black
                トップに戻るToolStripMenuItem.ForeColor = Color.Black
            End If
            ' A saved font face is applied to both the list and the context menu. An empty Font
            ' leaves both untouched, whatever FontSize says.
            If Not FontData Is "" Then
                ' The list font is bold at the saved size plus 4 points, so the default "11" gives
                ' 15. CSng throws if FontSize is not a number.
                ListBox1.Font = New Font(FontData, CSng(FontSizeData) + 4, FontStyle.Bold)
                ' The context menu uses the same face at a fixed 9 points, independent of
                ' FontSize.
                ContextMenuStrip1.Font = New Font(FontData, 9)
            End If
            If FontSizeData Is Nothing Then
                ListBox1.Font = New Font(FontData, 14, FontStyle.Bold)
            End If
            RegistryCheck.Close()
        End If
        ' This is the base path for every path built later. TextBox1 is the only place the current
        ' level is kept, so each handler reads it rather than a field.
        TextBox1.Text = "SOFTWARE\Classes\DesktopBackground\Shell\"

        ' OpenSubKey returns Nothing for a missing key, so this step relies on the Shell key being
        ' present under HKEY_LOCAL_MACHINE.
        Dim SelPath As RegistryKey = Registry.LocalMachine.OpenSubKey(TextBox1.Text, False)
        Dim SelPathName As String() = SelPath.GetSubKeyNames()
        SelPath.Close()
        For Each A As String In SelPathName
            ListBox1.Items.Add(A)
        Next A
        ' Display and Personalize are hidden from the list. Remove does nothing when the entry is
        ' absent.
        ListBox1.Items.Remove("Display")
        ListBox1.Items.Remove("Personalize")
        ' An empty level gets a caption pointing to 新規作成; otherwise the list caption is shown.
        If ListBox1.Items.Count = 0 Then
            Label1.Text = "コマンドがありません。新規作成で追加できます。"
        Else
            Label1.Text = "コマンド一覧"
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected key together with every subkey under it after a Yes/No confirmation,
    ''' then reloads the current level.
    ''' </summary>
    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click
        If ListBox1.SelectedIndex = -1 Then
            MessageBox.Show("コマンドを選択してください")
        Else
            ' Full path of the selected key relative to HKEY_LOCAL_MACHINE, e.g. the base path +
            ' "MyCmd" when at the top level.
            Dim SocSelData As String = TextBox1.Text & ListBox1.Text
            Dim KanryouCheck As DialogResult = MessageBox.Show(ListBox1.Text & "を削除しますか？", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If KanryouCheck = DialogResult.Yes Then
                ' The False argument suppresses the exception when the key is already gone.
                ' Writing under HKEY_LOCAL_MACHINE still needs write rights; without them the call
                ' throws.
                Registry.LocalMachine.DeleteSubKeyTree(SocSelData, False)
                ListBox1.Items.Clear()
                ' The current level itself is unchanged by the delete, so it is simply reopened to
                ' reload the names.
                Dim SelPath As RegistryKey = Registry.LocalMachine.OpenSubKey(TextBox1.Text, False)
                Dim SelPathName As String() = SelPath.GetSubKeyNames()
                SelPath.Close()
                For Each A As String In SelPathName
                    ListBox1.Items.Add(A)
                    ' Filtering inside the loop gives the same end result as filtering after it.
                    ' Here the filter applies at every level, not only the top.
                    ListBox1.Items.Remove("Display")
                    ListBox1.Items.Remove("Personalize")
                Next
                If ListBox1.Items.Count = 0 Then
                    Label1.Text = "コマンドがありません。新規作成で追加できます。"
                Else
                    Label1.Text = "コマンド一覧"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads the current level from the registry without touching TextBox1 or the ListBox2 stack,
    ''' picking up changes made outside this list.
    ''' </summary>
    Private Sub 表示更新ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 表示更新ToolStripMenuItem.Click
        ListBox1.Items.Clear()
        Dim SelPath As RegistryKey = Registry.LocalMachine.OpenSubKey(TextBox1.Text, False)
        Dim SelPathName As String() = SelPath.GetSubKeyNames()
        SelPath.Close()
        For Each A As String In SelPathName
            ListBox1.Items.Add(A)
            ListBox1.Items.Remove("Display")
            ListBox1.Items.Remove("Personalize")
        Next
        If ListBox1.Items.Count = 0 Then
            Label1.Text = "コマンドがありません。新規作成で追加できます。"
        Else
            Label1.Text = "コマンド一覧"
        End If
    End Sub
    Private Sub 直下型ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 直下型ToolStripMenuItem.Click
        ' Show is called only when Form2 is not already visible.
        If Form2.Visible = False Then
            Form2.Show()
        End If
    End Sub
    ''' <summary>
    ''' Chooses the editor by which subkey exists: a Command subkey sends the key's data to Form2,
    ''' and a shell subkey sends it to Form5. A key with both opens both, a key with neither gets an
    ''' error box, and with no selection only a prompt is shown.
    ''' </summary>
    Private Sub 編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 編集ToolStripMenuItem.Click
        Dim SelData As String = TextBox1.Text & ListBox1.Text & "\" & "Command"
        Dim SocSelData As String = TextBox1.Text & ListBox1.Text
        ' Opened only to test for existence; Nothing means the selection has no Command subkey.
        Dim BefSel As RegistryKey = Registry.LocalMachine.OpenSubKey(SelData, True)
        If BefSel IsNot Nothing Then
            If ListBox1.SelectedIndex = -1 Then
            Else
                Dim SocBefSel As RegistryKey = Registry.LocalMachine.OpenSubKey(SocSelData)
                ' Icon, Position and MUIVerb are read from the selected key itself, not from
                ' Command; missing values read as empty.
                Dim SocIconName As String = SocBefSel.GetValue("Icon", "")
                Dim SocPositionName As String = SocBefSel.GetValue("Position", "")
                Dim SocMUIVerbName As String = SocBefSel.GetValue("MUIVerb", "")
                Form2.Show()
                ' Label5 of Form2 carries the full key path of the selection.
                Form2.Label5.Text = SocSelData
                Form2.TextBox2.Text = SocIconName
                ' Without MUIVerb, the key name itself is shown as the display name.
                If SocMUIVerbName Is "" Then
                    Form2.TextBox1.Text = ListBox1.Text
                Else
                    Form2.TextBox1.Text = SocMUIVerbName
                End If
                ' Position maps to the combo text as follows: empty to 指定しない, Top to 上, Bottom to
                ' 下. Any other value leaves the combo text as it was.
                If SocPositionName = "" Then
                    Form2.ComboBox1.Text = "指定しない"
                End If
                If SocPositionName = "Top" Then
                    Form2.ComboBox1.Text = "上"
                End If
                If SocPositionName = "Bottom" Then
                    Form2.ComboBox1.Text = "下"
                End If
                SocBefSel.Close()
                BefSel.Close()
                ' CreateSubKey opens the existing Command key here, since the existence test above
                ' already passed.
                BefSel = Registry.LocalMachine.CreateSubKey(SelData)
                ' The empty value name reads the key's default value, which holds the command
                ' line.
                Dim CommandData As String = BefSel.GetValue("", "")
                Dim DelegateExecuteData As String = BefSel.GetValue("DelegateExecute", "")
                ' The default value goes to TextBox3 when DelegateExecute is empty; otherwise
                ' DelegateExecute goes there. When both are empty, TextBox3 is cleared. When both
                ' are set, no branch matches and TextBox3 keeps its text.
                If Not CommandData Is "" And DelegateExecuteData Is "" Then
                    Form2.TextBox3.Text = CommandData
                ElseIf (Not DelegateExecuteData Is Nothing And CommandData Is "") Then
                    Form2.TextBox3.Text = DelegateExecuteData
                ElseIf CommandData Is "" And DelegateExecuteData Is "" Then
                    Form2.TextBox3.Text = ""
                End If
                BefSel.Close()
                ' This form is disabled once Form2 is filled, and nothing in this class enables it
                ' again.
                Me.Enabled = False
            End If
        End If
        ' A second check, independent of the first: a shell subkey marks a cascading entry, which
        ' is edited in Form5.
        Dim aftSel As String = TextBox1.Text & ListBox1.Text & "\" & "shell"
        Dim JSocSelData As String = TextBox1.Text & ListBox1.Text
        Dim aftBefSel As RegistryKey = Registry.LocalMachine.OpenSubKey(aftSel, True)
        If aftBefSel IsNot Nothing Then
            If ListBox1.SelectedIndex = -1 Then
            Else
                Dim aftSocBefSel As RegistryKey = Registry.LocalMachine.OpenSubKey(JSocSelData)
                Dim aftSocIconName As String = aftSocBefSel.GetValue("Icon", "")
                Dim aftSocPositionName As String = aftSocBefSel.GetValue("Position", "")
                Dim aftSocMUIVerbName As String = aftSocBefSel.GetValue("MUIVerb", "")
                aftSocBefSel.Close()

                Form5.Show()
                ' CheckBox1 of Form5 is hidden when an existing key is being edited.
                Form5.CheckBox1.Visible = False
                If aftSocMUIVerbName Is "" Then
                    Form5.TextBox1.Text = ListBox1.Text
                Else
                    Form5.TextBox1.Text = aftSocMUIVerbName
                End If
                ' Form5's icon field is only overwritten when the key has an Icon value.
                If Not aftSocIconName Is "" Then
                    Form5.TextBox2.Text = aftSocIconName
                End If
                If aftSocPositionName = "Top" Then
                    Form5.ComboBox1.Text = "上"
                End If
                If aftSocPositionName = "Bottom" Then
                    Form5.ComboBox1.Text = "下"
                End If
                If aftSocPositionName Is "" Then
                    Form5.ComboBox1.Text = "指定しない"
                End If
                ' Label4 of Form5 carries the full key path of the selection.
                Form5.Label4.Text = JSocSelData
                Me.Enabled = False
            End If
            aftBefSel.Close()
        End If
        ' After the Form2 branch, BefSel holds a closed key rather than Nothing, so this error
        ' only appears when neither subkey was found.
        If BefSel Is Nothing And aftBefSel Is Nothing And Not ListBox1.SelectedIndex = -1 Then
            MessageBox.Show("コマンドデータとして認識できません。", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If ListBox1.SelectedIndex = -1 Then
            MessageBox.Show("コマンドを選んでください。")
        End If
    End Sub
    ''' <summary>
    ''' Descends into the selected key's shell subkey. For example, at the base with "Tools"
    ''' selected, TextBox1 becomes the base path + "Tools\shell\" and ListBox2 gains "Tools\shell\".
    ''' </summary>
    Private Sub 以下の選択肢表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 以下の選択肢表示ToolStripMenuItem.Click
        If ListBox1.SelectedIndex = -1 Then
            MessageBox.Show("コマンドを選んでください")
        Else
            Dim selcom As String = TextBox1.Text & ListBox1.Text & "\" & "shell\"
            ' Nothing here means the selection has no submenu, and the information message is
            ' shown instead.
            Dim sel As RegistryKey = Registry.LocalMachine.OpenSubKey(selcom, True)
            If sel IsNot Nothing Then
                Dim Items() As String = sel.GetSubKeyNames()
                sel.Close()
                ' The segment is pushed before ListBox1 is cleared, because ListBox1.Text is the
                ' selected name and is lost once the list is emptied.
                ListBox2.Items.Add(ListBox1.Text & "\" & "shell\")
                ListBox1.Items.Clear()
                ' Unlike the top level, Display and Personalize are not filtered out here.
                For Each A As String In Items
                    ListBox1.Items.Add(A)
                Next A
                TextBox1.Text = selcom
                If ListBox1.Items.Count = 0 Then
                    Label1.Text = "コマンドがありません。新規作成で追加できます。"
                Else
                    Label1.Text = "コマンド一覧"
                End If
            Else
                MessageBox.Show(ListBox1.Text & "以下にツリーは存在していません。", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets to the base path and empties the ListBox2 stack, so later back steps start from the
    ''' top.
    ''' </summary>
    Private Sub トップに戻るToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles トップに戻るToolStripMenuItem.Click
        ListBox2.Items.Clear()
        TextBox1.Text = "SOFTWARE\Classes\DesktopBackground\Shell\"
        ListBox1.Items.Clear()
        Dim SelPath As RegistryKey = Registry.LocalMachine.OpenSubKey(TextBox1.Text, False)
        Dim SelPathName As String() = SelPath.GetSubKeyNames()
        SelPath.Close()
        For Each A As String In SelPathName
            ListBox1.Items.Add(A)
        Next A
        ListBox1.Items.Remove("Display")
        ListBox1.Items.Remove("Personalize")
        If ListBox1.Items.Count = 0 Then
            Label1.Text = "コマンドがありません。新規作成で追加できます。"
        Else
            Label1.Text = "コマンド一覧"
        End If
    End Sub
    Private Sub 説明ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 説明ToolStripMenuItem.Click
        ' Form4 is shown only when not already visible and is kept above other windows.
        If Form4.Visible = False Then
            Form4.Show()
            Form4.TopMost = True
        End If
    End Sub
    Private Sub ツリー型ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ツリー型ToolStripMenuItem.Click
        If Form5.Visible = False Then
            Form5.Show()
        End If
    End Sub
    ''' <summary>
    ''' Pops the last segment from ListBox2 and rebuilds TextBox1 from the base path plus the
    ''' remaining segments in order. For example, the stack "A\shell\", "B\shell\" becomes
    ''' "A\shell\", and TextBox1 becomes the base path + "A\shell\". With an empty stack, the index
    ''' becomes -1, Text is empty, nothing is removed and the base level is reloaded.
    ''' </summary>
    Private Sub 一つ戻るToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 一つ戻るToolStripMenuItem.Click
        ListBox2.SelectedIndex = ListBox2.Items.Count - 1
        ListBox2.Items.Remove(ListBox2.Text)
        ' Every remaining segment is selected so that SelectedItems supplies all of them in order.
        ' This requires ListBox2 to allow multiple selection.
        For i As Integer = 0 To ListBox2.Items.Count - 1
            ListBox2.SetSelected(i, True)
        Next i
        ' The path is rebuilt from scratch rather than trimmed, so it always matches the stack
        ' exactly.
        TextBox1.Text = "SOFTWARE\Classes\DesktopBackground\Shell\"
        For i As Integer = 0 To ListBox2.SelectedItems.Count - 1
            TextBox1.Text += ListBox2.SelectedItems(i)
        Next
        Dim SelPath As RegistryKey = Registry.LocalMachine.OpenSubKey(TextBox1.Text, False)
        Dim SchSelPathName As String() = SelPath.GetSubKeyNames()
        SelPath.Close()
        ListBox1.Items.Clear()
        For Each A As String In SchSelPathName
            ListBox1.Items.Add(A)
        Next A
        ListBox1.Items.Remove("Display")
        ListBox1.Items.Remove("Personalize")
        If ListBox1.Items.Count = 0 Then
            Label1.Text = "コマンドがありません。新規作成で追加できます。"
        Else
            Label1.Text = "コマンド一覧"
        End If
        ' The selection is cleared so that the next pop starts with only its own index selected.
        ListBox2.ClearSelected()
    End Sub
    Private Sub 設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 設定ToolStripMenuItem.Click
        Form7.Show()
    End Sub

    ''' <summary>
    ''' Follows the same rule as Enter. A key with a shell subkey is entered as a new level;
    ''' otherwise a key with a Command subkey opens Form2, and a key with neither does nothing.
    ''' Form5 is never opened from here, unlike the menu edit.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.SelectedIndex = -1 Then
        Else
            Dim selcom As String = TextBox1.Text & ListBox1.Text & "\" & "shell\"
            Dim sel As RegistryKey = Registry.LocalMachine.OpenSubKey(selcom, True)
            If sel IsNot Nothing Then
                Dim Items() As String = sel.GetSubKeyNames()
                sel.Close()
                ListBox2.Items.Add(ListBox1.Text & "\" & "shell\")
                ListBox1.Items.Clear()
                For Each A As String In Items
                    ListBox1.Items.Add(A)
                Next A
                TextBox1.Text = selcom
                If ListBox1.Items.Count = 0 Then
                    Label1.Text = "コマンドがありません。新規作成で追加できます。"
                Else
                    Label1.Text = "コマンド一覧"
                End If
            Else
                ' Only reached when there is no shell subkey, so a key with both subkeys is always
                ' entered, never edited, by double-click.
                Dim SelData As String = TextBox1.Text & ListBox1.Text & "\" & "Command"
                Dim SocSelData As String = TextBox1.Text & ListBox1.Text
                Dim BefSel As RegistryKey = Registry.LocalMachine.OpenSubKey(SelData, True)
                If BefSel IsNot Nothing Then
                    If ListBox1.SelectedIndex = -1 Then
                    Else
                        Dim SocBefSel As RegistryKey = Registry.LocalMachine.OpenSubKey(SocSelData)
                        Dim SocIconName As String = SocBefSel.GetValue("Icon", "")
                        Dim SocPositionName As String = SocBefSel.GetValue("Position", "")
                        Dim SocMUIVerbName As String = SocBefSel.GetValue("MUIVerb", "")
                        Form2.Show()
                        Form2.Label5.Text = SocSelData
                        Form2.TextBox2.Text = SocIconName
                        If SocMUIVerbName Is "" Then
                            Form2.TextBox1.Text = ListBox1.Text
                        Else
                            Form2.TextBox1.Text = SocMUIVerbName
                        End If
                        If SocPositionName = "" Then
                            Form2.ComboBox1.Text = "指定しない"
                        End If
                        If SocPositionName = "Top" Then
                            Form2.ComboBox1.Text = "上"
                        End If
                        If SocPositionName = "Bottom" Then
                            Form2.ComboBox1.Text = "下"
                        End If
                        SocBefSel.Close()
                        BefSel.Close()
                        BefSel = Registry.LocalMachine.CreateSubKey(SelData)
                        Dim CommandData As String = BefSel.GetValue("", "")
                        Dim DelegateExecuteData As String = BefSel.GetValue("DelegateExecute", "")
                        If Not CommandData Is "" And DelegateExecuteData Is "" Then
                            Form2.TextBox3.Text = CommandData
                        ElseIf (Not DelegateExecuteData Is Nothing And CommandData Is "") Then
                            Form2.TextBox3.Text = DelegateExecuteData
                        ElseIf CommandData Is "" And DelegateExecuteData Is "" Then
                            Form2.TextBox3.Text = ""
                        End If
                        BefSel.Close()
                        Me.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Back, Enter and Delete are tested one after another, each against the exact KeyData. A key
    ''' pressed with a modifier, such as Shift+Delete, matches none of them.
    ''' </summary>
    Private Sub ListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox1.KeyDown
        ' Backspace repeats the one-level-up steps of 一つ戻るToolStripMenuItem_Click, including the
        ' behavior on an empty stack.
        If e.KeyData = Keys.Back Then
            ListBox2.SelectedIndex = ListBox2.Items.Count - 1
            ListBox2.Items.Remove(ListBox2.Text)
            For i As Integer = 0 To ListBox2.Items.Count - 1
                ListBox2.SetSelected(i, True)
            Next i
            TextBox1.Text = "SOFTWARE\Classes\DesktopBackground\Shell\"
            For i As Integer = 0 To ListBox2.SelectedItems.Count - 1
                TextBox1.Text += ListBox2.SelectedItems(i)
            Next
            Dim SelPath As RegistryKey = Registry.LocalMachine.OpenSubKey(TextBox1.Text, False)
            Dim SchSelPathName As String() = SelPath.GetSubKeyNames()
            SelPath.Close()
            ListBox1.Items.Clear()
            For Each A As String In SchSelPathName
                ListBox1.Items.Add(A)
            Next A
            ListBox1.Items.Remove("Display")
            ListBox1.Items.Remove("Personalize")
            If ListBox1.Items.Count = 0 Then
                Label1.Text = "コマンドがありません。新規作成で追加できます。"
            Else
                Label1.Text = "コマンド一覧"
            End If
            ListBox2.ClearSelected()
        End If
        ' Enter repeats the double-click behavior: it descends into a shell subkey or opens Form2
        ' for a Command subkey.
        If Not ListBox1.SelectedIndex = -1 And e.KeyData = Keys.Enter Then
            Dim selcom As String = TextBox1.Text & ListBox1.Text & "\" & "shell\"
            Dim sel As RegistryKey = Registry.LocalMachine.OpenSubKey(selcom, True)
            If sel IsNot Nothing Then
                Dim Items() As String = sel.GetSubKeyNames()
                sel.Close()
                ListBox2.Items.Add(ListBox1.Text & "\" & "shell\")
                ListBox1.Items.Clear()
                For Each A As String In Items
                    ListBox1.Items.Add(A)
                Next A
                TextBox1.Text = selcom
                If ListBox1.Items.Count = 0 Then
                    Label1.Text = "コマンドがありません。新規作成で追加できます。"
                Else
                    Label1.Text = "コマンド一覧"
                End If
            Else
                Dim SelData As String = TextBox1.Text & ListBox1.Text & "\" & "Command"
                Dim SocSelData As String = TextBox1.Text & ListBox1.Text
                Dim BefSel As RegistryKey = Registry.LocalMachine.OpenSubKey(SelData, True)
                If BefSel IsNot Nothing Then
                    If ListBox1.SelectedIndex = -1 Then
                    Else
                        Dim SocBefSel As RegistryKey = Registry.LocalMachine.OpenSubKey(SocSelData)
                        Dim SocIconName As String = SocBefSel.GetValue("Icon", "")
                        Dim SocPositionName As String = SocBefSel.GetValue("Position", "")
                        Dim SocMUIVerbName As String = SocBefSel.GetValue("MUIVerb", "")
                        Form2.Show()
                        Form2.Label5.Text = SocSelData
                        Form2.TextBox2.Text = SocIconName
                        If SocMUIVerbName Is "" Then
                            Form2.TextBox1.Text = ListBox1.Text
                        Else
                            Form2.TextBox1.Text = SocMUIVerbName
                        End If
                        If SocPositionName = "" Then
                            Form2.ComboBox1.Text = "指定しない"
                        End If
                        If SocPositionName = "Top" Then
                            Form2.ComboBox1.Text = "上"
                        End If
                        If SocPositionName = "Bottom" Then
                            Form2.ComboBox1.Text = "下"
                        End If
                        SocBefSel.Close()
                        BefSel.Close()
                        BefSel = Registry.LocalMachine.CreateSubKey(SelData)
                        Dim CommandData As String = BefSel.GetValue("", "")
                        Dim DelegateExecuteData As String = BefSel.GetValue("DelegateExecute", "")
                        If Not CommandData Is "" And DelegateExecuteData Is "" Then
                            Form2.TextBox3.Text = CommandData
                        ElseIf (Not DelegateExecuteData Is Nothing And CommandData Is "") Then
                            Form2.TextBox3.Text = DelegateExecuteData
                        ElseIf CommandData Is "" And DelegateExecuteData Is "" Then
                            Form2.TextBox3.Text = ""
                        End If
                        BefSel.Close()
                        Me.Enabled = False
                    End If
                End If
            End If
        End If
        ' Delete repeats the confirmation and subtree delete of 削除ToolStripMenuItem_Click, but
        ' without a selection no prompt appears at all.
        If e.KeyData = Keys.Delete And Not ListBox1.SelectedIndex = -1 Then
            Dim SocSelData As String = TextBox1.Text & ListBox1.Text
            Dim KanryouCheck As DialogResult = MessageBox.Show(ListBox1.Text & "を削除しますか？", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If KanryouCheck = DialogResult.Yes Then
                Registry.LocalMachine.DeleteSubKeyTree(SocSelData, False)
                ListBox1.Items.Clear()
                Dim SelPath As RegistryKey = Registry.LocalMachine.OpenSubKey(TextBox1.Text, False)
                Dim SelPathName As String() = SelPath.GetSubKeyNames()
                SelPath.Close()
                For Each A As String In SelPathName
                    ListBox1.Items.Add(A)
                    ListBox1.Items.Remove("Display")
                    ListBox1.Items.Remove("Personalize")
                Next
                If ListBox1.Items.Count = 0 Then
                    Label1.Text = "コマンドがありません。新規作成で追加できます。"
                Else
                    Label1.Text = "コマンド一覧"
                End If
            End If
        End If
    End Sub

    Private Sub Windows11ToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub
End Class
