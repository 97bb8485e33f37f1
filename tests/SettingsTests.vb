Imports BradeLor
Imports DevExpress.LookAndFeel

Public Class SettingsTests
    Inherits DialogTest

    Private Shared Function Show(ByVal ParamArray steps As Action(Of Form)()) As DialogResult
        Return Run(Function() settings.DisplaySettings("Blue"), steps)
    End Function

    <Fact>
    Public Sub LoadShowsEveryStoredValue()
        Store("Settings", "Startup_Registry Defrag", "True")
        Store("Settings", "Backup_Enabled", 0)
        Store("Settings", "Backup_#", 7)
        Store("Settings", "Priority_#", 3)
        Store("Settings", "Confirm_Exit", 0)
        Store("Settings", "StartMinimized", 1)
        Store("Settings", "Transparency_Value", 40)
        Store("Settings", "Tray_AlwaysHideTaskbar", 1)
        Store("Settings", "RegRepair_StartWithWizard", 1)
        Store("Settings", "Repair_AutoRepair", 1)
        Store("Settings", "RegRepair_Transparency", 1)
        Store("Settings", "RegRepair_TransparencyValue", 60)
        Store("Main", "Skin", "Black")
        Show(Sub(f)
                 Dim s = CType(f, settings)
                 Assert.Equal({False, False, True, False, False}, s.RichListView2.Items.Cast(Of ListViewItem)().Select(Function(i) i.Checked))
                 Assert.False(s.CheckEdit13.Checked)
                 Assert.False(s.SpinEdit1.Enabled)
                 Assert.Equal(7D, s.SpinEdit1.Value)
                 Assert.True(s.CheckEdit11.Checked)
                 Assert.True(s.CheckEdit1.Checked)
                 Assert.Equal(3, s.TrackBarControl3.Value)
                 Assert.Equal("Above Normal", s.LabelControl14.Text)
                 Assert.False(s.CheckEdit4.Checked)
                 Assert.True(s.CheckEdit6.Checked)
                 Assert.True(s.CheckEdit2.Checked)
                 Assert.False(s.CheckEdit5.Checked)
                 Assert.False(s.TrackBarControl1.Enabled)
                 Assert.Equal(40, s.TrackBarControl1.Value)
                 Assert.Equal("40%", s.LabelControl13.Text)
                 Assert.Equal({"iMaginary", "Blue", "Black"}, s.ComboBoxEdit1.Properties.Items.Cast(Of String)())
                 Assert.Equal("Black", s.ComboBoxEdit1.SelectedItem)
                 Assert.True(s.CheckEdit7.Checked)
                 Assert.True(s.CheckEdit8.Checked)
                 Assert.False(s.CheckEdit9.Checked)
                 Assert.True(s.CheckEdit10.Checked)
                 Assert.True(s.CheckEdit12.Checked)
                 Assert.True(s.CheckEdit3.Checked)
                 Assert.True(s.TrackBarControl2.Enabled)
                 Assert.Equal(60, s.TrackBarControl2.Value)
                 Assert.False(s.SimpleButton4.Enabled)
                 s.SimpleButton1.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub LoadWithNothingStoredChecksTheFirstUtilityAndShowsTheDefaults()
        Show(Sub(f)
                 Dim s = CType(f, settings)
                 Assert.Equal({True, False, False, False, False}, s.RichListView2.Items.Cast(Of ListViewItem)().Select(Function(i) i.Checked))
                 Assert.Equal(5D, s.SpinEdit1.Value)
                 Assert.Equal("Below Normal", s.LabelControl14.Text)
                 Assert.Equal(15, s.TrackBarControl1.Value)
                 Assert.Equal("iMaginary", s.ComboBoxEdit1.SelectedItem)
                 Assert.False(s.TrackBarControl2.Enabled)
                 Assert.False(s.SimpleButton4.Enabled)
                 s.SimpleButton1.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub OKWritesEverySettingAndTheStartupEntries()
        Using run = Registry.CurrentUser.CreateSubKey(RunKey)
            run.SetValue("XPRP Disk Cleanup", "old")
        End Using
        Show(Sub(f)
                 Dim s = CType(f, settings)
                 s.RichListView2.Items(3).Checked = True
                 s.CheckEdit2.Checked = True
                 s.CheckEdit13.Checked = False
                 s.TrackBarControl1.Value = 50
                 s.SpinEdit1.Value = 9
                 s.SimpleButton2.PerformClick()
             End Sub)
        Assert.Equal(1, Stored("Settings", "StartWithWindows"))
        Assert.Equal(1, Stored("Settings", "StartMinimized"))
        Assert.Equal(0, Stored("Settings", "Backup_Enabled"))
        Assert.Equal(9, Stored("Settings", "Backup_#"))
        Assert.Equal(50, Stored("Settings", "Transparency_Value"))
        Assert.Equal(1, Stored("Settings", "Priority_#"))
        Assert.Equal(0, Stored("Settings", "Tray_AlwaysHideTaskbar"))
        Assert.Equal(15, Stored("Settings", "RegRepair_TransparencyValue"))
        Assert.Equal("iMaginary", Stored("Main", "Skin"))
        Assert.Equal("True", Stored("Settings", "Startup_Startup Program Manager"))
        Assert.Equal("False", Stored("Settings", "Startup_Disk Cleanup"))
        Assert.Equal(VALDETIA.Common.AppPath & "ControlCenter.exe", StoredRun("XPRP Control Center"))
        Assert.Equal(VALDETIA.Common.AppPath & "StartupMgr.exe", StoredRun("XPRP Startup Program Manager"))
        Assert.Null(StoredRun("XPRP Disk Cleanup"))
        ' Unchecked and saved again, a utility no longer starts with Windows.
        Show(Sub(f)
                 Dim s = CType(f, settings)
                 s.RichListView2.Items(3).Checked = False
                 s.SimpleButton2.PerformClick()
             End Sub)
        Assert.Null(StoredRun("XPRP Startup Program Manager"))
        Assert.Equal(VALDETIA.Common.AppPath & "ControlCenter.exe", StoredRun("XPRP Control Center"))
    End Sub

    <Fact>
    Public Sub SaveWithNoUtilityCheckedIsRefusedOnTheMainTab()
        Dim closed As Boolean = True
        Show(Sub(f)
                 Dim s = CType(f, settings)
                 s.RichListView2.Items(0).Checked = False
                 s.CheckEdit2.Checked = True
                 s.XtraTabControl1.SelectedTabPageIndex = 2
                 s.SimpleButton2.PerformClick()
             End Sub,
             Sub(f)
                 Assert.Equal("Select One Utility", f.Text)
                 CType(f, valdetiaMsg).btnYes.PerformClick()
             End Sub,
             Sub(f)
                 Dim s = CType(f, settings)
                 Assert.Equal(0, s.XtraTabControl1.SelectedTabPageIndex)
                 s.SimpleButton1.PerformClick()
             End Sub)
        Assert.Null(Stored("Settings", "StartMinimized"))
        Assert.Null(Stored("Settings", "Startup_Control Center"))
        Assert.Null(StoredRun("XPRP Control Center"))
    End Sub

    <Fact>
    Public Sub ApplyIsEnabledByAChangeAndDisabledBySaving()
        Show(Sub(f)
                 Dim s = CType(f, settings)
                 s.CheckEdit4.Checked = False
                 Assert.True(s.SimpleButton4.Enabled)
                 s.SimpleButton4.PerformClick()
                 Assert.False(s.SimpleButton4.Enabled)
                 Assert.Equal(0, Stored("Settings", "Confirm_Exit"))
                 s.TrackBarControl1.Value = 40
                 Assert.Equal("40%", s.LabelControl13.Text)
                 Assert.True(s.SimpleButton4.Enabled)
                 s.TrackBarControl1.Value = 15
                 Assert.False(s.SimpleButton4.Enabled)
                 s.TrackBarControl3.Value = 4
                 Assert.Equal("High", s.LabelControl14.Text)
                 Assert.True(s.SimpleButton4.Enabled)
                 s.SimpleButton1.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub SamplePreviewsTheSkinCancelRestoresItAndOKSavesIt()
        Store("Main", "Skin", "Blue")
        Show(Sub(f)
                 Dim s = CType(f, settings)
                 s.ComboBoxEdit1.SelectedItem = "Black"
                 Press(s.ComboBoxEdit1, "Sample")
                 Assert.Equal("Black", UserLookAndFeel.Default.SkinName)
                 s.SimpleButton1.PerformClick()
             End Sub)
        Assert.Equal("Blue", UserLookAndFeel.Default.SkinName)
        Assert.Equal("Blue", Stored("Main", "Skin"))
        Show(Sub(f)
                 Dim s = CType(f, settings)
                 s.ComboBoxEdit1.SelectedItem = "iMaginary"
                 s.SimpleButton2.PerformClick()
             End Sub)
        Assert.Equal("iMaginary", Stored("Main", "Skin"))
        Assert.Equal("iMaginary", UserLookAndFeel.Default.SkinName)
    End Sub

    <Fact>
    Public Sub LearnMoreOpensTheHelpFileAndStaysOpen()
        Using browser As New Browser
            Show(Sub(f) ClickLink(CType(f, settings).LinkLabel1),
                 Sub(f) CType(f, settings).SimpleButton1.PerformClick())
            Assert.Equal({VALDETIA.Common.AppPath & "help.html"}, browser.Opened())
        End Using
        Assert.True(File.Exists(VALDETIA.Common.AppPath & "help.html"))
    End Sub
End Class
