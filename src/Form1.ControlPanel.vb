' Shows, hides and resets Internet Explorer policy values in the current user's registry hive from
' a set of buttons and checkboxes. Every handler uses the same steps: open HKCU\Software with
' write access, create the policy subkey path if it is absent, reopen that full path with write
' access into the shared regkey field, write or delete values, then close the key. The four tab
' buttons keep their state in their own caption and flip between "Hide" and "Show" on each click.
' The two checkbox groups reach the registry only when their Apply button is pressed. The reset
' handlers write the values that go with a "Hide" caption or an unchecked box, then set the
' controls to match, so controls and registry agree afterwards.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub gen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gen.Click
        ' regkey is a field shared by every handler, so each handler assigns it anew rather than
        ' relying on a key left open by an earlier click.
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        ' CreateSubKey creates every missing level of the relative path in one call and leaves
        ' existing keys as they are. This makes the OpenSubKey below succeed on a first run:
        ' OpenSubKey returns Nothing for a missing key, and SetValue on Nothing would throw.
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        ' The True argument requests write access; on a key opened read-only, SetValue would
        ' throw.
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' The caption doubles as the state. "Hide" means this click writes 1 and changes the
        ' caption to "Show"; any other caption, including "Show", takes the Else branch. Trace:
        ' starting at "Hide", one click gives GeneralTab = 1 and "Show", and a second click gives
        ' GeneralTab = 0 and "Hide".
        If gen.Text = "Hide" Then
            ' An Integer passed to SetValue is stored as a REG_DWORD, so this writes DWORD 1, and
            ' the Else branch writes DWORD 0.
            regkey.SetValue("GeneralTab", 1)
            gen.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("GeneralTab", 0)
            gen.Text = "Hide"
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as gen_Click, applied to the PrivacyTab value with pri's caption as the state.
    ''' </summary>
    Private Sub pri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pri.Click
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        If pri.Text = "Hide" Then
            regkey.SetValue("PrivacyTab", 1)
            pri.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("PrivacyTab", 0)
            pri.Text = "Hide"
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as gen_Click, applied to the ProgramsTab value with pro's caption as the state.
    ''' </summary>
    Private Sub pro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pro.Click
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        If pro.Text = "Hide" Then
            regkey.SetValue("ProgramsTab", 1)
            pro.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("ProgramsTab", 0)
            pro.Text = "Hide"
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as gen_Click, applied to the SecurityTab value with sec's caption as the state.
    ''' </summary>
    Private Sub sec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sec.Click
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        If sec.Text = "Hide" Then
            regkey.SetValue("SecurityTab", 1)
            sec.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("SecurityTab", 0)
            sec.Text = "Hide"
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes 0 to all seven tab values through one open key and puts all seven buttons on "Hide",
    ''' so the next click on any of them writes 1. Doing both resyncs captions and registry,
    ''' whatever mix of states they were in before.
    ''' </summary>
    Private Sub InternetOptionsReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetOptionsReset.Click
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("AdvancedTab", 0)
        regkey.SetValue("ConnectionsTab", 0)
        regkey.SetValue("ContentTab", 0)
        regkey.SetValue("GeneralTab", 0)
        regkey.SetValue("PrivacyTab", 0)
        regkey.SetValue("ProgramsTab", 0)
        regkey.SetValue("SecurityTab", 0)
        ' Captions change only after all seven writes; if a SetValue above throws, the buttons
        ' keep their old text.
        adv.Text = "Hide"
        con.Text = "Hide"
        cont.Text = "Hide"
        gen.Text = "Hide"
        pri.Text = "Hide"
        pro.Text = "Hide"
        sec.Text = "Hide"
        regkey.Close()
        ' The message appears only after the key has been closed.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Both branches of every checkbox write or delete something, so Apply re-asserts the whole
    ''' group from the current boxes, not just the boxes changed since the last click. Each block
    ''' opens, writes and closes its own key, and an unhandled exception in one block stops the
    ''' later blocks while leaving earlier ones written.
    ''' </summary>
    Private Sub caApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caApply.Click
        'Disable Automatic IE check for updates
        If ca1.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("NoUpdateCheck", 0)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("NoUpdateCheck", 1)
            regkey.Close()
        End If
        'IE enhanced in Windows Explorer
        If ca2.Checked = True Then
            ' DisableRIED lives under the Control Panel key rather than Main, so this block
            ' creates and opens that path instead. Checked writes 1, unchecked writes 0.
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("DisableRIED", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("DisableRIED", 0)
            regkey.Close()
        End If
        'Turn off cache
        If ca3.Checked = True Then
            ' The cache value lives under the Windows\CurrentVersion\Internet Settings\Cache
            ' policy branch, separate from the Internet Explorer keys above; CreateSubKey builds
            ' any missing level of it. Checked writes Persistent 0, unchecked writes 1.
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Internet Settings\Cache")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", True)
            regkey.SetValue("Persistent", 0)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Internet Settings\Cache")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", True)
            regkey.SetValue("Persistent", 1)
            regkey.Close()
        End If
        'Disable images in IE
        If ca4.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' A String passed to SetValue is stored as REG_SZ, so this value holds the text "no",
            ' not a number.
            regkey.SetValue("Display Inline Images", "no")
            regkey.Close()
        Else
            ' Unchecking removes the value instead of writing an opposite setting. DeleteValue
            ' with only a name throws ArgumentException when the value does not exist, so the
            ' empty Catch makes a repeated Apply with this box unchecked a no-op rather than an
            ' error.
            Try
                regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
                regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
                regkey.DeleteValue("Display Inline Images")
                regkey.Close()
            Catch ex As Exception

            End Try
        End If
        'Caret Browsing 
        If ca7.Checked = True Then
            ' CaretBrowsing is its own subkey under the Internet Explorer policy key. Checked
            ' writes EnableOnStartup 1, unchecked writes 0.
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CaretBrowsing")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
            regkey.SetValue("EnableOnStartup", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CaretBrowsing")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
            regkey.SetValue("EnableOnStartup", 0)
            regkey.Close()
        End If
        'Disable Cleartype in IE
        If ca8.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' Like Display Inline Images: a REG_SZ "no" when checked, deleted when unchecked.
            regkey.SetValue("UseClearType", "no")
            regkey.Close()
        Else
            ' The empty Catch again absorbs the ArgumentException from deleting a value that is
            ' already gone, for example on a second Apply with ca8 unchecked.
            Try
                regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
                regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
                regkey.DeleteValue("UseClearType")
                regkey.Close()
            Catch ex As Exception

            End Try
        End If
        ' A checked box writes 0 to SecureProtocols, no secure protocol. An unchecked box writes
        ' &HA0, the flags of SSL 3.0 (&H20) and TLS 1.0 (&H80), as caReset does.
        If ca9.Checked = True Then
            ' SecureProtocols sits directly on the Internet Settings policy key, the parent of the
            ' Cache key written above, so this path is one level shorter.
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Internet Settings")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings", True)
            regkey.SetValue("SecureProtocols", 0)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Internet Settings")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings", True)
            ' &HA0 is the Integer 160, so it is stored as DWORD 160.
            regkey.SetValue("SecureProtocols", &HA0)
            regkey.Close()
        End If
        ' The message is reached only when every block above has finished without an unhandled
        ' exception.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Writes the unchecked-state value for each ca box directly, without reading the boxes, and
    ''' then clears the boxes. A later Apply with all boxes still unchecked therefore writes the
    ''' same values again and changes nothing.
    ''' </summary>
    Private Sub caReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caReset.Click
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
        ' For ca1, ca2, ca3, ca4, ca7, ca8 and ca9, the values below are the same ones caApply
        ' writes or deletes for an unchecked box. That keeps the cleared checkboxes at the end
        ' consistent with the registry.
        regkey.SetValue("NoUpdateCheck", 1)
        ' The Main key is closed here and reopened for the two deletions further down, because the
        ' Control Panel, Cache and CaretBrowsing keys are opened in between through the same
        ' regkey field.
        regkey.Close()

        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("DisableRIED", 0)
        regkey.Close()

        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Internet Settings\Cache")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", True)
        regkey.SetValue("Persistent", 1)
        regkey.Close()

        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CaretBrowsing")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
        regkey.SetValue("EnableOnStartup", 0)
        regkey.Close()

        ' The two deletions sit in separate Try blocks, so a missing Display Inline Images value
        ' does not skip the UseClearType deletion below.
        Try
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.DeleteValue("Display Inline Images")
            regkey.Close()
        Catch ex As Exception

        End Try

        Try
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.DeleteValue("UseClearType")
            regkey.Close()
        Catch ex As Exception

        End Try

        ' Written last among the registry steps; &HA0 matches the unchecked branch for ca9 in
        ' caApply.
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Internet Settings")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings", True)
        regkey.SetValue("SecureProtocols", &HA0)
        regkey.Close()

        ' Setting CheckState only updates the boxes; this handler writes nothing more to the
        ' registry from them, so the values written above stand.
        ca1.CheckState = CheckState.Unchecked
        ca2.CheckState = CheckState.Unchecked
        ca3.CheckState = CheckState.Unchecked
        ca4.CheckState = CheckState.Unchecked
        ca7.CheckState = CheckState.Unchecked
        ca8.CheckState = CheckState.Unchecked
        ca9.CheckState = CheckState.Unchecked
        ' As in caApply, the message is shown only after every write and deletion above has run.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Ten checkboxes map one to one onto ten DWORD values in the Control Panel policy key, in
    ''' order: Accessibility, Autoconfig, Cache, CalendarContact, Certificates, Colors, Connection
    ''' Settings, Fonts, Languages, Ratings. A checked box writes 1 and an unchecked box writes 0.
    ''' Because both branches write, every click rewrites all ten values, and the key is opened and
    ''' closed once per box.
    ''' </summary>
    Private Sub rsApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rsApply.Click
        ' Each block below repeats this pattern with only the box and value name changing. A new
        ' setting needs its own block here and a matching 0 in rsReset to keep the reset
        ' consistent with unchecked boxes.
        If rs1.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Accessibility", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Accessibility", 0)
            regkey.Close()
        End If
        ' rs2 maps to Autoconfig; checked writes 1, unchecked writes 0.
        If rs2.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Autoconfig", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Autoconfig", 0)
            regkey.Close()
        End If
        ' This Cache value is in the Control Panel policy key; it is a different value from the
        ' Persistent entry that caApply writes under the Internet Settings\Cache branch.
        If rs3.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Cache", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Cache", 0)
            regkey.Close()
        End If
        ' rs4 maps to CalendarContact; checked writes 1, unchecked writes 0.
        If rs4.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("CalendarContact", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("CalendarContact", 0)
            regkey.Close()
        End If
        ' rs5 maps to Certificates; checked writes 1, unchecked writes 0.
        If rs5.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Certificates", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Certificates", 0)
            regkey.Close()
        End If
        ' rs6 maps to Colors; checked writes 1, unchecked writes 0.
        If rs6.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Colors", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Colors", 0)
            regkey.Close()
        End If
        ' The value name "Connection Settings" contains a space, and registry value names must
        ' match exactly, so rsReset uses the same spelling.
        If rs7.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Connection Settings", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Connection Settings", 0)
            regkey.Close()
        End If
        ' rs8 maps to Fonts; checked writes 1, unchecked writes 0.
        If rs8.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Fonts", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Fonts", 0)
            regkey.Close()
        End If
        ' rs9 maps to Languages; checked writes 1, unchecked writes 0.
        If rs9.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Languages", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Languages", 0)
            regkey.Close()
        End If
        ' rs10 maps to Ratings; checked writes 1, unchecked writes 0.
        If rs10.Checked = True Then
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Ratings", 1)
            regkey.Close()
        Else
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Ratings", 0)
            regkey.Close()
        End If
        ' The message is reached only if all ten writes above complete.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Writes 0 to all ten values through a single open key, the same values rsApply writes for
    ''' unchecked boxes, then unchecks rs1 to rs10 so the boxes match. The writes run in the reverse
    ''' order of rsApply's blocks; the order does not matter because each value is independent.
    ''' </summary>
    Private Sub rsReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rsReset.Click
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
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
        ' The key is closed before the checkboxes change, so the registry part is complete even if
        ' anything after it fails.
        regkey.Close()

        ' These lines only update the boxes; rsApply must be pressed to write from them, and with
        ' all boxes unchecked it would write the same zeros again.
        rs1.CheckState = CheckState.Unchecked
        rs2.CheckState = CheckState.Unchecked
        rs3.CheckState = CheckState.Unchecked
        rs4.CheckState = CheckState.Unchecked
        rs5.CheckState = CheckState.Unchecked
        rs6.CheckState = CheckState.Unchecked
        rs7.CheckState = CheckState.Unchecked
        rs8.CheckState = CheckState.Unchecked
        rs9.CheckState = CheckState.Unchecked
        rs10.CheckState = CheckState.Unchecked
        ' Shown after both the registry reset and the checkbox reset have finished.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

End Class
