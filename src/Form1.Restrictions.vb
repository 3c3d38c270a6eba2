' Mirrors checkbox states on the form into Internet Explorer policy values in the registry, with
' an apply and a reset handler for each of two checkbox groups. Each write follows the same steps
' on the form's shared regkey field: open Software for writing, create the policy subkey path if
' it is absent, reopen that full path for writing, set or delete one value, then close it. The r
' group writes mostly under HKEY_CURRENT_USER, plus one machine-wide value under
' HKEY_LOCAL_MACHINE, while the bm group writes only per-user values under the Restrictions key.
' Both reset handlers run their registry writes before unchecking the boxes, so the form shows the
' cleared state only once those writes have run.
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each checkbox maps to one policy value. Checked writes the integer 1 and unchecked writes 0,
    ''' so an explicit 0 is stored rather than the value being removed. SetValue stores an Int32 as
    ''' REG_DWORD. Writes run in a fixed order from r1 to r10. An exception from any write outside a
    ''' Try ends the handler at that point, and the values for the later checkboxes keep whatever
    ''' they held before.
    ''' </summary>
    Private Sub rApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rApply.Click
        If r1.Checked = True Then
            ' CreateSubKey on the writable Software key creates every missing level of the policy
            ' path, or just opens it if it already exists, so the OpenSubKey two lines down finds
            ' the key. The handle that CreateSubKey returns is not kept.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            ' The second argument True asks for a writable handle, which SetValue needs; on a
            ' read-only handle SetValue throws UnauthorizedAccessException. Assigning to regkey
            ' replaces the Software handle, so the Close that follows applies to this policy key.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoExtensionManagement", 1)
            regkey.Close()
        Else
            ' Same key and value name as the checked branch; only the data differs, 0 instead of
            ' 1.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoExtensionManagement", 0)
            regkey.Close()
        End If

        ' r2 controls NoExternalBranding in the same Restrictions key as r1, through the same
        ' create-then-reopen sequence.
        If r2.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoExternalBranding", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoExternalBranding", 0)
            regkey.Close()
        End If

        ' r3, r6 and the DWORD half of r7 all write under Control Panel. Each block reopens the
        ' key on its own, so their relative order does not change the stored result.
        If r3.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Advanced", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Advanced", 0)
            regkey.Close()
        End If

        ' r4 writes into the Recovery key, which is created on first use like the others.
        If r4.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Recovery")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
            regkey.SetValue("NoReopenLastSession", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Recovery")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
            regkey.SetValue("NoReopenLastSession", 0)
            regkey.Close()
        End If

        ' This path sits two levels below Internet Explorer. One CreateSubKey call builds both
        ' Infodelivery and its Restrictions child when neither exists.
        If r5.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
            regkey.SetValue("NoChangeDefaultSearchProvider", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
            regkey.SetValue("NoChangeDefaultSearchProvider", 0)
            regkey.Close()
        End If

        ' The value name contains spaces, which registry value names allow. rReset writes the same
        ' name, and the spelling must match exactly there for the reset to overwrite this value
        ' rather than create a second one.
        If r6.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Connwiz Admin Lock", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Connwiz Admin Lock", 0)
            regkey.Close()
        End If

        ' r7 sets two values in two keys: the DWORD FormSuggest=1 under Control Panel and the
        ' string "Use FormSuggest"="no" under Main. Unchecking undoes them in different ways: the
        ' DWORD becomes 0, but the string value is deleted.
        If r7.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("FormSuggest", 1)
            regkey.Close()

            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' A String argument makes SetValue store REG_SZ, unlike the integer values written
            ' everywhere else.
            regkey.SetValue("Use FormSuggest", "no")
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("FormSuggest", 0)
            regkey.Close()

            ' DeleteValue with only a name throws when the value is absent, for example when r7
            ' was never applied while checked. The empty Catch treats that case as already
            ' cleared, so the handler moves on to r9.
            Try
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
                regkey.DeleteValue("Use FormSuggest")
                regkey.Close()
            Catch ex As Exception

            End Try
        End If

        ' r9 writes under the Windows Explorer policy path rather than Internet Explorer's, and it
        ' has no integer form: checked stores the string "no" and unchecked deletes the value.
        If r9.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
            regkey.SetValue("AutoSuggest", "no")
            regkey.Close()
        Else
            ' This uses the same deletion guard as r7: a missing AutoSuggest value raises inside
            ' the Try and is ignored.
            Try
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
                regkey.DeleteValue("AutoSuggest")
                regkey.Close()
            Catch ex As Exception

            End Try
        End If

        ' The whole r10 block sits inside one Try. A failure at any of its four steps shows the
        ' message in the Catch, and the handler then goes on to its closing message instead of
        ' ending.
        Try
            ' r10 is inverted compared with every other box: checked stores Enabled=0 and
            ' unchecked stores Enabled=1. For example, ticking r10 and pressing rApply leaves
            ' TabbedBrowsing\Enabled at 0.
            If r10.Checked = True Then
                ' Opening HKEY_LOCAL_MACHINE\Software for writing needs administrator rights.
                ' Without them this call throws, and the Catch tells the user.
                regkey = Registry.LocalMachine.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
                regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
                regkey.SetValue("Enabled", 0)
                regkey.Close()
            Else
                regkey = Registry.LocalMachine.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
                regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
                regkey.SetValue("Enabled", 1)
                regkey.Close()
            End If
        Catch ex As Exception
            ' ex.Message is appended so that the user sees the underlying reason, such as a
            ' registry access denial.
            MsgBox("Turn off Tabbed Browsing applies to every user and could not be changed: " & ex.Message)
        End Try
        ' Reached when every unguarded write above succeeded.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Clears every value the r group can set, plus ResetWebSettings, which rApply never writes.
    ''' "Cleared" follows what rApply writes for an unchecked box: 0 for the DWORD values, deletion
    ''' for the two string values, and 1 for the machine-wide Enabled.
    ''' </summary>
    Private Sub rReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rReset.Click
        ' The machine-wide tabbed browsing value is written first. If the process lacks the rights
        ' to open HKEY_LOCAL_MACHINE for writing, the user is told and the per-user resets below
        ' still run.
        Try
            regkey = Registry.LocalMachine.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
            regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
            regkey.SetValue("Enabled", 1)
            regkey.Close()
        Catch ex As Exception
            MsgBox("Turn off Tabbed Browsing applies to every user and could not be changed: " & ex.Message)
        End Try

        ' The AutoSuggest deletion is guarded like rApply's r9 branch, so an absent value is
        ' ignored.
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
            regkey.DeleteValue("AutoSuggest")
            regkey.Close()
        Catch ex As Exception

        End Try

        ' From here on the writes are unguarded. An exception from any of them ends the handler
        ' before the checkboxes below are unchecked, and the form keeps showing the old state.
        ' ResetWebSettings=0 is written only here in this file.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("ResetWebSettings", 0)
        regkey.Close()

        ' Use FormSuggest lives under Main and FormSuggest under Control Panel. The deletion runs
        ' before the DWORD is zeroed, but because the two values are in different keys the order
        ' does not affect the outcome.
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.DeleteValue("Use FormSuggest")
            regkey.Close()
        Catch ex As Exception

        End Try

        ' Matches the unchecked r7 branch of rApply: FormSuggest is written as 0, not deleted.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("FormSuggest", 0)
        regkey.Close()

        ' Resets the value behind r6. The name, spaces included, is identical to the one rApply
        ' writes.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("Connwiz Admin Lock", 0)
        regkey.Close()

        ' Resets the value behind r5 in the nested Infodelivery\Restrictions key.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
        regkey.SetValue("NoChangeDefaultSearchProvider", 0)
        regkey.Close()

        ' Resets the value behind r4 in the Recovery key.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Recovery")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
        regkey.SetValue("NoReopenLastSession", 0)
        regkey.Close()

        ' Resets the values behind r1 and r2. Each one reopens the same Restrictions key
        ' separately, which gives the same result as writing both through one handle.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        regkey.SetValue("NoExtensionManagement", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        regkey.SetValue("NoExternalBranding", 0)
        regkey.Close()

        ' Resets the value behind r3, the last registry write before the form is updated.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("Advanced", 0)
        regkey.Close()

        ' The boxes are unchecked only after every reset write has run. Pressing rApply straight
        ' afterwards would store exactly the values just written, apart from ResetWebSettings,
        ' which rApply leaves alone.
        r1.CheckState = CheckState.Unchecked
        r2.CheckState = CheckState.Unchecked
        r3.CheckState = CheckState.Unchecked
        r4.CheckState = CheckState.Unchecked
        r5.CheckState = CheckState.Unchecked
        r6.CheckState = CheckState.Unchecked
        r7.CheckState = CheckState.Unchecked
        r9.CheckState = CheckState.Unchecked
        r10.CheckState = CheckState.Unchecked
        ' Reached only when every unguarded write above succeeded. A machine-wide failure has
        ' already been reported by its own message box before this one.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Handles the bm group: eight values, all in the per-user Restrictions key, with the same
    ''' checked-1 and unchecked-0 mapping as rApply. There is no Try anywhere here, so one failing
    ''' write ends the handler before the later checkboxes are written and before the closing
    ''' message.
    ''' </summary>
    Private Sub bmApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmApply.Click
        If bm1.Checked = True Then
            ' Every branch in this handler repeats the open, create, reopen and close steps even
            ' though all eight values share one key. bmReset instead writes through a single
            ' handle.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserOptions", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserOptions", 0)
            regkey.Close()
        End If

        ' bm2 controls NoBrowserSaveAs in the same key as bm1.
        If bm2.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserSaveAs", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserSaveAs", 0)
            regkey.Close()
        End If


        ' bm3 controls NoBrowserContextMenu.
        If bm3.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserContextMenu", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserContextMenu", 0)
            regkey.Close()
        End If


        ' The value name is used exactly as written, and bmReset uses the same spelling so that it
        ' overwrites this value.
        If bm4.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoOpeninNewWnd", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoOpeninNewWnd", 0)
            regkey.Close()
        End If


        ' bm5 controls NoViewSource.
        If bm5.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoViewSource", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoViewSource", 0)
            regkey.Close()
        End If

        ' bm6 controls NoPrinting.
        If bm6.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoPrinting", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoPrinting", 0)
            regkey.Close()
        End If


        ' bm7 controls NoTheaterMode.
        If bm7.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoTheaterMode", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoTheaterMode", 0)
            regkey.Close()
        End If


        ' bm8 controls NoFavorites, the last value written before the message.
        If bm8.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoFavorites", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoFavorites", 0)
            regkey.Close()
        End If
        ' Shown only after all eight writes succeeded.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Produces the same stored result as bmApply with all eight boxes unchecked, all eight DWORDs
    ''' set to 0, but opens the Restrictions key once and writes every value through that one
    ''' handle.
    ''' </summary>
    Private Sub bmReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmReset.Click
        ' If the Restrictions key does not exist yet, CreateSubKey creates it, so resetting before
        ' any apply still leaves eight explicit zeros rather than missing values.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        ' The eight names must match those in bmApply character for character. A mismatch would
        ' create a separate value and leave the applied one in place.
        regkey.SetValue("NoBrowserOptions", 0)
        regkey.SetValue("NoBrowserSaveAs", 0)
        regkey.SetValue("NoBrowserContextMenu", 0)
        regkey.SetValue("NoOpeninNewWnd", 0)
        regkey.SetValue("NoViewSource", 0)
        regkey.SetValue("NoPrinting", 0)
        regkey.SetValue("NoTheaterMode", 0)
        regkey.SetValue("NoFavorites", 0)
        regkey.Close()

        ' The checkboxes are unchecked only after the single Close succeeds. If any SetValue above
        ' throws, the handler ends with the boxes still showing their old state.
        bm1.CheckState = CheckState.Unchecked
        bm2.CheckState = CheckState.Unchecked
        bm3.CheckState = CheckState.Unchecked
        bm4.CheckState = CheckState.Unchecked
        bm5.CheckState = CheckState.Unchecked
        bm6.CheckState = CheckState.Unchecked
        bm7.CheckState = CheckState.Unchecked
        bm8.CheckState = CheckState.Unchecked
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub
End Class
