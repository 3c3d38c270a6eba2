' WinForms under Mono is not safe across threads, so the test classes run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts each test from a registry without the keys that Form1 writes, opens Form1 as the
''' program does, and drives its boxes and buttons as a user would.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Const IE As String = "Software\Policies\Microsoft\Internet Explorer\"
    Protected Const Browser As String = "Software\Microsoft\Internet Explorer"
    Protected Const Explorer As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Protected Const Protocols As String = "Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings"

    Private ReadOnly opened As New List(Of Form)
    Protected Form As Form

    Protected Sub New()
        For Each path In {"Software\Policies", "Software\Microsoft\Internet Explorer", "Software\Microsoft\Windows\CurrentVersion\Policies"}
            Registry.CurrentUser.DeleteSubKeyTree(path, False)
        Next
        Registry.LocalMachine.DeleteSubKeyTree("Software\Policies", False)
    End Sub

    ''' <summary>Shows a new Form1, which runs Form1_Load.</summary>
    Protected Sub Open()
        Form = New IE_Tweaks.Form1()
        opened.Add(Form)
        Form.Show()
        Application.DoEvents()
    End Sub

    Protected Function Find(Of T As Control)(name As String) As T
        Return CType(Form.Controls.Find(name, True).Single(), T)
    End Function

    Protected Function Box(name As String) As CheckBox
        Return Find(Of CheckBox)(name)
    End Function

    Protected Sub Tick(ParamArray names As String())
        For Each name In names
            Box(name).Checked = True
        Next
    End Sub

    Protected Function Ticked(name As String) As Boolean
        Return Box(name).Checked
    End Function

    ''' <summary>
    ''' Picks the button's tab and presses the button. A timer closes the message box or dialog
    ''' that the handler shows, as every open form but Form1: with its OK button where accept is set.
    ''' </summary>
    Protected Sub Press(name As String, Optional accept As Boolean = False)
        Dim button = Find(Of Button)(name)
        Dim page = TryCast(button.Parent, TabPage)
        If page IsNot Nothing Then CType(page.Parent, TabControl).SelectedTab = page
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each other In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not opened.Contains(f)).ToList()
                                            If accept Then other.AcceptButton.PerformClick() Else other.Close()
                                        Next
                                    End Sub
            closer.Start()
            button.PerformClick()
        End Using
    End Sub

    Protected Shared Sub Store(path As String, name As String, value As Object)
        Using key = Registry.CurrentUser.CreateSubKey(path)
            key.SetValue(name, value)
        End Using
    End Sub

    ''' <summary>A value under HKEY_CURRENT_USER, or the root given, or Nothing where it is absent.</summary>
    Protected Shared Function Stored(path As String, name As String, Optional root As RegistryKey = Nothing) As Object
        Using key = If(root, Registry.CurrentUser).OpenSubKey(path)
            Return key?.GetValue(name)
        End Using
    End Function

    ''' <summary>Compares as objects, so that a DWORD 1 and a string "1" differ.</summary>
    Protected Shared Sub Expect(expected As Object, path As String, name As String, Optional root As RegistryKey = Nothing)
        Assert.Equal(expected, Stored(path, name, root))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In opened
            f.Dispose()
        Next
    End Sub

End Class
