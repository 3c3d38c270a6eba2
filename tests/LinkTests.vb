Imports System.Reflection

Public Class LinkTests
    Inherits FormTest

    ''' <summary>
    ''' Only one of these link labels is bold at a time: the one whose page is in front.
    ''' </summary>
    Private ReadOnly links As String() = {"Welcome", "Toolbar", "Control", "Restrictions", "Settings"}

    ''' <summary>Raises the control's event as a click would, through its protected On… method.</summary>
    Private Sub Follow(name As String)
        Dim target = Find(Of Control)(name)
        Dim link = TryCast(target, LinkLabel)
        If link Is Nothing Then
            ' A control that is not a LinkLabel, such as the picture box below, is raised through
            ' OnClick; a LinkLabel needs OnLinkClicked with its first link.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
        Else
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        End If
    End Sub

    Private Sub AssertInFront(panel As String, link As String)
        ' The front panel is the first Panel in the form's Controls, since WinForms keeps index 0
        ' at the top of the z-order.
        Assert.Same(Find(Of Panel)(panel), Form.Controls.OfType(Of Panel)().First())
        Assert.Equal({link}, links.Where(Function(name) Find(Of LinkLabel)(name).Font.Bold))
    End Sub

    <Fact>
    Public Sub EachLinkBringsItsPageToTheFront()
        Open()
        AssertInFront("welcomepanel", "Welcome")
        For Each pick In {({"Toolbar", "ToolPanel"}), ({"Control", "ControlPanel"}), ({"Restrictions", "Respanel"}),
                          ({"Settings", "settingspanel"}), ({"Welcome", "welcomepanel"})}
            Follow(pick(0))
            AssertInFront(pick(1), pick(0))
        Next
        ' PictureBox35 on the Settings page and LinkLabel47 on the Toolbar page both lead back to
        ' the welcome page.
        Follow("Settings")
        Follow("PictureBox35")
        AssertInFront("welcomepanel", "Welcome")
        Follow("Toolbar")
        Follow("LinkLabel47")
        AssertInFront("welcomepanel", "Welcome")
    End Sub

End Class
