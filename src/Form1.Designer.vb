<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.新規作成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.直下型ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツリー型ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.表示更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.以下の選択肢表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.一つ戻るToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.トップに戻るToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.説明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        'ListBox1
        Me.ListBox1.BackColor = System.Drawing.Color.Black
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBox1.Font = New System.Drawing.Font("うずらフォント", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 23
        Me.ListBox1.Location = New System.Drawing.Point(12, 37)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(456, 464)
        Me.ListBox1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ListBox1, "使い方が分からないですか？" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "右クリックをすると、如何なる編集ができます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "使用方法が" &
                "わからない場合は、右クリックをして、""説明""を参照してください。")
        'ContextMenuStrip1
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Black
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新規作成ToolStripMenuItem, Me.削除ToolStripMenuItem, Me.編集ToolStripMenuItem, Me.表示更新ToolStripMenuItem, Me.以下の選択肢表示ToolStripMenuItem, Me.一つ戻るToolStripMenuItem, Me.トップに戻るToolStripMenuItem, Me.説明ToolStripMenuItem, Me.設定ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(231, 238)
        '新規作成ToolStripMenuItem
        Me.新規作成ToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.新規作成ToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.新規作成ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.直下型ToolStripMenuItem, Me.ツリー型ToolStripMenuItem})
        Me.新規作成ToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.新規作成ToolStripMenuItem.Image = Global.test.My.Resources.Resources.add
        Me.新規作成ToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.新規作成ToolStripMenuItem.Name = "新規作成ToolStripMenuItem"
        Me.新規作成ToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.新規作成ToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.新規作成ToolStripMenuItem.Text = "新規作成(&C)"
        '直下型ToolStripMenuItem
        Me.直下型ToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.直下型ToolStripMenuItem.BackgroundImage = Global.test.My.Resources.Resources.black
        Me.直下型ToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.直下型ToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.直下型ToolStripMenuItem.Image = Global.test.My.Resources.Resources.under
        Me.直下型ToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.直下型ToolStripMenuItem.Name = "直下型ToolStripMenuItem"
        Me.直下型ToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.直下型ToolStripMenuItem.Text = "直下型(&B)"
        Me.直下型ToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'ツリー型ToolStripMenuItem
        Me.ツリー型ToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.ツリー型ToolStripMenuItem.BackgroundImage = Global.test.My.Resources.Resources.black
        Me.ツリー型ToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.ツリー型ToolStripMenuItem.Image = Global.test.My.Resources.Resources.ctree
        Me.ツリー型ToolStripMenuItem.MergeIndex = 0
        Me.ツリー型ToolStripMenuItem.Name = "ツリー型ToolStripMenuItem"
        Me.ツリー型ToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.ツリー型ToolStripMenuItem.Text = "ツリー型(&T)"
        '削除ToolStripMenuItem
        Me.削除ToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.削除ToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.削除ToolStripMenuItem.Image = Global.test.My.Resources.Resources.remove
        Me.削除ToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        Me.削除ToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.削除ToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.削除ToolStripMenuItem.Text = "削除(&D)"
        '編集ToolStripMenuItem
        Me.編集ToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.編集ToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.編集ToolStripMenuItem.Image = Global.test.My.Resources.Resources.edit
        Me.編集ToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
        Me.編集ToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.編集ToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.編集ToolStripMenuItem.Text = "編集(&E)"
        '表示更新ToolStripMenuItem
        Me.表示更新ToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.表示更新ToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.表示更新ToolStripMenuItem.Image = Global.test.My.Resources.Resources.load
        Me.表示更新ToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.表示更新ToolStripMenuItem.Name = "表示更新ToolStripMenuItem"
        Me.表示更新ToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.表示更新ToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.表示更新ToolStripMenuItem.Text = "表示更新(&R)"
        '以下の選択肢表示ToolStripMenuItem
        Me.以下の選択肢表示ToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.以下の選択肢表示ToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.以下の選択肢表示ToolStripMenuItem.Image = Global.test.My.Resources.Resources.tree
        Me.以下の選択肢表示ToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.以下の選択肢表示ToolStripMenuItem.Name = "以下の選択肢表示ToolStripMenuItem"
        Me.以下の選択肢表示ToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.以下の選択肢表示ToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.以下の選択肢表示ToolStripMenuItem.Text = "以下のツリー表示(&T)"
        '一つ戻るToolStripMenuItem
        Me.一つ戻るToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.一つ戻るToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.一つ戻るToolStripMenuItem.Image = Global.test.My.Resources.Resources.back1
        Me.一つ戻るToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.一つ戻るToolStripMenuItem.Name = "一つ戻るToolStripMenuItem"
        Me.一つ戻るToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.一つ戻るToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.一つ戻るToolStripMenuItem.Text = "一つ戻る(&B)"
        'トップに戻るToolStripMenuItem
        Me.トップに戻るToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.トップに戻るToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.トップに戻るToolStripMenuItem.Image = Global.test.My.Resources.Resources.backa
        Me.トップに戻るToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.トップに戻るToolStripMenuItem.Name = "トップに戻るToolStripMenuItem"
        Me.トップに戻るToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.トップに戻るToolStripMenuItem.Text = "トップに戻る(&A)"
        '説明ToolStripMenuItem
        Me.説明ToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.説明ToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.説明ToolStripMenuItem.Image = Global.test.My.Resources.Resources.explain
        Me.説明ToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.説明ToolStripMenuItem.Name = "説明ToolStripMenuItem"
        Me.説明ToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.説明ToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.説明ToolStripMenuItem.Text = "説明(&I)"
        '設定ToolStripMenuItem
        Me.設定ToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.設定ToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.設定ToolStripMenuItem.Image = Global.test.My.Resources.Resources.setting
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(230, 26)
        Me.設定ToolStripMenuItem.Text = "設定(&S)"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("国鉄っぽいフォント（等幅）", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Lime
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "コマンド一覧"
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(177, 321)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(10, 22)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Visible = False
        'ToolTip1
        Me.ToolTip1.AutomaticDelay = 600
        Me.ToolTip1.BackColor = System.Drawing.Color.Black
        Me.ToolTip1.ForeColor = System.Drawing.Color.Lime
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("うずらフォント", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Lime
        Me.Label2.Location = New System.Drawing.Point(12, 507)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(294, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Provided by pridetia/PRIBEVIO"
        'ListBox2
        Me.ListBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox2.Font = New System.Drawing.Font("MS UI Gothic", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 22
        Me.ListBox2.Location = New System.Drawing.Point(12, 37)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox2.Size = New System.Drawing.Size(456, 466)
        Me.ListBox2.TabIndex = 0
        Me.ListBox2.Visible = False
        'Form1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(479, 530)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "デスクトップコンテクストメニューエディター"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents 新規作成ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ツリー型ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 編集ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 表示更新ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents 以下の選択肢表示ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents トップに戻るToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 説明ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label2 As Label
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents 一つ戻るToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 直下型ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 設定ToolStripMenuItem As ToolStripMenuItem
End Class
