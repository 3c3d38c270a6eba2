' Restores a fixed set of browser-related registry values to default values when Button1 is
' clicked, and resets the form controls that mirror those values. Every registry step uses the
' same pattern through the shared regkey field. It opens HKCU\Software for writing, creates the
' target subkey path relative to it, and reopens that full path for writing. It then writes or
' deletes values and closes the key. The steps run strictly top to bottom, with batches of
' checkbox and label updates placed between them. The handler ends by showing a modal notice and
' then starting the system's browser reset dialog through rundll32.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts every browser policy this form manages back to its default, then clears the matching
    ''' checkboxes and labels. Registry writes and form updates are interleaved, and only the value
    ''' deletions, the machine-wide tabbed browsing value and the final launch are wrapped in Try.
    ''' Any other failure therefore ends the handler part way: earlier keys stay reset, later ones
    ''' keep their old values, and the restart message never appears.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        'enable control panel options
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' CreateSubKey creates every missing key along the relative path, or just opens the key
        ' when it already exists. This means the OpenSubKey on the next line finds the key.
        ' OpenSubKey returns Nothing for an absent key, and the SetValue calls would then throw a
        ' NullReferenceException.
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' An Integer argument makes SetValue store a REG_DWORD, so each of these ten values
        ' becomes DWORD 0 under the Control Panel policy key. SetValue replaces only the named
        ' value, so other values in the key are left as they are.
        regkey.SetValue("Ratings", 0)
        regkey.SetValue("Languages", 0)
        regkey.SetValue("Fonts", 0)
        regkey.SetValue("Connection Settings", 0)
        regkey.SetValue("Colors", 0)
        regkey.SetValue("Certificates", 0)
        regkey.SetValue("CalendarContact", 0)
        regkey.SetValue("Cache", 0)
        regkey.SetValue("Autoconfig", 0)
        regkey.SetValue("Accessibility", 0)
        ' Close releases this handle before regkey is pointed at another key. Later steps reuse
        ' the same field rather than a local, so each step reopens the key it needs instead of
        ' relying on an earlier handle.
        regkey.Close()

        'restrictions
        rs1.CheckState = CheckState.Unchecked
        ' Assigning CheckState raises CheckedChanged and CheckStateChanged only when the value
        ' actually changes. Any handlers attached to these boxes therefore run here, between
        ' registry steps, and boxes that are already unchecked raise nothing.
        rs2.CheckState = CheckState.Unchecked
        rs3.CheckState = CheckState.Unchecked
        rs4.CheckState = CheckState.Unchecked
        rs5.CheckState = CheckState.Unchecked
        rs6.CheckState = CheckState.Unchecked
        rs7.CheckState = CheckState.Unchecked
        rs8.CheckState = CheckState.Unchecked
        rs9.CheckState = CheckState.Unchecked
        rs10.CheckState = CheckState.Unchecked


        '''''Tweaks''''''

        'disable update check
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
        ' The value written here is 1, not 0, so the reset does not simply zero everything. Each
        ' step carries its own default value.
        regkey.SetValue("NoUpdateCheck", 1)
        regkey.Close()

        'allow "reset internet settings"
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' DisableRIED shares the Control Panel key with the values written at the top. Reopening
        ' the key here adds this one value and leaves those earlier values untouched.
        regkey.SetValue("DisableRIED", 0)
        regkey.Close()

        'disable save www page complete in temp folder
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' This path ends in Cache beneath Internet Settings, and CreateSubKey builds both levels
        ' if neither exists. The SecureProtocols step further down writes into the Internet
        ' Settings parent of this key.
        regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Internet Settings\Cache")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", True)
        regkey.SetValue("Persistent", 1)
        regkey.Close()

        'turn caret browsing
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CaretBrowsing")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
        regkey.SetValue("EnableOnStartup", 0)
        regkey.Close()

        '''''image downloads''''
        Try
            ' DeleteValue called with only a name throws ArgumentException when the value is
            ' absent, for example on a second click. The empty Catch discards that exception,
            ' along with any other failure in the block, so this step can end silently part way.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.DeleteValue("Display Inline Images")
            regkey.Close()
        Catch x As Exception
        End Try

        ''cleartype
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' As with the image-download block, this step deletes the value instead of writing a
            ' default into it. A missing value is not treated as an error here.
            regkey.DeleteValue("UseClearType")
            regkey.Close()
        Catch x As Exception
        End Try

        'enable ssl 3.0 tls 1.0
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Internet Settings")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings", True)
        ' &HA0 is the Integer 160, so, like the other numbers, it is stored as a REG_DWORD. It
        ' replaces whatever whole number was stored before, with no bitwise merging of the old
        ' value.
        regkey.SetValue("SecureProtocols", &HA0)
        regkey.Close()

        'disable tabs (advanced)
        ca1.CheckState = CheckState.Unchecked
        ca2.CheckState = CheckState.Unchecked
        ca3.CheckState = CheckState.Unchecked
        ca4.CheckState = CheckState.Unchecked
        ca7.CheckState = CheckState.Unchecked
        ca8.CheckState = CheckState.Unchecked
        ca9.CheckState = CheckState.Unchecked

        'enable control panel tabs
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' All seven tab values are written through one open handle, each as DWORD 0.
        regkey.SetValue("AdvancedTab", 0)
        regkey.SetValue("ConnectionsTab", 0)
        regkey.SetValue("ContentTab", 0)
        regkey.SetValue("GeneralTab", 0)
        regkey.SetValue("PrivacyTab", 0)
        regkey.SetValue("ProgramsTab", 0)
        regkey.SetValue("SecurityTab", 0)
        ' These label assignments do not read the registry. They are reached only if every
        ' SetValue above succeeded, because an exception would leave the handler before this
        ' point.
        adv.Text = "Hide"
        con.Text = "Hide"
        cont.Text = "Hide"
        gen.Text = "Hide"
        pri.Text = "Hide"
        pro.Text = "Hide"
        sec.Text = "Hide"
        ' Close comes after the label updates, so the Control Panel handle stays open across them.
        ' None of those updates touches the key.
        regkey.Close()

        'enable developer tools
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\IEDevTools")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
        regkey.SetValue("Disabled", 0)
        regkey.Close()

        'turn on command bar
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
        ' These three values go into the CommandBar key. The compatibility view step further down
        ' adds a fourth value of 1 to the same key.
        regkey.SetValue("CommandBarEnabled", 1)
        regkey.SetValue("SmallIcons", 1)
        regkey.SetValue("TextOption", 1)
        regkey.Close()

        'enable status bar
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
        regkey.SetValue("StatusBarWeb", 1)
        regkey.Close()

        'enable change toolbar color
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
        regkey.SetValue("Locked", 0)
        regkey.Close()

        'enable rearrange toolbar
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' Unlike the Internet Explorer policy keys, this path sits under
        ' Software\Microsoft\Windows\CurrentVersion\Policies\Explorer. The relative path passed to
        ' CreateSubKey therefore starts with Microsoft rather than Policies.
        regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
        regkey.SetValue("NoBandCustomize", 0)
        regkey.Close()

        'enable reset toolbar
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
        ' NoToolbarCustomize goes into the same Explorer policies key as NoBandCustomize. The two
        ' steps open that key separately, and each closes its own handle.
        regkey.SetValue("NoToolbarCustomize", 0)
        regkey.Close()

        'toolbar check boxes
        t1.CheckState = CheckState.Unchecked
        t2.CheckState = CheckState.Unchecked
        t3.CheckState = CheckState.Unchecked
        t4.CheckState = CheckState.Unchecked
        t5.CheckState = CheckState.Unchecked
        t6.CheckState = CheckState.Unchecked
        t7.CheckState = CheckState.Unchecked
        t8.CheckState = CheckState.Unchecked

        'enable menu
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        ' Eight menu values in Restrictions are set to 0. The add-on and branding steps later in
        ' the handler write two more values into this same key.
        regkey.SetValue("NoBrowserOptions", 0)
        regkey.SetValue("NoBrowserSaveAs", 0)
        regkey.SetValue("NoBrowserContextMenu", 0)
        regkey.SetValue("NoOpeninNewWnd", 0)
        regkey.SetValue("NoViewSource", 0)
        regkey.SetValue("NoPrinting", 0)
        regkey.SetValue("NoTheaterMode", 0)
        regkey.SetValue("NoFavorites", 0)
        regkey.Close()

        'clear check boxes
        bm1.CheckState = CheckState.Unchecked
        bm2.CheckState = CheckState.Unchecked
        bm3.CheckState = CheckState.Unchecked
        bm4.CheckState = CheckState.Unchecked
        bm5.CheckState = CheckState.Unchecked
        bm6.CheckState = CheckState.Unchecked
        bm7.CheckState = CheckState.Unchecked
        bm8.CheckState = CheckState.Unchecked

        'enable tab browing
        ' Writing under HKEY_LOCAL_MACHINE needs administrator rights. Without them the user is
        ' told, and the per-user defaults below are still restored.
        Try
            regkey = Registry.LocalMachine.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
            regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
            regkey.SetValue("Enabled", 1)
            regkey.Close()
        Catch x As Exception
            ' This Catch handles any exception from the block, not only a missing right, so
            ' x.Message reports whatever went wrong. Control then continues with the AutoComplete
            ' step either way.
            MsgBox("Turn off Tabbed Browsing applies to every user and could not be changed: " & x.Message)
        End Try

        'autosuggest
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
            ' This value lives under the Windows policy tree, in Explorer\AutoComplete. As with
            ' the other deletions, an absent value ends the Try without a message.
            regkey.DeleteValue("AutoSuggest")
            regkey.Close()
        Catch x As Exception
        End Try

        'allow "reset internet settings"
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' ResetWebSettings goes into the same Control Panel key as DisableRIED. Each is written as
        ' 0, but in separate open and close steps.
        regkey.SetValue("ResetWebSettings", 0)
        regkey.Close()


        ''autofillforms
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' Only this deletion is inside Try. The FormSuggest write under Control Panel that
            ' follows runs whether or not Use FormSuggest existed under Main.
            regkey.DeleteValue("Use FormSuggest")
            regkey.Close()
        Catch x As Exception
        End Try

        'autofill forms part 2
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("FormSuggest", 0)
        regkey.Close()

        'enable conn to internet
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' The value name contains spaces and is written exactly as given. Registry value names
        ' must match character for character to be replaced rather than added.
        regkey.SetValue("Connwiz Admin Lock", 0)
        regkey.Close()

        'enable change search provider
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
        ' Infodelivery\Restrictions is a different key from the Restrictions key used for the menu
        ' values, even though both paths end in Restrictions.
        regkey.SetValue("NoChangeDefaultSearchProvider", 0)
        regkey.Close()


        'enable suggest wth tabs
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Recovery")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
        regkey.SetValue("NoReopenLastSession", 0)
        regkey.Close()

        'enable uninstall add ons
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        ' NoExtensionManagement and, in the next step, NoExternalBranding both join the menu
        ' values in the Restrictions key. Each step reopens that key on its own.
        regkey.SetValue("NoExtensionManagement", 0)
        regkey.Close()

        'hide advanced settings in ie
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        regkey.SetValue("NoExternalBranding", 0)
        regkey.Close()

        ''enable advanced tab
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' Advanced is a separate value from AdvancedTab, which was written earlier in the same
        ' Control Panel key. Both end up as 0.
        regkey.SetValue("Advanced", 0)
        regkey.Close()

        'clicked radio buttons
        r1.CheckState = CheckState.Unchecked
        r2.CheckState = CheckState.Unchecked
        r3.CheckState = CheckState.Unchecked
        r4.CheckState = CheckState.Unchecked
        r5.CheckState = CheckState.Unchecked
        r6.CheckState = CheckState.Unchecked
        r7.CheckState = CheckState.Unchecked
        r9.CheckState = CheckState.Unchecked
        r10.CheckState = CheckState.Unchecked

        'enable compatablity view button
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
        ' After a complete run, the CommandBar key holds four values, all set to 1.
        regkey.SetValue("ShowCompatibilityViewButton", 1)
        regkey.Close()

        'enable navigation buttons
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
        ' Toolbars\Restrictions is yet another Restrictions key, nested under Toolbars. It is
        ' distinct from the two Restrictions keys written earlier.
        regkey.SetValue("NoNavBar", 0)
        regkey.Close()

        'enable activities
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Activities")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
        regkey.SetValue("NoActivities", 0)
        regkey.Close()

        ''enable toolbars window
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
        ' DisableToolbars here and DisableInPrivateBlocking further down both go into
        ' Safety\PrivacIE. The second step's CreateSubKey just reopens the key created by this
        ' one.
        regkey.SetValue("DisableToolbars", 0)
        regkey.Close()

        'enable private browsing
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Privacy")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
        ' Like the other positive settings, this value is written as 1 rather than deleted.
        regkey.SetValue("EnableInPrivateBrowsing", 1)
        regkey.Close()


        ''enable tracking protection
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
        regkey.SetValue("DisableInPrivateBlocking", 0)
        regkey.Close()

        ''download directory
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' This block targets Software\Microsoft\Internet Explorer, outside the Policies tree
            ' used by most steps. It removes the saved directory value instead of writing one.
            regkey.CreateSubKey("Microsoft\Internet Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
            regkey.DeleteValue("Download Directory")
            regkey.Close()
        Catch x As Exception
        End Try
        ' DownDir shows "Default" whether or not the deletion succeeded, because this assignment
        ' sits after End Try.
        DownDir.Text = "Default"

        'change window title
        Title.Text = "Windows Internet Explorer"
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
        ' A String argument is stored as REG_SZ, so Window Title holds text rather than a number.
        ' Unlike the download directory, this value is rewritten rather than deleted, so it exists
        ' after every completed run.
        regkey.SetValue("Window Title", "Windows Internet Explorer")
        regkey.Close()

        'settings checkboxes

        set1.CheckState = CheckState.Unchecked
        set2.CheckState = CheckState.Unchecked
        set3.CheckState = CheckState.Unchecked
        set4.CheckState = CheckState.Unchecked
        set5.CheckState = CheckState.Unchecked
        set6.CheckState = CheckState.Unchecked


        'reset settings
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
        Try
            ' With Wait set to False, Shell returns as soon as rundll32 starts, and the -1 timeout
            ' has no effect. The handler never learns whether the reset succeeded. If the program
            ' cannot be started, Shell throws, and the empty Catch discards the exception.
            Shell("rundll32.exe inetcpl.cpl,ResetIEtoDefaults", AppWinStyle.MinimizedFocus, False, -1)
        Catch x As Exception
        End Try

    End Sub

End Class
