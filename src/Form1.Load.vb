' Fills the form's check boxes and labels from Internet Explorer policy values in the per-user
' registry when the form loads, with one read from the machine-wide hive. Settings are read in
' groups. Each group opens its keys into the shared regkey member and copies values into an
' Integer or String array whose index matches the control number. It then maps each value to
' Checked or Unchecked, or to a Show or Hide label. Most groups have their own Try, so a failure
' resets only that group's controls, but the configuration group sets its boxes once, after all of
' its Try blocks. The method only reads values and ends by bringing the welcome panel forward with
' its heading in bold.
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles MyBase.Load ties this to the form's Load event, so every control state set below is
    ''' in place before the form is first shown.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dim x(n) gives indices 0 to n; index 0 is left unused so index k lines up with the
        ' control numbered k. These arrays are Integer, so a stored value that is not numeric throws
        ' InvalidCastException into that group's Catch.
        Dim toolbarnum(8), extnum(10), settingsnum(6), advancednum(11), restnum(8), tabnum(8), contnum(10) As Integer
        ' Values kept as text are later compared with "no"; a value missing from the registry
        ' stays Nothing, which never equals "no", so those boxes stay unticked.
        Dim strval(3), strval2(3) As String
        Dim wintitle As String

        'toolbar
        'disable dev tools
        Try
            ' Passing True opens the key for writing; if that access is refused the open throws
            ' and lands in the Catch.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
            ' GetValue returns Nothing for a missing value, and assigning Nothing to an Integer
            ' gives 0. A missing key makes OpenSubKey return Nothing, and ?. then reads Nothing
            ' too, so each box shows its own value whichever of the other keys exist.
            toolbarnum(1) = regkey?.GetValue("Disabled")
            'IF NO COMMAND BAR IS 0
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            ' If(a, b) returns b only when a is Nothing, so a stored 0 is kept as 0 rather than
            ' replaced by the fallback.
            toolbarnum(2) = If(regkey?.GetValue("CommandBarEnabled"), 1)
            'if display status bar is 0
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            toolbarnum(3) = If(regkey?.GetValue("StatusBarWeb"), 1)
            'tooblarlock
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
            ' Locked has no fallback, so an absent value becomes 0 and t4 stays unticked; only a
            ' stored 1 ticks it.
            toolbarnum(4) = regkey?.GetValue("Locked")
            'NOBANDCUSTOMIZE
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            toolbarnum(5) = regkey?.GetValue("NoBandCustomize")
            'NOTOOLBARCUSTOMIZE
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            toolbarnum(6) = regkey?.GetValue("NoToolbarCustomize")
            'Text OPTIONS
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            toolbarnum(7) = If(regkey?.GetValue("TextOption"), 1)
            'SmallIcons
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            toolbarnum(8) = If(regkey?.GetValue("SmallIcons"), 1)
            ' Tests compare against exactly 1, so any other stored number, such as 2, leaves t1
            ' unticked just like an absent value.
            If toolbarnum(1) = 1 Then
                t1.CheckState = CheckState.Checked
            Else
                t1.CheckState = CheckState.Unchecked
            End If

            ' Boxes tested against 0 (t2, t3, t7, t8) read a missing value as 1, so they come up
            ' unticked when the policy is absent.
            If toolbarnum(2) = 0 Then
                t2.CheckState = CheckState.Checked
            Else
                t2.CheckState = CheckState.Unchecked
            End If

            If toolbarnum(3) = 0 Then
                t3.CheckState = CheckState.Checked
            Else
                t3.CheckState = CheckState.Unchecked
            End If

            If toolbarnum(4) = 1 Then
                t4.CheckState = CheckState.Checked
            Else
                t4.CheckState = CheckState.Unchecked
            End If

            If toolbarnum(5) = 1 Then
                t5.CheckState = CheckState.Checked
            Else
                t5.CheckState = CheckState.Unchecked
            End If
            If toolbarnum(6) = 1 Then
                t6.CheckState = CheckState.Checked
            Else
                t6.CheckState = CheckState.Unchecked
            End If

            If toolbarnum(7) = 0 Then
                t7.CheckState = CheckState.Checked
            Else
                t7.CheckState = CheckState.Unchecked
            End If
            If toolbarnum(8) = 0 Then
                t8.CheckState = CheckState.Checked
            Else
                t8.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            ' Every read in this group runs before any box is set, so a single failure, such as a
            ' refused write open on one key, skips all eight assignments and this handler unticks
            ' every box, including those whose values were read.
            t1.CheckState = CheckState.Unchecked
            t2.CheckState = CheckState.Unchecked
            t3.CheckState = CheckState.Unchecked
            t4.CheckState = CheckState.Unchecked
            t5.CheckState = CheckState.Unchecked
            t6.CheckState = CheckState.Unchecked
            t7.CheckState = CheckState.Unchecked
            t8.CheckState = CheckState.Unchecked
        End Try

        'control panel
        'DisableCompatibilityViewButton
        Try
            ' All five reads in this group go through ?., so a missing key alone does not reach
            ' the Catch; only a refused open or a non-numeric value does.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            settingsnum(1) = If(regkey?.GetValue("ShowCompatibilityViewButton"), 1)
            'HIDE NAV BAR
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
            settingsnum(2) = regkey?.GetValue("NoNavBar")
            'DISABLE ACTIVITIES
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
            settingsnum(3) = regkey?.GetValue("NoActivities")
            'disable toolbars and extensions when InPrivate Browsing starts
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            settingsnum(4) = regkey?.GetValue("DisableToolbars")
            'HIDE proxy
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            settingsnum(5) = regkey?.GetValue("Proxy")
            ' set1 ticks when ShowCompatibilityViewButton is 0; an absent value reads as 1, the
            ' button shown.
            If settingsnum(1) = 0 Then
                set1.CheckState = CheckState.Checked
            Else
                set1.CheckState = CheckState.Unchecked
            End If

            ' set2 to set4 tick only for a stored 1; absent values convert to 0 and leave them
            ' unticked.
            If settingsnum(2) = 1 Then
                set2.CheckState = CheckState.Checked
            Else
                set2.CheckState = CheckState.Unchecked
            End If

            If settingsnum(3) = 1 Then
                set3.CheckState = CheckState.Checked
            Else
                set3.CheckState = CheckState.Unchecked
            End If

            If settingsnum(4) = 1 Then
                set4.CheckState = CheckState.Checked
            Else
                set4.CheckState = CheckState.Unchecked
            End If

        Catch ex As Exception

            DownDir.Text = "Default"
            Title.Text = "Windows Internet Explorer"
            set1.CheckState = CheckState.Unchecked
            set2.CheckState = CheckState.Unchecked
            set3.CheckState = CheckState.Unchecked
            set4.CheckState = CheckState.Unchecked

        End Try


        'settings
        'disable private
        Try
            ' No ?. here: when the Privacy key is missing, OpenSubKey gives Nothing and the
            ' GetValue call throws NullReferenceException, which the Catch turns into an unticked
            ' set5.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
            settingsnum(5) = regkey.GetValue("EnableInPrivateBrowsing")

            ' A stored 0 ticks set5; with the key present but EnableInPrivateBrowsing absent,
            ' Nothing converts to 0 and ticks it as well.
            If settingsnum(5) = 0 Then
                set5.CheckState = CheckState.Checked
            Else
                set5.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            set5.CheckState = CheckState.Unchecked
        End Try

        'disable filter

        Try
            ' Same pattern as set5 but ticking on 1: a stored DisableInPrivateBlocking of 1 ticks
            ' set6, while a missing key throws into the Catch and unticks it.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            settingsnum(6) = regkey.GetValue("DisableInPrivateBlocking")

            If settingsnum(6) = 1 Then
                set6.CheckState = CheckState.Checked
            Else
                set6.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            set6.CheckState = CheckState.Unchecked
        End Try


        'title
        Try
            ' The title and download folder come from the ordinary Internet Explorer settings keys
            ' rather than the Policies branch used by the other groups.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
            wintitle = regkey.GetValue("Window Title")
            ' In Visual Basic, = treats a Nothing string as empty, so both an absent value and an
            ' empty one fall back to the default title.
            If wintitle = "" Then
                Title.Text = "Windows Internet Explorer"
            Else
                Title.Text = wintitle
            End If
        Catch ex As Exception
            Title.Text = "Windows Internet Explorer"
        End Try


        'Download directory
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
            ' The two-argument GetValue returns "Default" when the value is absent, so the Catch's
            ' "Default" is reached only when the key is missing or cannot be opened for writing.
            DownDir.Text = regkey.GetValue("Download Directory", "Default")
            regkey.Close()
        Catch ex As Exception

            DownDir.Text = "Default"

        End Try

        'restrictions
        'Extensions
        Try
            ' One Try covers all reads in this group across seven keys. A missing key reads as
            ' missing values through ?., so it does not skip the reads of the others.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            extnum(1) = regkey?.GetValue("NoExtensionManagement")
            'EXCLUDE BRANDING
            extnum(2) = regkey?.GetValue("NoExternalBranding")

            ' The Control Panel key supplies three values: Advanced drives r3, FormSuggest feeds
            ' r7 and Connwiz Admin Lock drives r6, so the array index, not the order of reading,
            ' ties each value to its box.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            extnum(3) = regkey?.GetValue("Advanced")
            extnum(7) = regkey?.GetValue("FormSuggest")
            'Form Advanced
            'Info
            extnum(6) = regkey?.GetValue("Connwiz Admin Lock")
            'connection settings locked
            'restrict open last session
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
            extnum(4) = regkey?.GetValue("NoReopenLastSession")
            'don't allow changing of search provider
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
            extnum(5) = regkey?.GetValue("NoChangeDefaultSearchProvider")
            'Form Suggestion was Y/n Do you want to turn on formsuggest
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' Assigning the Object from GetValue to a String keeps text as it is and turns a
            ' stored number into its digits, so a DWORD here never matches "no".
            strval2(1) = regkey?.GetValue("Use FormSuggest")
            'url Suggestion was Y/n Do you want to turn on Suggestion
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
            strval2(2) = regkey?.GetValue("AutoSuggest")
            'disable tabbed browsing
            regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
            ' The only read from the machine-wide hive. If the process lacks write access to this
            ' key, the open throws here, after every other read but before any box is set, so the
            ' Catch unticks every r box.
            extnum(10) = If(regkey?.GetValue("Enabled"), 1)
            ' Each numeric box below ticks only for an exact stored 1.
            If extnum(1) = 1 Then
                r1.CheckState = CheckState.Checked
            Else
                r1.CheckState = CheckState.Unchecked
            End If

            If extnum(2) = 1 Then
                r2.CheckState = CheckState.Checked
            Else
                r2.CheckState = CheckState.Unchecked
            End If
            If extnum(3) = 1 Then
                r3.CheckState = CheckState.Checked
            Else
                r3.CheckState = CheckState.Unchecked

            End If

            If extnum(4) = 1 Then
                r4.CheckState = CheckState.Checked
            Else
                r4.CheckState = CheckState.Unchecked
            End If
            If extnum(5) = 1 Then
                r5.CheckState = CheckState.Checked
            Else
                r5.CheckState = CheckState.Unchecked
            End If
            If extnum(6) = 1 Then
                r6.CheckState = CheckState.Checked
            Else
                r6.CheckState = CheckState.Unchecked
            End If
            ' r7 needs both conditions: FormSuggest equal to 1 and Use FormSuggest stored as the
            ' text "no"; for example 1 with "yes", or 1 with the value absent, leaves it unticked.
            If extnum(7) = 1 And strval2(1) = "no" Then
                r7.CheckState = CheckState.Checked
            Else
                r7.CheckState = CheckState.Unchecked
            End If

            ' r9 ticks only for the exact text "no"; an absent AutoSuggest (Nothing) or any other
            ' text leaves it unticked.
            If strval2(2) = "no" Then
                r9.CheckState = CheckState.Checked
            Else
                r9.CheckState = CheckState.Unchecked
            End If
            ' Tabbed browsing counts as disabled when Enabled is 0; a missing value reads as 1.
            If extnum(10) = 0 Then
                r10.CheckState = CheckState.Checked
            Else
                r10.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            ' The handler resets the nine boxes this group sets: r1 to r7, r9 and r10.
            r1.CheckState = CheckState.Unchecked
            r2.CheckState = CheckState.Unchecked
            r3.CheckState = CheckState.Unchecked
            r4.CheckState = CheckState.Unchecked
            r5.CheckState = CheckState.Unchecked
            r6.CheckState = CheckState.Unchecked
            r7.CheckState = CheckState.Unchecked
            r9.CheckState = CheckState.Unchecked
            r10.CheckState = CheckState.Unchecked

        End Try
        'configuration assistance
        'Check for updates is disabled
        Try
            ' NoUpdateCheck and UseClearType share the Main policy key; a missing key throws at
            ' the first read, so strval(2) also stays Nothing and ca8 ends up unticked in the
            ' checks further down.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            advancednum(1) = regkey.GetValue("NoUpdateCheck")

            strval(2) = regkey.GetValue("UseClearType")
        Catch ex As Exception
            ca1.CheckState = CheckState.Unchecked
            ca8.CheckState = CheckState.Unchecked
        End Try

        'DISABLE RIED for customizations
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            ' A missing Control Panel key throws here and leaves advancednum(2) at 0, which the
            ' later check maps to an unticked ca2.
            advancednum(2) = regkey.GetValue("DisableRIED")

        Catch ex As Exception

            ca2.CheckState = CheckState.Unchecked
        End Try


        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", True)
            ' Because of ?. and the fallback, neither a missing key nor a missing value throws
            ' here; this Catch runs only on a refused open or non-numeric data.
            advancednum(3) = If(regkey?.GetValue("Persistent"), 1)

        Catch ex As Exception
            ca3.CheckState = CheckState.Unchecked
        End Try

        'display inline
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' Display Inline Images is kept as text; ca4 ticks later only when it is exactly "no".
            strval(1) = regkey.GetValue("Display Inline Images")
        Catch ex As Exception
            ca4.CheckState = CheckState.Unchecked
        End Try

        'caret browsing
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
            ' A stored EnableOnStartup of 1 ticks ca7 later; a missing key throws and leaves the
            ' default 0.
            advancednum(7) = regkey.GetValue("EnableOnStartup")

        Catch ex As Exception

            ca7.CheckState = CheckState.Unchecked

        End Try

        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Internet Settings", True)
            ' Any non-zero SecureProtocols value leaves ca9 unticked; only a stored 0 ticks it.
            advancednum(9) = If(regkey?.GetValue("SecureProtocols"), 1)
        Catch ex As Exception

            ca9.CheckState = CheckState.Unchecked
        End Try


        ' These checks run after all the Try blocks above, so they replace whatever those Catch
        ' branches set. A NoUpdateCheck that could not be read stays 0, which ticks ca1; ca3 and
        ' ca9 read a missing value as 1, which leaves them unticked.
        If advancednum(1) = 0 Then
            ca1.CheckState = CheckState.Checked
        Else
            ca1.CheckState = CheckState.Unchecked
        End If

        ' ca2 and ca7 tick on a stored 1; a value that was never read stays 0 and leaves them
        ' unticked.
        If advancednum(2) = 1 Then
            ca2.CheckState = CheckState.Checked
        Else
            ca2.CheckState = CheckState.Unchecked
        End If

        If advancednum(3) = 0 Then
            ca3.CheckState = CheckState.Checked
        Else
            ca3.CheckState = CheckState.Unchecked
        End If

        ' ca4 and ca8 compare Strings, so a missing value (Nothing) never equals "no" and leaves
        ' the box unticked.
        If strval(1) = "no" Then
            ca4.CheckState = CheckState.Checked
        Else
            ca4.CheckState = CheckState.Unchecked
        End If
        If advancednum(7) = 1 Then
            ca7.CheckState = CheckState.Checked
        Else
            ca7.CheckState = CheckState.Unchecked
        End If
        If strval(2) = "no" Then
            ca8.CheckState = CheckState.Checked
        Else
            ca8.CheckState = CheckState.Unchecked
        End If
        If advancednum(9) = 0 Then
            ca9.CheckState = CheckState.Checked
        Else
            ca9.CheckState = CheckState.Unchecked
        End If


        'browser menu options
        Try
            ' All eight menu restrictions come from one key with no ?., so a missing Restrictions
            ' key throws at the first read and the Catch unticks every bm box; a single absent
            ' value just converts to 0.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            restnum(1) = regkey.GetValue("NoBrowserOptions")
            restnum(2) = regkey.GetValue("NoBrowserSaveAs")

            restnum(3) = regkey.GetValue("NoBrowserContextMenu")
            restnum(4) = regkey.GetValue("NoOpeninNewWnd")
            restnum(5) = regkey.GetValue("NoViewSource")
            restnum(6) = regkey.GetValue("NoPrinting")
            restnum(7) = regkey.GetValue("NoTheaterMode")
            restnum(8) = regkey.GetValue("NoFavorites")

            ' Each bm box ticks only for a stored 1, so for example NoPrinting = 1 ticks bm6.
            If restnum(1) = 1 Then
                bm1.CheckState = CheckState.Checked
            Else
                bm1.CheckState = CheckState.Unchecked
            End If
            If restnum(2) = 1 Then
                bm2.CheckState = CheckState.Checked
            Else
                bm2.CheckState = CheckState.Unchecked
            End If

            If restnum(3) = 1 Then
                bm3.CheckState = CheckState.Checked
            Else
                bm3.CheckState = CheckState.Unchecked
            End If

            If restnum(4) = 1 Then
                bm4.CheckState = CheckState.Checked
            Else
                bm4.CheckState = CheckState.Unchecked
            End If

            If restnum(5) = 1 Then
                bm5.CheckState = CheckState.Checked
            Else
                bm5.CheckState = CheckState.Unchecked
            End If
            If restnum(6) = 1 Then
                bm6.CheckState = CheckState.Checked
            Else
                bm6.CheckState = CheckState.Unchecked
            End If

            If restnum(7) = 1 Then
                bm7.CheckState = CheckState.Checked
            Else
                bm7.CheckState = CheckState.Unchecked
            End If
            If restnum(8) = 1 Then
                bm8.CheckState = CheckState.Checked
            Else
                bm8.CheckState = CheckState.Unchecked
            End If

        Catch ex As Exception
            bm1.CheckState = CheckState.Unchecked
            bm2.CheckState = CheckState.Unchecked
            bm3.CheckState = CheckState.Unchecked
            bm4.CheckState = CheckState.Unchecked
            bm5.CheckState = CheckState.Unchecked
            bm6.CheckState = CheckState.Unchecked

            bm7.CheckState = CheckState.Unchecked
            bm8.CheckState = CheckState.Unchecked

        End Try

        'changeviewsscreen
        'advanced tab
        Try
            ' The seven tab values share one Control Panel key and are all read before any label
            ' is set, so one failure, such as a missing key, sends every label to "Hide".
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            tabnum(1) = regkey.GetValue("AdvancedTab")
            tabnum(2) = regkey.GetValue("ConnectionsTab")
            tabnum(3) = regkey.GetValue("ContentTab")
            tabnum(4) = regkey.GetValue("GeneralTab")
            tabnum(5) = regkey.GetValue("PrivacyTab")
            tabnum(6) = regkey.GetValue("ProgramsTab")
            tabnum(7) = regkey.GetValue("SecurityTab")
            ' A label reads "Show" when the stored value is 1, and "Hide" for 0, any other number
            ' or an absent value.
            If tabnum(1) = 1 Then
                adv.Text = "Show"
            Else
                adv.Text = "Hide"
            End If

            If tabnum(2) = 1 Then
                con.Text = "Show"
            Else
                con.Text = "Hide"

            End If
            If tabnum(3) = 1 Then
                cont.Text = "Show"
            Else
                cont.Text = "Hide"

            End If

            If tabnum(4) = 1 Then
                gen.Text = "Show"
            Else
                gen.Text = "Hide"

            End If
            If tabnum(5) = 1 Then
                pri.Text = "Show"
            Else
                pri.Text = "Hide"

            End If
            If tabnum(6) = 1 Then
                pro.Text = "Show"
            Else
                pro.Text = "Hide"

            End If
            If tabnum(7) = 1 Then
                sec.Text = "Show"
            Else
                sec.Text = "Hide"


            End If
        Catch ex As Exception


            ' "Hide" is the same label the checks above give an unset value, so a failed read
            ' shows what all-absent values would show.
            adv.Text = "Hide"
            con.Text = "Hide"
            cont.Text = "Hide"
            gen.Text = "Hide"
            pri.Text = "Hide"
            pro.Text = "Hide"
            sec.Text = "Hide"

        End Try
        ' This open sits outside the Try below, so an exception from it, such as refused write
        ' access, is not handled by that Catch and leaves Form1_Load before the welcome panel and
        ' fonts are set. A missing key returns Nothing instead, which makes the first GetValue
        ' throw inside the Try.
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)

        Try

            ' The ten values are read in reverse index order, all before any box is set; with the
            ' key missing, the first read throws and the Catch unticks rs1 to rs10.
            contnum(10) = regkey.GetValue("Ratings")
            contnum(9) = regkey.GetValue("Languages")
            contnum(8) = regkey.GetValue("Fonts")
            contnum(7) = regkey.GetValue("Connection Settings")
            contnum(6) = regkey.GetValue("Colors")
            contnum(5) = regkey.GetValue("Certificates")
            contnum(4) = regkey.GetValue("CalendarContact")
            contnum(3) = regkey.GetValue("Cache")
            contnum(2) = regkey.GetValue("Autoconfig")
            contnum(1) = regkey.GetValue("Accessibility")
            ' rs1 ticks when Accessibility is 1, rs10 when Ratings is 1, and each box between
            ' follows its own index.
            If contnum(1) = 1 Then
                rs1.CheckState = CheckState.Checked
            Else
                rs1.CheckState = CheckState.Unchecked

            End If
            If contnum(2) = 1 Then
                rs2.CheckState = CheckState.Checked
            Else
                rs2.CheckState = CheckState.Unchecked

            End If
            If contnum(3) = 1 Then
                rs3.CheckState = CheckState.Checked
            Else
                rs3.CheckState = CheckState.Unchecked

            End If
            If contnum(4) = 1 Then
                rs4.CheckState = CheckState.Checked
            Else
                rs4.CheckState = CheckState.Unchecked

            End If

            If contnum(5) = 1 Then
                rs5.CheckState = CheckState.Checked
            Else
                rs5.CheckState = CheckState.Unchecked

            End If
            If contnum(6) = 1 Then
                rs6.CheckState = CheckState.Checked
            Else
                rs6.CheckState = CheckState.Unchecked

            End If
            If contnum(7) = 1 Then
                rs7.CheckState = CheckState.Checked
            Else
                rs7.CheckState = CheckState.Unchecked

            End If
            If contnum(8) = 1 Then
                rs8.CheckState = CheckState.Checked
            Else
                rs8.CheckState = CheckState.Unchecked

            End If
            If contnum(9) = 1 Then
                rs9.CheckState = CheckState.Checked
            Else
                rs9.CheckState = CheckState.Unchecked

            End If
            If contnum(10) = 1 Then
                rs10.CheckState = CheckState.Checked
            Else
                rs10.CheckState = CheckState.Unchecked

            End If
        Catch ex As Exception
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
        End Try
        ' Runs after all the groups, so a group that failed still leaves the form on the welcome
        ' panel.
        welcomepanel.BringToFront()
        ' New Font(existing, style) copies the current font with only the style changed; Welcome
        ' becomes bold while Toolbar, Control, Restrictions and Settings are set to regular, so
        ' only the welcome entry stands out.
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Bold)

        Toolbar.Font = New System.Drawing.Font(Toolbar.Font, FontStyle.Regular)

        Control.Font = New System.Drawing.Font(Control.Font, FontStyle.Regular)

        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)

        Settings.Font = New System.Drawing.Font(Settings.Font, FontStyle.Regular)


    End Sub

End Class
