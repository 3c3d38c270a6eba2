' Turns Internet Explorer interface and privacy options on or off by writing values into the
' current user's registry hive, mostly under Software\Policies\Microsoft\Internet Explorer, plus a
' shell policy key and the browser's own settings key. Five link labels choose which panel page is
' in front and bold the link of the page shown. On the Toolbar and Settings pages, Apply writes
' one value per check box and Reset writes each box's unticked value and then clears the boxes.
' Three Control Panel buttons each toggle one tab value and use their own caption to track its
' state. Every write goes through the form's regkey field, which each block reopens and closes in
' turn.
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes a value for all eight Toolbar boxes on every click, ticked or not, so the stored
    ''' values mirror the whole page and not only the boxes that changed. The number a ticked box
    ''' writes varies: t1, t4, t5 and t6 write 1 when ticked, while t2, t3, t7 and t8 write 0. For
    ''' example, t2 ticked and t3 clear gives CommandBarEnabled 0 and StatusBarWeb 1.
    ''' </summary>
    Private Sub tApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tApply.Click
        If t1.Checked Then
            ' The order of these three steps matters because OpenSubKey returns Nothing for a
            ' missing key. CreateSubKey on the writable Software key makes the policy path exist,
            ' or opens it if it is already there, and only then can the full path be opened for
            ' writing. Every other block in the file repeats this pattern.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\IEDevTools")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
            ' An Integer argument makes SetValue store a REG_DWORD, so 1 and 0 are stored as
            ' numbers, not text.
            regkey.SetValue("Disabled", 1)
            regkey.Close()
        Else
            ' Clearing the box writes the opposite number instead of deleting the value, so after
            ' any Apply the value is present in one state or the other.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\IEDevTools")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
            regkey.SetValue("Disabled", 0)
            regkey.Close()
        End If

        If t2.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' t2, t7 and t8 all write into this CommandBar key under separate value names. Each
            ' block reopens and closes it on its own, so none of them depends on another having
            ' run.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("CommandBarEnabled", 0)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("CommandBarEnabled", 1)
            regkey.Close()
        End If

        If t3.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("StatusBarWeb", 0)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("StatusBarWeb", 1)
            regkey.Close()
        End If


        If t4.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
            regkey.SetValue("Locked", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
            regkey.SetValue("Locked", 0)
            regkey.Close()
        End If

        If t5.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' t5 and t6 write into a different tree, the Explorer key under
            ' Software\Microsoft\Windows\CurrentVersion\Policies, and both write into that same
            ' key.
            regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            regkey.SetValue("NoBandCustomize", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            regkey.SetValue("NoBandCustomize", 0)
            regkey.Close()
        End If

        If t6.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            regkey.SetValue("NoToolbarCustomize", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            regkey.SetValue("NoToolbarCustomize", 0)
            regkey.Close()
        End If

        If t7.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("TextOption", 0)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("TextOption", 1)
            regkey.Close()
        End If

        If t8.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("SmallIcons", 0)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("SmallIcons", 1)
            regkey.Close()
        End If

        ' Shown only once all eight writes have finished. An exception from any registry call
        ' leaves the handler before this point, and the blocks that ran before it keep their
        ' values.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' For each of the eight Toolbar values, writes the number that tApply_Click writes when that
    ''' box is clear. For example, CommandBarEnabled gets 1 and Locked gets 0. The three CommandBar
    ''' values share one opened key here instead of three.
    ''' </summary>
    Private Sub tReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tReset.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\IEDevTools")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
        regkey.SetValue("Disabled", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
        regkey.SetValue("CommandBarEnabled", 1)
        regkey.SetValue("SmallIcons", 1)
        regkey.SetValue("TextOption", 1)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
        regkey.SetValue("StatusBarWeb", 1)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
        regkey.SetValue("Locked", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
        regkey.SetValue("NoBandCustomize", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
        regkey.SetValue("NoToolbarCustomize", 0)
        regkey.Close()

        ' The boxes are cleared only after the writes, so the page now matches the stored values
        ' and a later Apply writes the same eight numbers again.
        t1.CheckState = Windows.Forms.CheckState.Unchecked
        t2.CheckState = Windows.Forms.CheckState.Unchecked
        t3.CheckState = Windows.Forms.CheckState.Unchecked
        t4.CheckState = Windows.Forms.CheckState.Unchecked
        t5.CheckState = Windows.Forms.CheckState.Unchecked
        t6.CheckState = Windows.Forms.CheckState.Unchecked
        t7.CheckState = Windows.Forms.CheckState.Unchecked
        t8.CheckState = Windows.Forms.CheckState.Unchecked

        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Toggles AdvancedTab, using the button's caption as the only record of the current state. A
    ''' caption of "Hide" writes 1 and changes the caption to "Show". Any other caption writes 0 and
    ''' changes it to "Hide". So two clicks starting from "Hide" write 1 and then 0.
    ''' </summary>
    Private Sub adv_Click(ByVal sender As Object, ByVal e As EventArgs) Handles adv.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        ' The key is opened before the If because both branches write to it and both close it.
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)

        ' The test is an exact match on the caption text, so any caption other than "Hide" takes
        ' the branch that writes 0.
        If adv.Text = "Hide" Then
            regkey.SetValue("AdvancedTab", 1)
            adv.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("AdvancedTab", 0)
            adv.Text = "Hide"
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' The same caption-driven toggle as adv_Click, for ConnectionsTab in the same Control Panel
    ''' key. Each button keeps its own state in its own caption, so the three buttons toggle
    ''' independently.
    ''' </summary>
    Private Sub con_Click(ByVal sender As Object, ByVal e As EventArgs) Handles con.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)

        If con.Text = "Hide" Then
            regkey.SetValue("ConnectionsTab", 1)
            con.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("ConnectionsTab", 0)
            con.Text = "Hide"
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' The same toggle for ContentTab. Starting from "Hide", the first click writes 1 and shows
    ''' "Show", and the next writes 0.
    ''' </summary>
    Private Sub cont_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cont.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)

        If cont.Text = "Hide" Then
            regkey.SetValue("ContentTab", 1)
            cont.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("ContentTab", 0)
            cont.Text = "Hide"
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Brings the Welcome page to the front and makes its link alone bold. The publisher's logo and
    ''' name lead here too, since that page shows the author and the publisher.
    ''' </summary>
    Private Sub Welcome_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles Welcome.LinkClicked, PictureBox35.Click, LinkLabel47.LinkClicked
        ' BringToFront moves this panel to the top of its container's z-order, so it covers the
        ' page shown before wherever the two overlap.
        welcomepanel.BringToFront()
        ' New Font(existing, style) copies the current font and changes only its style, keeping
        ' family and size. All five links are reset on every click, so no record of the previously
        ' shown page is needed.
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Bold)
        Toolbar.Font = New System.Drawing.Font(Toolbar.Font, FontStyle.Regular)
        Control.Font = New System.Drawing.Font(Control.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Settings.Font = New System.Drawing.Font(Settings.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Brings the Toolbar page to the front and makes its link alone bold.
    ''' </summary>
    Private Sub Toolbar_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles Toolbar.LinkClicked
        ToolPanel.BringToFront()
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        Toolbar.Font = New System.Drawing.Font(Toolbar.Font, FontStyle.Bold)
        Control.Font = New System.Drawing.Font(Control.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Settings.Font = New System.Drawing.Font(Settings.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Brings the Control Panel page to the front and makes its link alone bold.
    ''' </summary>
    Private Sub Control_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles Control.LinkClicked
        ControlPanel.BringToFront()
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        Toolbar.Font = New System.Drawing.Font(Toolbar.Font, FontStyle.Regular)
        Control.Font = New System.Drawing.Font(Control.Font, FontStyle.Bold)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Settings.Font = New System.Drawing.Font(Settings.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Brings the Restrictions page to the front and makes its link alone bold.
    ''' </summary>
    Private Sub Restrictions_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles Restrictions.LinkClicked
        ' The panel names do not follow the link names: Restrictions pairs with Respanel, Toolbar
        ' with ToolPanel and Settings with settingspanel. Match each page by this pairing, not by
        ' spelling.
        Respanel.BringToFront()
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        Toolbar.Font = New System.Drawing.Font(Toolbar.Font, FontStyle.Regular)
        Control.Font = New System.Drawing.Font(Control.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Bold)
        Settings.Font = New System.Drawing.Font(Settings.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Brings the Settings page to the front and makes its link alone bold.
    ''' </summary>
    Private Sub Settings_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles Settings.LinkClicked
        settingspanel.BringToFront()
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        Toolbar.Font = New System.Drawing.Font(Toolbar.Font, FontStyle.Regular)
        Control.Font = New System.Drawing.Font(Control.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Settings.Font = New System.Drawing.Font(Settings.Font, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Writes the six Settings boxes, the window title and the download directory. As in
    ''' tApply_Click, an unticked box writes the other value, and set1 and set5 write 0 when ticked.
    ''' </summary>
    Private Sub sApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sApply.Click
        ' Each of the six blocks uses the same create-then-reopen order as tApply_Click. Reopening
        ' the full path before CreateSubKey has run could return Nothing.
        If set1.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("ShowCompatibilityViewButton", 0)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("ShowCompatibilityViewButton", 1)
            regkey.Close()
        End If

        If set2.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
            regkey.SetValue("NoNavBar", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
            regkey.SetValue("NoNavBar", 0)
            regkey.Close()
        End If

        If set3.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Activities")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
            regkey.SetValue("NoActivities", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Activities")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
            regkey.SetValue("NoActivities", 0)
            regkey.Close()
        End If

        ' set4 and set6 both write into Safety\PrivacIE, under different value names, so neither
        ' overwrites the other.
        If set4.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            regkey.SetValue("DisableToolbars", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            regkey.SetValue("DisableToolbars", 0)
            regkey.Close()
        End If

        ' Example: with set5 and set6 both ticked, this writes EnableInPrivateBrowsing 0 and the
        ' next block writes DisableInPrivateBlocking 1. With both clear, the results are 1 and 0.
        If set5.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Privacy")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
            regkey.SetValue("EnableInPrivateBrowsing", 0)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Privacy")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
            regkey.SetValue("EnableInPrivateBrowsing", 1)
            regkey.Close()
        End If

        If set6.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            regkey.SetValue("DisableInPrivateBlocking", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            regkey.SetValue("DisableInPrivateBlocking", 0)
            regkey.Close()
        End If

        ' The title is written on every Apply, whatever the box holds, as a string value under the
        ' browser's own Main key, not under the Policies tree. An empty box stores an empty
        ' string.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
        regkey.SetValue("Window Title", Title.Text)
        regkey.Close()

        ' "Default" is what Form1_Load and Button1_Click show for no value, so it removes the value
        ' rather than naming a folder. DeleteValue throws where the value is absent.
        If DownDir.Text = "Default" Then
            Try
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                ' The reopen below only works because CreateSubKey has ensured the parent key
                ' exists. When DeleteValue throws, the empty Catch absorbs it and Apply continues
                ' to the message.
                regkey.CreateSubKey("Microsoft\Internet Explorer")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
                regkey.DeleteValue("Download Directory")
                regkey.Close()
            Catch ex As Exception

            End Try
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Internet Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
            ' Any text other than Default is stored exactly as typed. Nothing checks that it names
            ' an existing folder, so typed text is treated the same as a Browse pick.
            regkey.SetValue("Download Directory", DownDir.Text)
            regkey.Close()
        End If

        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Does what the Settings part of Button1_Click does, without launching the reset dialog.
    ''' </summary>
    Private Sub sReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sReset.Click
        ' Writes the six values that sApply_Click writes with every box clear: for example,
        ' ShowCompatibilityViewButton 1, NoNavBar 0 and EnableInPrivateBrowsing 1. Each value gets
        ' its own create-and-reopen block.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
        regkey.SetValue("ShowCompatibilityViewButton", 1)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
        regkey.SetValue("NoNavBar", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Activities")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
        regkey.SetValue("NoActivities", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
        regkey.SetValue("DisableToolbars", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Privacy")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
        regkey.SetValue("EnableInPrivateBrowsing", 1)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
        regkey.SetValue("DisableInPrivateBlocking", 0)
        regkey.Close()

        ' Takes the same path as sApply_Click does when DownDir reads Default. An absent value
        ' makes DeleteValue throw, and the empty Catch ignores it.
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Internet Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
            regkey.DeleteValue("Download Directory")
            regkey.Close()
        Catch ex As Exception

        End Try
        ' The box is set to Default whether or not the delete succeeded, so a later Apply tries
        ' the delete again instead of writing a folder.
        DownDir.Text = "Default"

        ' The box and the registry get the same literal, so a later Apply writes the identical
        ' title again.
        Title.Text = "Windows Internet Explorer"
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
        regkey.SetValue("Window Title", "Windows Internet Explorer")
        regkey.Close()

        ' Cleared after the writes so that the page shows the state just stored, and a following
        ' Apply reproduces the same six numbers.
        set1.CheckState = Windows.Forms.CheckState.Unchecked
        set2.CheckState = Windows.Forms.CheckState.Unchecked
        set3.CheckState = Windows.Forms.CheckState.Unchecked
        set4.CheckState = Windows.Forms.CheckState.Unchecked
        set5.CheckState = Windows.Forms.CheckState.Unchecked
        set6.CheckState = Windows.Forms.CheckState.Unchecked

        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Shows the picked folder in DownDir; nothing is written until Apply.
    ''' </summary>
    Private Sub Browse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Browse.Click
        ' If the dialog is cancelled or closed, ShowDialog returns something other than OK and
        ' DownDir keeps its previous text.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DownDir.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

End Class
