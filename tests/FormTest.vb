Imports System.Reflection
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts on an empty top level in the tests' own registry (test.runsettings), with no
''' saved settings, and ends with every window closed. Message boxes are answered with Answer and
''' their texts kept in Messages, so no test waits on one.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable
    Protected Const Top As String = "SOFTWARE\Classes\DesktopBackground\Shell\"
    Protected Const Settings As String = "SOFTWARE\DesktopContextMenuEditor"
    Protected Answer As DialogResult = DialogResult.OK
    Protected Messages As New List(Of String)
    Private WithEvents Timer1 As New Timer With {.Interval = 50}

    Protected Sub New()
        Registry.LocalMachine.DeleteSubKeyTree(Top, False)
        Registry.LocalMachine.CreateSubKey(Top).Close()
        Registry.CurrentUser.DeleteSubKeyTree(Settings, False)
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None Then
                Messages.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.DialogResult = Answer
                Exit For
            End If
        Next
    End Sub

    Friend ReadOnly Property Forms As Global.test.My.MyProject.MyForms
        Get
            Return Global.test.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Form1 shown as the program shows its main form.</summary>
    Protected Function Start() As Global.test.Form1
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ''' <summary>An entry under Top: a tree (with a shell subkey) or a command running command.</summary>
    Protected Shared Sub AddEntry(path As String, tree As Boolean, Optional command As String = "cmd")
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(Top & path)
        If tree Then
            key.CreateSubKey("shell").Close()
        Else
            key.CreateSubKey("Command").SetValue("", command)
        End If
        key.Close()
    End Sub

    Protected Shared Function Value(path As String, name As String) As Object
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(Top & path)
        Return If(key Is Nothing, Nothing, key.GetValue(name))
    End Function

    Protected Shared Sub Choose(main As Global.test.Form1, name As String)
        main.ListBox1.SelectedIndex = main.ListBox1.FindStringExact(name)
    End Sub

    ''' <summary>Raises a protected event method (OnDoubleClick, OnKeyDown) as the user's input does.</summary>
    Protected Shared Sub Raise(control As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer1.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub
End Class
