''' <summary>
''' Modal dialog that loads the application's preferences from the registry into its controls, lets
''' the user edit them, and writes them back, including per-user Run entries for the chosen startup
''' utilities. DisplaySettings creates, skins, shows and disposes an instance. settings_Load fills
''' the controls while the shared Loading flag is set, so the change handlers it triggers do not
''' react. Every change handler funnels into AreAllSaved, which re-reads the registry and enables
''' the apply button only when some control differs from what is stored. SaveSettings validates the
''' startup list and then persists everything; OK closes only when that succeeds, and cancel
''' restores the stored skin before closing.
''' </summary>
Public Class settings
    ''' <summary>
    ''' Shared across all instances. It is True only for the length of settings_Load, and while it
    ''' is set AreAllSaved returns at once, so the CheckedChanged and EditValueChanged events raised
    ''' by loading stored values do not touch the apply button.
    ''' </summary>
    Public Shared Loading As Boolean
    Public Overloads Shared Function DisplaySettings(ByVal Skin As String) As System.Windows.Forms.DialogResult
        ' A fresh form for each call, so every display rereads the registry in settings_Load.
        Dim SettingsDialog As New settings

        ' Set skin
        SettingsDialog.DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(Skin)

        Dim dr As DialogResult = SettingsDialog.ShowDialog
        ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
        ' disposed here after the result has been captured.
        SettingsDialog.Dispose()
        Return dr
    End Function
    ''' <summary>
    ''' Registry subkey, relative to HKEY_CURRENT_USER, where SaveSettings removes and adds the
    ''' startup entries. It is built per instance when the form is constructed.
    ''' </summary>
    Public Run As String = VALDETIA.Declares.CurrentVersion & "\Run"
    Private Sub settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loading = True
        Dim i As Integer
        Dim FoundOne As Boolean
        Dim storedSkin As String
        Me.Icon = VALDETIA.Common.ReturnIcon(VALDETIA.Common.GetFileImage("res_16x16_arguments"))
        Me.ProgramList.Images.Add("0", VALDETIA.Common.GetFileImage("res_xprp4_16x16_icon"))
        Me.ProgramList.Images.Add("1", VALDETIA.Common.GetFileImage("res_16x16_regrepair"))
        Me.ProgramList.Images.Add("2", VALDETIA.Common.GetFileImage("res_16x16_defrag"))
        Me.ProgramList.Images.Add("3", VALDETIA.Common.GetFileImage("res_16x16_startup"))
        Me.ProgramList.Images.Add("5", VALDETIA.Common.GetFileImage("res_16x16_diskcleanup"))
        ' Assumes the list holds at least five items, which the form's designer provides. The
        ' image key "4" is never added, so the fifth item uses key "5".
        Me.RichListView2.Items(0).ImageKey = "0"
        Me.RichListView2.Items(1).ImageKey = "1"
        Me.RichListView2.Items(2).ImageKey = "2"
        Me.RichListView2.Items(3).ImageKey = "3"
        Me.RichListView2.Items(4).ImageKey = "5"
        ' The stored integer is converted implicitly to Boolean, so any non-zero value makes the
        ' form topmost.
        Me.TopMost = VALDETIA.Registry.RegIntegerRead("Main", "alwaysontop", 0)

        For i = 0 To 4
            ' Each item's flag is keyed by the item's own Text, so renaming an item leaves its old
            ' flag behind and reads the default instead.
            RichListView2.Items(i).Checked = VALDETIA.Registry.RegStringRead("Settings", "Startup_" & Me.RichListView2.Items.Item(i).Text, 0)
        Next
        'Launch pad icon
        PictureBox4.Image = VALDETIA.Common.GetFileImage("res_64_settings")
        PictureBox1.Image = VALDETIA.Common.GetFileImage("element7_64")
        PictureBox2.Image = VALDETIA.Common.GetFileImage("res_64_regrepair")
        PictureBox3.Image = VALDETIA.Common.GetFileImage("res_32x32_recoverycenter")
        'How many checked
        For i = 0 To 4
            ' Only records whether any item is checked; the count itself is not needed here.
            If RichListView2.Items(i).Checked = True Then
                FoundOne = True
            End If
        Next
        'If no program has been selected to run at startup
        If FoundOne = False Then
            ' Keeps the invariant that SaveSettings enforces, at least one startup utility, by
            ' falling back to the first item when nothing is stored.
            Me.RichListView2.Items(0).Checked = True
        End If

        'Backup
        CheckEdit13.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "Backup_Enabled", 1)

        ' Mirrors CheckEdit13_CheckedChanged. It is needed because assigning a Checked value equal
        ' to the current one raises no event, so the handler would not set the spin editor's
        ' state.
        Select Case CheckEdit13.Checked
            Case True
                SpinEdit1.Enabled = True
            Case False
                SpinEdit1.Enabled = False
        End Select
        SpinEdit1.Value = VALDETIA.Registry.RegIntegerRead("Settings", "Backup_#", 5)
        'Start with windows?
        CheckEdit11.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "StartWithWindows", 1)

        ' Only the False branch changes anything; when True, the list keeps the enabled look from
        ' the designer, unlike CheckEdit11_CheckedChanged, which also resets it to white.
        Select Case CheckEdit11.Checked
            Case False
                Me.RichListView2.Enabled = False
                Me.LabelControl6.Enabled = False
                Me.LabelControl7.Enabled = False
                Me.RichListView2.BackColor = Color.Gainsboro
            Case True
        End Select
        'Thread Priority?
        CheckEdit1.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "Priority_Enabled", 1)
        Select Case CheckEdit1.Checked
            Case True
                Me.TrackBarControl3.Enabled = True
            Case False
                Me.TrackBarControl3.Enabled = False
        End Select
        TrackBarControl3.Value = VALDETIA.Registry.RegIntegerRead("Settings", "Priority_#", 1)
        'Confirm when exiting
        CheckEdit4.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "Confirm_Exit", 1)
        'Confirm URL launch
        CheckEdit6.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "Confirm_URL", 1)

        'Start minimized
        CheckEdit2.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "StartMinimized", 0)
        'Transparency
        CheckEdit5.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "Transparency_Enabled", 0)
        Select Case CheckEdit5.Checked
            Case True
                Me.TrackBarControl1.Enabled = True
            Case False
                Me.TrackBarControl1.Enabled = False
        End Select
        TrackBarControl1.Value = VALDETIA.Registry.RegIntegerRead("Settings", "Transparency_Value", 1)

        'Theme
        Dim skin As DevExpress.Skins.SkinContainer


        ' Each installed skin name is offered. The registry is read once per skin, with
        ' "iMaginary" as the default when no skin is stored.
        For Each skin In DevExpress.Skins.SkinManager.Default.Skins
            Me.ComboBoxEdit1.Properties.Items.Add(skin.SkinName) 'This will add every skin name in the collection to the combobox.
            'if current theme is this one
            If VALDETIA.Registry.RegStringRead("Main", "Skin", "iMaginary") = skin.SkinName Then
                ' Matches only on an exact name, so a stored name with different case or spelling
                ' selects nothing.
                storedSkin = skin.SkinName
            End If
        Next skin
        ' If the stored skin is not among the registered skins, storedSkin stays Nothing and no item
        ' is selected.
        ComboBoxEdit1.SelectedItem = storedSkin


        ' The two tray sub-options are loaded only when the tray icon is enabled; otherwise they
        ' are forced off and disabled, matching CheckEdit7_CheckedChanged.
        CheckEdit7.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "Tray_DisplayIcon", 1)
        If CheckEdit7.Checked = True Then
            'Always hide taskbar icon
            CheckEdit8.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "Tray_AlwaysHideTaskbar", 0)
            'Hide minimized
            CheckEdit9.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "Tray_HideTaskbarMin", 0)
        Else
            CheckEdit8.Checked = False
            CheckEdit9.Checked = False
            CheckEdit8.Enabled = False
            CheckEdit9.Enabled = False
        End If
        'Start with wizard
        CheckEdit10.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "RegRepair_StartWithWizard", 0)
        'Auto repair
        CheckEdit12.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "Repair_AutoRepair", 0)
        ' Forcing Checked to True first makes the Select below always enable TrackBarControl2
        ' before its value is loaded. The real stored state comes later, and if it differs,
        ' CheckEdit3_CheckedChanged disables the track bar.
        CheckEdit3.Checked = True
        Select Case CheckEdit3.Checked
            Case True
                Me.TrackBarControl2.Enabled = True
            Case False
                Me.TrackBarControl2.Enabled = False
        End Select
        TrackBarControl2.Value = VALDETIA.Registry.RegIntegerRead("Settings", "RegRepair_TransparencyValue", 1)
        'Transparency
        CheckEdit3.Checked = VALDETIA.Registry.RegIntegerRead("Settings", "RegRepair_Transparency", 0)

        ' From here on, change handlers call AreAllSaved normally.
        Loading = False
        ' Loading ends with no pending changes, so apply starts disabled without running the full
        ' comparison.
        Me.SimpleButton4.Enabled = False
    End Sub
    Private Function SaveSettings() As Boolean
        Dim exePath As String
        ' Removes every previous "XPRP " entry before anything else, so that entries for items
        ' unchecked since the last save disappear even if the rest of the method fails validation.
        For i As Integer = 0 To Me.RichListView2.Items.Count - 1
            VALDETIA.Registry.DeleteValue(Microsoft.Win32.Registry.CurrentUser, Run, "XPRP " & Me.RichListView2.Items.Item(i).SubItems(0).Text)
        Next i
        ' When start-with-Windows is off, the Run entries stay deleted and the per-item Startup_
        ' flags are left as they were.
        If Me.CheckEdit11.Checked = True Then
            Dim checkedCount As Integer
            For i As Integer = 0 To Me.RichListView2.Items.Count - 1
                If Me.RichListView2.Items.Item(i).Checked = True Then
                    checkedCount += 1
                End If
            Next i
            If checkedCount < 1 Then
                ' Validation failure: the Run entries are already deleted at this point, and no
                ' other setting is written because the method returns before the writes below.
                valdetiaMsg.DisplayLocal("You must select at least one utility to start up when Windows starts.  Please check one item in the list.", "Select One Utility", valdetiaMsg.VALDETIAButtons.OK, VALDETIA.Common.GetFileImage("res_32x32_info"), MessageBoxDefaultButton.Button1, "OK", "OK", "OK")
                ' Shows the first tab, where the startup list is, so the user can see the item to
                ' check.
                XtraTabControl1.SelectedTabPageIndex = 0
                Return False
            Else

                For i As Integer = 0 To RichListView2.Items.Count - 1
                    ' Each item's Boolean Checked value is written as text; AreAllSaved later
                    ' compares it against the Checked value converted to a string.
                    VALDETIA.Registry.RegStringWrite("Settings", "Startup_" & RichListView2.Items.Item(i).Text, RichListView2.Items.Item(i).Checked)
                Next i

                ' Hard-coded to five items like settings_Load. Each Run value name uses the same
                ' "XPRP " plus item text form that the deletion loop above removes, so repeated
                ' saves replace entries instead of adding more.
                For i As Integer = 0 To 4
                    If RichListView2.Items.Item(i).Checked = True Then
                        ' The item's Tag supplies the file name appended to the application
                        ' folder.
                        exePath = VALDETIA.Common.AppPath & (RichListView2.Items.Item(i).Tag)
                        'Write to the registry Run key
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\" & Run, "XPRP " & RichListView2.Items.Item(i).Text, exePath)
                    End If
                Next i
            End If
        End If
        ' Writes the name shown in the combo box, which may be Nothing when no item is selected.
        VALDETIA.Registry.RegStringWrite("\Main\", "Skin", ComboBoxEdit1.SelectedItem)
        ' Applies the saved skin so a previewed choice stays in effect after the dialog closes.
        DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(ComboBoxEdit1.SelectedItem)


        ' From here on, Boolean Checked values are passed to the integer writer, and AreAllSaved
        ' compares the stored results with each control's CheckState.
        VALDETIA.Registry.RegIntegerWrite("Settings", "StartWithWindows", CheckEdit11.Checked)


        VALDETIA.Registry.RegIntegerWrite("Settings", "Backup_Enabled", CheckEdit13.Checked)
        '# of backups
        VALDETIA.Registry.RegIntegerWrite("Settings", "Backup_#", SpinEdit1.Text)
        'Thread priority
        VALDETIA.Registry.RegIntegerWrite("Settings", "Priority_Enabled", CheckEdit1.Checked)
        VALDETIA.Registry.RegIntegerWrite("Settings", "Priority_#", TrackBarControl3.Value)

        VALDETIA.Registry.RegIntegerWrite("Settings", "Confirm_Exit", CheckEdit4.Checked)
        'Confirm Open URL
        VALDETIA.Registry.RegIntegerWrite("Settings", "Confirm_URL", CheckEdit6.Checked)

        VALDETIA.Registry.RegIntegerWrite("Settings", "StartMinimized", CheckEdit2.Checked)
        VALDETIA.Registry.RegIntegerWrite("Settings", "Tray_DisplayIcon", CheckEdit7.Checked)
        VALDETIA.Registry.RegIntegerWrite("Settings", "Tray_AlwaysHideTaskbar", CheckEdit8.Checked)
        VALDETIA.Registry.RegIntegerWrite("Settings", "Tray_HideTaskbarMin", CheckEdit9.Checked)


        VALDETIA.Registry.RegIntegerWrite("Settings", "Transparency_Enabled", CheckEdit5.Checked)


        VALDETIA.Registry.RegIntegerWrite("Settings", "Transparency_Value", TrackBarControl1.Value)
        'Auto Repair
        VALDETIA.Registry.RegIntegerWrite("Settings", "Repair_AutoRepair", CheckEdit12.Checked)
        'Start with wizard
        VALDETIA.Registry.RegIntegerWrite("Settings", "RegRepair_StartWithWizard", CheckEdit10.Checked)

        VALDETIA.Registry.RegIntegerWrite("Settings", "RegRepair_Transparency", CheckEdit3.Checked)
        'Transparency value
        VALDETIA.Registry.RegIntegerWrite("Settings", "RegRepair_TransparencyValue", TrackBarControl2.Value)
        ' Keeps the dialog in front after the registry writes and skin change.
        Me.BringToFront()
        Return True
    End Function
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' Closes only on success, so a failed startup-list check leaves the dialog open on the
        ' first tab.
        If SaveSettings() = True Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Enables the backup count only when backups are on, then refreshes the apply button.
    ''' </summary>
    Private Sub CheckEdit13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit13.CheckedChanged
        Select Case CheckEdit13.Checked
            Case True
                SpinEdit1.Enabled = True
            Case False
                SpinEdit1.Enabled = False
        End Select
        AreAllSaved()
    End Sub
    ''' <summary>
    ''' Enables the priority track bar only when priority is enabled. The bar's value is still
    ''' compared by AreAllSaved while it is disabled.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Select Case CheckEdit1.Checked
            Case True
                Me.TrackBarControl3.Enabled = True
            Case False
                Me.TrackBarControl3.Enabled = False
        End Select
        AreAllSaved()
    End Sub
    ''' <summary>
    ''' Enables the transparency track bar only when transparency is enabled.
    ''' </summary>
    Private Sub CheckEdit5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit5.CheckedChanged
        Select Case CheckEdit5.Checked
            Case True
                Me.TrackBarControl1.Enabled = True
            Case False
                Me.TrackBarControl1.Enabled = False
        End Select
        AreAllSaved()
    End Sub

    ''' <summary>
    ''' Unchecking the tray icon forces both tray sub-options off and disables them. Rechecking it
    ''' restores their stored values rather than keeping what was shown before.
    ''' </summary>
    Private Sub CheckEdit7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit7.CheckedChanged
        If CheckEdit7.Checked = False Then
            CheckEdit8.Checked = False
            CheckEdit9.Checked = False
            CheckEdit8.Enabled = False
            CheckEdit9.Enabled = False
        Else
            CheckEdit8.Enabled = True
            CheckEdit9.Enabled = True
            ' Because CheckEdit8 and CheckEdit9 exclude each other, the order matters. If both are
            ' stored as 1, setting CheckEdit8 clears CheckEdit9, then setting CheckEdit9 clears
            ' CheckEdit8, leaving only CheckEdit9 checked.
            If VALDETIA.Registry.RegIntegerRead("\Settings", "Tray_AlwaysHideTaskbar", 0) = 1 Then
                CheckEdit8.Checked = True
            Else
                CheckEdit8.Checked = False
            End If
            If VALDETIA.Registry.RegIntegerRead("\Settings", "Tray_HideTaskbarMin", 0) = 1 Then
                CheckEdit9.Checked = True
            Else
                CheckEdit9.Checked = False
            End If
        End If
        AreAllSaved()
    End Sub
    ''' <summary>
    ''' Checking this option clears CheckEdit9, so at most one of the two tray-taskbar options is
    ''' checked at a time.
    ''' </summary>
    Private Sub CheckEdit8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit8.CheckedChanged
        Select Case CheckEdit8.Checked
            Case True
                CheckEdit9.Checked = False
            Case False
        End Select
        AreAllSaved()
    End Sub
    ''' <summary>
    ''' The counterpart of CheckEdit8_CheckedChanged: checking this option clears CheckEdit8.
    ''' </summary>
    Private Sub CheckEdit9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit9.CheckedChanged
        Select Case CheckEdit9.Checked
            Case True
                CheckEdit8.Checked = False
            Case False
        End Select
        AreAllSaved()
    End Sub
    ''' <summary>
    ''' Enables the registry-repair transparency track bar only when that option is checked.
    ''' </summary>
    Private Sub CheckEdit3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit3.CheckedChanged
        Select Case CheckEdit3.Checked
            Case True
                Me.TrackBarControl2.Enabled = True
            Case False
                Me.TrackBarControl2.Enabled = False
        End Select
        AreAllSaved()
    End Sub
    ''' <summary>
    ''' Returns True and disables the apply button only when every control matches its stored value,
    ''' using the same defaults as settings_Load. The first mismatch ends the nested Ifs and falls
    ''' through to notsave, which enables the button.
    ''' </summary>
    Private Function AreAllSaved() As Boolean
        Dim allsaved As Boolean
        ' While loading, the method exits with its default return value of False and leaves the
        ' button alone.
        If Loading = True Then Exit Function
        allsaved = True
        ' CheckState is compared with the stored integer, so a stored 1 matches Checked and 0
        ' matches Unchecked. For example, StartWithWindows stored as 1 and the box unchecked gives
        ' 0 against 1, a mismatch, so the button becomes enabled.
        If Me.CheckEdit11.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "StartWithWindows", 1) Then
            If Me.CheckEdit1.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "Priority_Enabled", 1) Then
                ' The priority level is compared even when priority is disabled, so moving the
                ' disabled bar's value still counts as a change.
                If Me.TrackBarControl3.Value = VALDETIA.Registry.RegIntegerRead("Settings", "Priority_#", 1) Then
                    If Me.CheckEdit4.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "Confirm_Exit", 1) Then
                        If Me.CheckEdit6.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "Confirm_URL", 1) Then


                            If Me.CheckEdit2.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "StartMinimized", 0) Then
                                If Me.CheckEdit7.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "Tray_DisplayIcon", 1) Then
                                    If Me.CheckEdit8.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "Tray_AlwaysHideTaskbar", 0) Then
                                        If Me.CheckEdit9.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "Tray_HideTaskbarMin", 0) Then

                                            If Me.CheckEdit5.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "Transparency_Enabled", 0) Then
                                                If Me.TrackBarControl1.Value = VALDETIA.Registry.RegIntegerRead("Settings", "Transparency_Value", 1) Then
                                                    'Check theme
                                                    If Me.ComboBoxEdit1.SelectedItem <> VALDETIA.Registry.RegStringRead("Main", "Skin", "iMaginary") Then GoTo notsave

                                                    'Check run start programs
                                                    Dim storedStartup As String
                                                    Dim checkedStartup As String
                                                    For i As Integer = 0 To Me.RichListView2.Items.Count - 1
                                                        ' Checked converts to "True" or "False". A missing
                                                        ' flag reads as "False", so an item with no stored
                                                        ' flag counts as unchanged only while it is
                                                        ' unchecked.
                                                        checkedStartup = Me.RichListView2.Items.Item(i).Checked
                                                        storedStartup = VALDETIA.Registry.RegStringRead("Settings", "Startup_" & RichListView2.Items.Item(i).Text, "False")
                                                        If checkedStartup <> storedStartup Then GoTo notsave
                                                    Next i
                                                    'Continue checking rest
                                                    'Backups enabled
                                                    If Me.CheckEdit13.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "Backup_Enabled", 1) Then
                                                        '# of backups
                                                        If Me.SpinEdit1.Value <> VALDETIA.Registry.RegIntegerRead("Settings", "Backup_#", 5) Then GoTo notsave
                                                        'Auto repair
                                                        If Me.CheckEdit12.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "Repair_AutoRepair", 0) Then
                                                            'Start with wizard
                                                            If Me.CheckEdit10.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "RegRepair_StartWithWizard", 0) Then
                                                                ' The registry-repair transparency value is compared
                                                                ' only when every earlier check has matched.
                                                                If Me.CheckEdit3.CheckState = VALDETIA.Registry.RegIntegerRead("Settings", "RegRepair_Transparency", 0) Then
                                                                    If Me.TrackBarControl2.Value = VALDETIA.Registry.RegIntegerRead("Settings", "RegRepair_TransparencyValue", 1) Then
                                                                        Me.SimpleButton4.Enabled = False
                                                                        ' The only path that skips notsave, leaving allsaved
                                                                        ' True.
                                                                        GoTo saved

                                                                    End If
                                                                End If

                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                        End If
                    End If
                End If
            End If
        End If
' Reached by any GoTo notsave and by every nested If whose condition failed.
notsave:
        allsaved = False
        Me.SimpleButton4.Enabled = True
saved:
        Return allsaved
    End Function

    ''' <summary>
    ''' Maps the track bar value 0 to 5 onto a priority label; any other value shows "Low", the same
    ''' as 0. For example, 3 shows "Above Normal".
    ''' </summary>
    Private Sub TrackBarControl3_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarControl3.EditValueChanged
        Dim priorityName As String
        Select Case TrackBarControl3.Value
            Case 0
                priorityName = "Low"
            Case 1
                priorityName = "Below Normal"
            Case 2
                priorityName = "Normal"
            Case 3
                priorityName = "Above Normal"
            Case 4
                priorityName = "High"
            Case 5
                priorityName = "Realtime"
            Case Else
                priorityName = "Low"
        End Select
        Me.LabelControl14.Text = priorityName
        AreAllSaved()
    End Sub

    Private Sub CheckEdit4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit4.CheckedChanged
        AreAllSaved()
    End Sub
    Private Sub CheckEdit6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit6.CheckedChanged
        AreAllSaved()
    End Sub
    Private Sub CheckEdit2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit2.CheckedChanged
        AreAllSaved()
    End Sub
    Private Sub TrackBarControl1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarControl1.EditValueChanged
        ' Shows the raw track bar value followed by a percent sign. For example, 80 becomes "80%".
        Me.LabelControl13.Text = Me.TrackBarControl1.Value & "%"
        AreAllSaved()
    End Sub
    ''' <summary>
    ''' Cancel: a Sample preview may have applied an unsaved skin, so the stored skin, defaulting to
    ''' "iMaginary", is restored before closing without saving.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        'Restore skin to last saved
        DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(VALDETIA.Registry.RegStringRead("Main", "Skin", "iMaginary"))
        Me.Close()
    End Sub

    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        ' Apply ignores the result. AreAllSaved then recomputes the button, which stays enabled if
        ' validation failed and nothing was written.
        SaveSettings()
        AreAllSaved()
    End Sub

    ''' <summary>
    ''' Auto-repair has no dependent controls, so this only refreshes the apply button.
    ''' </summary>
    Private Sub CheckEdit12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit12.CheckedChanged
        AreAllSaved()
    End Sub

    Private Sub CheckEdit10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit10.CheckedChanged
        AreAllSaved()
    End Sub

    Private Sub TrackBarControl2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarControl2.EditValueChanged
        ' Label text for the registry-repair transparency, in the same form as LabelControl13.
        Me.LabelControl12.Text = Me.TrackBarControl2.Value & "%"
        AreAllSaved()
    End Sub

    ''' <summary>
    ''' Fires for every value step of the spin editor, and each one re-reads the stored settings.
    ''' </summary>
    Private Sub SpinEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinEdit1.EditValueChanged
        AreAllSaved()
    End Sub

    ''' <summary>
    ''' A second handler for the same CheckedChanged event, so both run and AreAllSaved executes
    ''' twice per change.
    ''' </summary>
    Private Sub CheckEdit10_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit10.CheckedChanged
        AreAllSaved()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens help through the shared helper, leaving the settings unchanged.
        VALDETIA.Common.LaunchHelpfile()
    End Sub

    Private Sub ComboBoxEdit1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ComboBoxEdit1.ButtonClick
        ' Only the button captioned "Sample" previews the selected skin. The preview is not saved:
        ' cancel reverts it, and SaveSettings keeps it.
        If e.Button.Caption = "Sample" Then
            DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(Me.ComboBoxEdit1.SelectedItem)
        End If
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' A new skin selection only refreshes the apply button; the skin itself changes only on Sample
    ''' or save.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        AreAllSaved()
    End Sub

    ''' <summary>
    ''' Greys out the startup list and its labels when start-with-Windows is off, and restores them,
    ''' with a white background, when it is on.
    ''' </summary>
    Private Sub CheckEdit11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit11.CheckedChanged
        Select Case CheckEdit11.Checked
            Case False
                Me.RichListView2.Enabled = False
                Me.LabelControl6.Enabled = False
                Me.LabelControl7.Enabled = False
                Me.RichListView2.BackColor = Color.Gainsboro
            Case True
                Me.RichListView2.Enabled = True
                Me.RichListView2.BackColor = Color.White
                Me.LabelControl6.Enabled = True
                Me.LabelControl7.Enabled = True
        End Select
        AreAllSaved()
    End Sub
    ''' <summary>
    ''' Toggling an item's check box in the list has no handled event here, so mouse activity
    ''' triggers the comparison instead. This reads the registry on every mouse move over the list.
    ''' </summary>
    Private Sub RichListView2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichListView2.MouseMove
        AreAllSaved()
    End Sub
    ''' <summary>
    ''' Catches the end of a click that toggled an item's check box.
    ''' </summary>
    Private Sub RichListView2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichListView2.MouseUp
        AreAllSaved()
    End Sub

    Private Sub RichListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichListView2.SelectedIndexChanged
    End Sub

End Class
