''' <summary>
''' Drives Form1 through FormTest. Each test stores registry values, opens a fresh form whose load
''' reads them into check boxes, tab buttons and text boxes, then ticks boxes and presses a tab's
''' Apply, Reset or Restore Defaults button. It then checks the registry with Expect and Stored.
''' Every test starts from the keys the FormTest constructor clears, so any value seen comes from
''' the test or the form. Opening the form again after Apply shows what the load reads back, and
''' Stored returning Nothing marks a deleted value.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub ShowsStoredValues()
        ' Values stored before Open are what Form1_Load reads. t1 comes up ticked from Disabled 1
        ' and t2 unticked from CommandBarEnabled 1, because Apply writes 0 there for a ticked t2.
        Store(IE & "IEDevTools", "Disabled", 1)
        Store(IE & "CommandBar", "CommandBarEnabled", 1)
        Store(IE & "CommandBar", "TextOption", 0)
        Store(IE & "CommandBar", "SmallIcons", 1)
        Store(IE & "Main", "StatusBarWeb", 1)
        Store(IE & "Toolbar", "Locked", 1)
        Store(Explorer, "NoBandCustomize", 0)
        Store(Explorer, "NoToolbarCustomize", 1)
        Store(IE & "Control Panel", "AdvancedTab", 1)
        Open()
        ' Ticked maps the names in order, so the expected array lines up with t1 to t8.
        Assert.Equal({True, False, False, True, False, True, True, False},
                     {"t1", "t2", "t3", "t4", "t5", "t6", "t7", "t8"}.Select(AddressOf Ticked))
        ' A tab value of 1 shows its button's caption as Show; con has no stored value, so it
        ' keeps Hide.
        Assert.Equal("Show", Find(Of Button)("adv").Text)
        Assert.Equal("Hide", Find(Of Button)("con").Text)
    End Sub

    <Fact>
    Public Sub MissingKeysLeaveTheOtherValuesOfTheirGroupShown()
        ' No IEDevTools key, no CommandBarEnabled or SmallIcons value, no tabbed browsing key.
        Store(IE & "Toolbar", "Locked", 1)
        Store(IE & "CommandBar", "TextOption", 0)
        ' These two values alone leave r1 and set2 ticked, checked below, while r10 stays unticked
        ' with no tabbed browsing key.
        Store(IE & "Restrictions", "NoExtensionManagement", 1)
        Store(IE & "Toolbars\Restrictions", "NoNavBar", 1)
        Open()
        ' t4 and t7 come up as in the first test although CommandBarEnabled and SmallIcons are
        ' absent, so the load goes on past a missing value in the same group.
        Assert.Equal({False, False, False, True, False, False, True, False},
                     {"t1", "t2", "t3", "t4", "t5", "t6", "t7", "t8"}.Select(AddressOf Ticked))
        Assert.Equal({True, False, False, True}, {"r1", "r10", "set1", "set2"}.Select(AddressOf Ticked))
    End Sub

    <Fact>
    Public Sub WithNoKeysBoxesComeUpUntickedAndCaptionsReadHide()
        ' With only the constructor's cleared keys, every box reads unticked, every tab button
        ' reads Hide and both text boxes show defaults.
        Open()
        For Each name In {"t1", "t2", "t3", "t4", "t5", "t6", "t7", "t8", "set1", "set2", "set3", "set4", "set5", "set6",
                          "r1", "r2", "r3", "r7", "r9", "r10", "bm1", "bm8", "rs1", "rs10", "ca2", "ca3", "ca4", "ca8", "ca9"}
            Assert.False(Ticked(name), name)
        Next
        For Each name In {"adv", "con", "cont", "gen", "pri", "pro", "sec"}
            Assert.Equal("Hide", Find(Of Button)(name).Text)
        Next
        ' Absent Window Title and Download Directory values show as these strings; the settings
        ' tab treats Default as meaning no value.
        Assert.Equal("Windows Internet Explorer", Find(Of TextBox)("Title").Text)
        Assert.Equal("Default", Find(Of TextBox)("DownDir").Text)
    End Sub

End Class

Public Class ToolbarTests
    Inherits FormTest

    <Fact>
    Public Sub ApplyWritesEachPolarityAndResetUndoesIt()
        ' t1 and t2 have opposite polarity: a tick writes 1 for IEDevTools Disabled but 0 for
        ' CommandBarEnabled.
        Open()
        Tick("t1", "t2")
        Press("tApply")
        Expect(1, IE & "IEDevTools", "Disabled")
        Expect(0, IE & "CommandBar", "CommandBarEnabled")
        ' Unticked boxes are written too: StatusBarWeb gets 1 and NoBandCustomize gets 0, each by
        ' its own polarity.
        Expect(1, IE & "Main", "StatusBarWeb")
        Expect(0, Explorer, "NoBandCustomize")

        ' Reset writes the unticked value for each box of the group and unticks the boxes.
        Press("tReset")
        Expect(0, IE & "IEDevTools", "Disabled")
        Expect(1, IE & "CommandBar", "CommandBarEnabled")
        Assert.False(Ticked("t1"))
        Assert.False(Ticked("t2"))
    End Sub

End Class

Public Class ControlPanelTests
    Inherits FormTest

    <Fact>
    Public Sub TabButtonsToggleTheirValueAndResetHidesAll()
        Open()
        ' Each press flips its tab value between 0 and 1, with the caption following: Show while
        ' the value 1 hides the tab, Hide while it is 0.
        Press("adv")
        Press("gen")
        Expect(1, IE & "Control Panel", "AdvancedTab")
        Assert.Equal("Show", Find(Of Button)("adv").Text)
        Expect(1, IE & "Control Panel", "GeneralTab")

        Press("adv")
        Expect(0, IE & "Control Panel", "AdvancedTab")
        Assert.Equal("Hide", Find(Of Button)("adv").Text)

        ' InternetOptionsReset writes 0 for the tab values and sets the captions back to Hide, as
        ' GeneralTab and gen show.
        Press("InternetOptionsReset")
        Expect(0, IE & "Control Panel", "GeneralTab")
        Assert.Equal("Hide", Find(Of Button)("gen").Text)
    End Sub

    <Fact>
    Public Sub AdvancedApplyWritesOrDeletesStringsAndResetClears()
        Open()
        ' Display Inline Images is absent, so the deletion for an unticked ca4 must not stop Apply.
        Tick("ca8", "ca7", "ca2")
        ' UseClearType is written as the string no, not a DWORD, so Expect with a string is needed
        ' to match it.
        Press("caApply")
        Assert.Null(Stored(IE & "Main", "Display Inline Images"))
        Expect("no", IE & "Main", "UseClearType")
        Expect(1, IE & "CaretBrowsing", "EnableOnStartup")
        Expect(1, IE & "Control Panel", "DisableRIED")
        ' An unticked "Turn off Encryption support" keeps SSL 3.0 and TLS 1.0 on.
        Expect(&HA0, Protocols, "SecureProtocols")

        ' A ticked ca4 writes the string no. Unticking it and applying again deletes the value, so
        ' this box never leaves a 0 behind.
        Tick("ca4")
        Press("caApply")
        Expect("no", IE & "Main", "Display Inline Images")
        Box("ca4").Checked = False
        Press("caApply")
        Assert.Null(Stored(IE & "Main", "Display Inline Images"))

        ' Reset deletes UseClearType rather than zeroing it, writes 0 to the DWORD values, and
        ' leaves SecureProtocols at the same &HA0 that an unticked Apply writes.
        Press("caReset")
        Assert.Null(Stored(IE & "Main", "UseClearType"))
        Expect(0, IE & "CaretBrowsing", "EnableOnStartup")
        Expect(0, IE & "Control Panel", "DisableRIED")
        Expect(&HA0, Protocols, "SecureProtocols")
        Assert.False(Ticked("ca8"))
        Assert.False(Ticked("ca7"))
        Assert.False(Ticked("ca2"))
    End Sub

    <Fact>
    Public Sub SettingsTabApplyAndReset()
        Open()
        ' Ticking rs1 and rs7 sets two tab values to 1, and an unticked box, such as the one for
        ' Ratings, is written 0.
        Tick("rs1", "rs7")
        Press("rsApply")
        Expect(1, IE & "Control Panel", "Accessibility")
        Expect(1, IE & "Control Panel", "Connection Settings")
        Expect(0, IE & "Control Panel", "Ratings")

        Press("rsReset")
        Expect(0, IE & "Control Panel", "Accessibility")
        Expect(0, IE & "Control Panel", "Connection Settings")
        Assert.False(Ticked("rs1"))
        Assert.False(Ticked("rs7"))
    End Sub

End Class

Public Class RestrictionsTests
    Inherits FormTest

    ''' <summary>
    ''' TabbedBrowsing is written under the machine hive, so checks on it pass
    ''' Registry.LocalMachine.
    ''' </summary>
    Private Const Tabbed As String = IE & "TabbedBrowsing"

    <Fact>
    Public Sub BasicApplyIsReadBackAndResetUndoesIt()
        Open()
        ' r10 has reverse polarity and writes to the machine hive: when it is ticked, Enabled
        ' becomes 0.
        Tick("r1", "r7", "r10")
        Press("rApply")
        Expect(1, IE & "Restrictions", "NoExtensionManagement")
        Expect(0, IE & "Restrictions", "NoExternalBranding")
        ' r7 writes two values: the DWORD FormSuggest as 1 and the string Use FormSuggest as no.
        Expect(1, IE & "Control Panel", "FormSuggest")
        Expect("no", IE & "Main", "Use FormSuggest")
        Expect(0, Tabbed, "Enabled", Registry.LocalMachine)

        ' r7 comes up ticked only with both of its values.
        Open()
        Assert.Equal({True, False, True, True}, {"r1", "r2", "r7", "r10"}.Select(AddressOf Ticked))
        Store(IE & "Control Panel", "FormSuggest", 0)
        Open()
        Assert.False(Ticked("r7"))

        ' Reset acts on the latest form. It deletes Use FormSuggest, zeroes the DWORDs and sets
        ' Enabled back to 1 in the machine hive.
        Press("rReset")
        Expect(0, IE & "Restrictions", "NoExtensionManagement")
        Assert.Null(Stored(IE & "Main", "Use FormSuggest"))
        Expect(1, Tabbed, "Enabled", Registry.LocalMachine)
        Assert.False(Ticked("r1"))
        Assert.False(Ticked("r10"))
    End Sub

    ''' <summary>
    ''' A file where the machine hive keeps its policy key makes every write there fail, as it fails
    ''' for a user without administrator rights: Apply, Reset and Restore Defaults still write the
    ''' user's own settings.
    ''' </summary>
    <Fact>
    Public Sub WithoutRightsOnTheMachineHiveTheUserSettingsAreStillWritten()
        ' The machine hive's directory comes from MONO_REGISTRY_PATH when it is set, else from the
        ' path given. A plain file named policies stands where the policy key's directory would be
        ' created.
        Dim software = IO.Path.Combine(If(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"), "/etc/mono/registry"), "LocalMachine", "software")
        IO.Directory.CreateDirectory(software)
        Dim blocker = IO.Path.Combine(software, "policies")
        IO.File.WriteAllText(blocker, "")
        ' The Finally removes the blocking file even when an assertion fails, so later tests can
        ' write the machine hive again.
        Try
            Open()
            Tick("r1", "r10")
            Press("rApply")
            Expect(1, IE & "Restrictions", "NoExtensionManagement")
            ' A second form shows the load still reads the user value back while the machine hive
            ' cannot be written.
            Open()
            Assert.True(Ticked("r1"))

            Press("rReset")
            Expect(0, IE & "Restrictions", "NoExtensionManagement")
            Assert.False(Ticked("r1"))

            ' Button1 is Restore Defaults. It zeroes Advanced, sets ShowCompatibilityViewButton
            ' back to 1 and unticks boxes on different tabs, all while machine writes fail.
            Store(IE & "Control Panel", "Advanced", 1)
            Tick("r1", "set2")
            Press("Button1")
            Expect(0, IE & "Control Panel", "Advanced")
            Expect(1, IE & "CommandBar", "ShowCompatibilityViewButton")
            Assert.False(Ticked("r1"))
            Assert.False(Ticked("set2"))
        Finally
            IO.File.Delete(blocker)
        End Try
    End Sub

    <Fact>
    Public Sub MenuApplyAndReset()
        Open()
        ' A tick writes 1 and an untick writes 0, as NoPrinting shows for a box left alone.
        Tick("bm1", "bm8")
        Press("bmApply")
        Expect(1, IE & "Restrictions", "NoBrowserOptions")
        Expect(1, IE & "Restrictions", "NoFavorites")
        Expect(0, IE & "Restrictions", "NoPrinting")

        Press("bmReset")
        Expect(0, IE & "Restrictions", "NoBrowserOptions")
        Expect(0, IE & "Restrictions", "NoFavorites")
        Assert.False(Ticked("bm1"))
        Assert.False(Ticked("bm8"))
    End Sub

End Class

Public Class RestoreDefaultsTests
    Inherits FormTest

    <Fact>
    Public Sub PutsEveryGroupBackAndClearsTheBoxes()
        ' Values and ticked boxes spread over several groups give Restore Defaults something to
        ' undo on each tab.
        Store(IE & "Restrictions", "NoFavorites", 1)
        Store(IE & "Control Panel", "AdvancedTab", 1)
        Store(Browser, "Download Directory", "/tmp")
        Store(Browser & "\Main", "Window Title", "Mine")
        Store(IE & "Control Panel", "DisableRIED", 1)
        Open()
        Tick("t1", "ca4", "rs1", "set2")
        ' Restore Defaults writes each group's default: 0 for restrictions and tab values, 1 for
        ' EnableInPrivateBrowsing, &HA0 for SecureProtocols and the default window title. It
        ' deletes Download Directory.
        Press("Button1")
        Expect(0, IE & "Restrictions", "NoFavorites")
        Expect(0, IE & "Control Panel", "AdvancedTab")
        Expect(0, IE & "IEDevTools", "Disabled")
        Expect(1, IE & "Privacy", "EnableInPrivateBrowsing")
        Expect(0, IE & "Control Panel", "DisableRIED")
        Expect(&HA0, Protocols, "SecureProtocols")
        Assert.Null(Stored(Browser, "Download Directory"))
        Expect("Windows Internet Explorer", Browser & "\Main", "Window Title")
        ' bm8 was never ticked, yet it is checked as well, so the assertion covers untouched boxes
        ' and not only the ticked ones.
        Assert.Equal({False, False, False, False, False}, {"t1", "ca4", "rs1", "set2", "bm8"}.Select(AddressOf Ticked))
        Assert.Equal("Hide", Find(Of Button)("adv").Text)
        Assert.Equal("Windows Internet Explorer", Find(Of TextBox)("Title").Text)
        Assert.Equal("Default", Find(Of TextBox)("DownDir").Text)
    End Sub

End Class
