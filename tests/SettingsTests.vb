Imports System.Reflection

Public Class SettingsTests
    Inherits FormTest

    <Fact>
    Public Sub ApplyIsReadBackAndResetRestoresTheDefaults()
        Open()
        ' Polarity differs per box. With set3 left unticked, Apply writes 0 to
        ' ShowCompatibilityViewButton and EnableInPrivateBrowsing but 1 to NoNavBar and the Safety
        ' values.
        Tick("set1", "set2", "set4", "set5", "set6")
        Find(Of TextBox)("Title").Text = "My Browser"
        Find(Of TextBox)("DownDir").Text = "/tmp/downloads"
        Press("sApply")
        Expect(0, IE & "CommandBar", "ShowCompatibilityViewButton")
        Expect(1, IE & "Toolbars\Restrictions", "NoNavBar")
        Expect(0, IE & "Activities", "NoActivities")
        Expect(1, IE & "Safety\PrivacIE", "DisableToolbars")
        Expect(0, IE & "Privacy", "EnableInPrivateBrowsing")
        Expect(1, IE & "Safety\PrivacIE", "DisableInPrivateBlocking")
        Expect("My Browser", Browser & "\Main", "Window Title")
        Expect("/tmp/downloads", Browser, "Download Directory")

        ' A new form reads every box and both text boxes back from the values just written.
        Open()
        Assert.Equal({True, True, False, True, True, True}, {"set1", "set2", "set3", "set4", "set5", "set6"}.Select(AddressOf Ticked))
        Assert.Equal("My Browser", Find(Of TextBox)("Title").Text)
        Assert.Equal("/tmp/downloads", Find(Of TextBox)("DownDir").Text)

        ' Reset writes the defaults, deletes Download Directory and puts Default back in DownDir.
        Press("sReset")
        Expect(1, IE & "CommandBar", "ShowCompatibilityViewButton")
        Expect(0, IE & "Toolbars\Restrictions", "NoNavBar")
        Expect(1, IE & "Privacy", "EnableInPrivateBrowsing")
        Expect(0, IE & "Safety\PrivacIE", "DisableInPrivateBlocking")
        Expect("Windows Internet Explorer", Browser & "\Main", "Window Title")
        Assert.Null(Stored(Browser, "Download Directory"))
        Assert.Equal({False, False, False, False, False}, {"set1", "set2", "set4", "set5", "set6"}.Select(AddressOf Ticked))
        Assert.Equal("Windows Internet Explorer", Find(Of TextBox)("Title").Text)
        Assert.Equal("Default", Find(Of TextBox)("DownDir").Text)
    End Sub

    <Fact>
    Public Sub DefaultDirectoryDeletesTheValuePresentOrAbsent()
        Open()
        Assert.Equal("Default", Find(Of TextBox)("DownDir").Text)
        ' With DownDir at Default, Apply deletes Download Directory and does not fail when the
        ' value is already absent.
        Press("sApply")
        Assert.Null(Stored(Browser, "Download Directory"))
        Store(Browser, "Download Directory", "/tmp")
        Press("sApply")
        Assert.Null(Stored(Browser, "Download Directory"))
    End Sub

    <Fact>
    Public Sub BrowseShowsThePickedFolderAndWritesNothing()
        Open()
        ' The form's folder dialog is fetched through its non-public property, so its starting
        ' folder can be set before Browse opens it.
        Dim dialog = CType(Form.GetType().GetProperty("FolderBrowserDialog1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form), FolderBrowserDialog)
        Dim folder = IO.Path.GetTempPath().TrimEnd("/"c)
        dialog.SelectedPath = folder
        ' accept:=True makes the timer press the dialog's OK, so the preset folder is taken.
        ' Browse only fills DownDir and writes nothing until Apply.
        Press("Browse", accept:=True)
        Assert.Equal(folder, Find(Of TextBox)("DownDir").Text)
        Assert.Null(Stored(Browser, "Download Directory"))

        ' Without accept the timer closes the dialog, and DownDir keeps its earlier text.
        Press("Browse")
        Assert.Equal(folder, Find(Of TextBox)("DownDir").Text)
    End Sub

End Class
