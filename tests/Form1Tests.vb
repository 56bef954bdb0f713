Imports Microsoft.Win32

''' <summary>Form1's own jobs: start, delete, refresh, tree navigation and the edit messages.</summary>
Public Class Form1Tests
    Inherits FormTest

    <Fact>
    Public Sub StartListsTheTopLevel()
        Assert.Equal("コマンドがありません。新規作成で追加できます。", Start().Label1.Text)
        Forms.Form1.Dispose()
        AddEntry("Alpha", False)
        AddEntry("Beta", True)
        Dim main As Global.test.Form1 = Start()
        Assert.Equal({"alpha", "beta"}, main.ListBox1.Items.Cast(Of String).OrderBy(Function(A) A))
        Assert.Equal("コマンド一覧", main.Label1.Text)
    End Sub
End Class
