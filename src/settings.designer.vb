<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Control Center")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Registry Repair")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Registry Defrag")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Startup Program Manager")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Disk Cleanup")
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.RichListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ProgramList = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEdit11 = New DevExpress.XtraEditors.CheckEdit
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEdit6 = New DevExpress.XtraEditors.CheckEdit
        Me.TrackBarControl3 = New DevExpress.XtraEditors.TrackBarControl
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TrackBarControl1 = New DevExpress.XtraEditors.TrackBarControl
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit5 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit4 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit9 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit8 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit7 = New DevExpress.XtraEditors.CheckEdit
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.CheckEdit10 = New DevExpress.XtraEditors.CheckEdit
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.TrackBarControl2 = New DevExpress.XtraEditors.TrackBarControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEdit12 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit13 = New DevExpress.XtraEditors.CheckEdit
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.CheckEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.CheckEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.XtraTabControl1)
        Me.PanelControl1.Controls.Add(Me.SimpleButton4)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(442, 432)
        Me.PanelControl1.TabIndex = 1
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(3, 3)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage2
        Me.XtraTabControl1.Size = New System.Drawing.Size(434, 394)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage2, Me.XtraTabPage1, Me.XtraTabPage3})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl16)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage2.Controls.Add(Me.PictureBox5)
        Me.XtraTabPage2.Controls.Add(Me.ComboBoxEdit1)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage2.Controls.Add(Me.CheckEdit11)
        Me.XtraTabPage2.Controls.Add(Me.PictureBox4)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(425, 364)
        Me.XtraTabPage2.Text = "Main"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.RichListView2)
        Me.PanelControl3.Location = New System.Drawing.Point(105, 141)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(305, 141)
        Me.PanelControl3.TabIndex = 49
        '
        'RichListView2
        '
        Me.RichListView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichListView2.CheckBoxes = True
        Me.RichListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.RichListView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.StateImageIndex = 0
        ListViewItem1.Tag = "ControlCenter.exe"
        ListViewItem2.StateImageIndex = 0
        ListViewItem2.Tag = "RegistryRepair.exe"
        ListViewItem3.StateImageIndex = 0
        ListViewItem3.Tag = "RegistryDefrag.exe"
        ListViewItem4.StateImageIndex = 0
        ListViewItem4.Tag = "StartupMgr.exe"
        ListViewItem5.StateImageIndex = 0
        ListViewItem5.Tag = "DiskCleanup.exe"
        Me.RichListView2.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5})
        Me.RichListView2.Location = New System.Drawing.Point(2, 2)
        Me.RichListView2.Name = "RichListView2"
        Me.RichListView2.Size = New System.Drawing.Size(301, 137)
        Me.RichListView2.SmallImageList = Me.ProgramList
        Me.RichListView2.TabIndex = 0
        Me.RichListView2.UseCompatibleStateImageBehavior = False
        Me.RichListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 255
        '
        'ProgramList
        '
        Me.ProgramList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ProgramList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ProgramList.TransparentColor = System.Drawing.Color.Transparent
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.Location = New System.Drawing.Point(130, 32)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(267, 13)
        Me.LabelControl16.TabIndex = 48
        Me.LabelControl16.Text = "To save the changes you have made, click OK or Apply." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(80, 13)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(102, 13)
        Me.LabelControl17.TabIndex = 47
        Me.LabelControl17.Text = "Set the main options."
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(39, 301)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 43)
        Me.PictureBox5.TabIndex = 46
        Me.PictureBox5.TabStop = False
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(105, 331)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.AutoComplete = False
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 25, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Sample", 41, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.ComboBoxEdit1.Properties.PopupSizeable = True
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBoxEdit1.Properties.UseParentBackground = True
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(303, 20)
        Me.ComboBoxEdit1.TabIndex = 45
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(85, 305)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl15.TabIndex = 44
        Me.LabelControl15.Text = "Select a theme to use."
        '
        'CheckEdit11
        '
        Me.CheckEdit11.Location = New System.Drawing.Point(78, 69)
        Me.CheckEdit11.Name = "CheckEdit11"
        Me.CheckEdit11.Properties.Caption = "Start with Windows."
        Me.CheckEdit11.Size = New System.Drawing.Size(150, 18)
        Me.CheckEdit11.TabIndex = 43
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(3, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(65, 65)
        Me.PictureBox4.TabIndex = 42
        Me.PictureBox4.TabStop = False
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl8.LineColor = System.Drawing.Color.Silver
        Me.LabelControl8.LineLocation = CType(2, DevExpress.XtraEditors.LineLocation)
        Me.LabelControl8.LineOrientation = CType(1, DevExpress.XtraEditors.LabelLineOrientation)
        Me.LabelControl8.LineVisible = True
        Me.LabelControl8.Location = New System.Drawing.Point(9, 288)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(401, 11)
        Me.LabelControl8.TabIndex = 32
        Me.LabelControl8.Text = " "
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(216, 125)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(194, 13)
        Me.LabelControl7.TabIndex = 27
        Me.LabelControl7.Text = "At least one utility must remain checked."
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(82, 103)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(316, 26)
        Me.LabelControl6.TabIndex = 26
        Me.LabelControl6.Text = "Place a check next to the utilities that you want to start each time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you logon t" & _
            "o Windows."
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl13)
        Me.XtraTabPage1.Controls.Add(Me.CheckEdit6)
        Me.XtraTabPage1.Controls.Add(Me.TrackBarControl3)
        Me.XtraTabPage1.Controls.Add(Me.CheckEdit1)
        Me.XtraTabPage1.Controls.Add(Me.PictureBox1)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.TrackBarControl1)
        Me.XtraTabPage1.Controls.Add(Me.CheckEdit2)
        Me.XtraTabPage1.Controls.Add(Me.CheckEdit5)
        Me.XtraTabPage1.Controls.Add(Me.CheckEdit4)
        Me.XtraTabPage1.Controls.Add(Me.CheckEdit9)
        Me.XtraTabPage1.Controls.Add(Me.CheckEdit8)
        Me.XtraTabPage1.Controls.Add(Me.CheckEdit7)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(425, 364)
        Me.XtraTabPage1.Text = "Control Center"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(299, 70)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl14.TabIndex = 35
        Me.LabelControl14.Text = "Normal"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(358, 316)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl13.TabIndex = 34
        Me.LabelControl13.Text = "0%"
        '
        'CheckEdit6
        '
        Me.CheckEdit6.Location = New System.Drawing.Point(80, 147)
        Me.CheckEdit6.Name = "CheckEdit6"
        Me.CheckEdit6.Properties.Caption = "Confirm Browser Launch"
        Me.CheckEdit6.Size = New System.Drawing.Size(150, 18)
        Me.CheckEdit6.TabIndex = 21
        '
        'TrackBarControl3
        '
        Me.TrackBarControl3.EditValue = 5
        Me.TrackBarControl3.Location = New System.Drawing.Point(179, 55)
        Me.TrackBarControl3.Name = "TrackBarControl3"
        Me.TrackBarControl3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TrackBarControl3.Properties.Appearance.Options.UseBackColor = True
        Me.TrackBarControl3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TrackBarControl3.Properties.Maximum = 5
        Me.TrackBarControl3.Properties.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrackBarControl3.Size = New System.Drawing.Size(110, 45)
        Me.TrackBarControl3.TabIndex = 20
        Me.TrackBarControl3.Value = 5
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(80, 69)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Thread Priority"
        Me.CheckEdit1.Size = New System.Drawing.Size(93, 18)
        Me.CheckEdit1.TabIndex = 19
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(3, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(139, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(267, 13)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "To save the changes you have made, click OK or Apply." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(82, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(283, 13)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "These settings will affect how the Control Center behaves."
        '
        'TrackBarControl1
        '
        Me.TrackBarControl1.EditValue = 15
        Me.TrackBarControl1.Location = New System.Drawing.Point(179, 303)
        Me.TrackBarControl1.Name = "TrackBarControl1"
        Me.TrackBarControl1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TrackBarControl1.Properties.Appearance.Options.UseBackColor = True
        Me.TrackBarControl1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TrackBarControl1.Properties.Maximum = 100
        Me.TrackBarControl1.Properties.Minimum = 15
        Me.TrackBarControl1.Properties.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarControl1.Size = New System.Drawing.Size(172, 45)
        Me.TrackBarControl1.TabIndex = 16
        Me.TrackBarControl1.Value = 15
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(80, 187)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = "Start Minimized"
        Me.CheckEdit2.Size = New System.Drawing.Size(150, 18)
        Me.CheckEdit2.TabIndex = 1
        '
        'CheckEdit5
        '
        Me.CheckEdit5.Location = New System.Drawing.Point(80, 314)
        Me.CheckEdit5.Name = "CheckEdit5"
        Me.CheckEdit5.Properties.Caption = "Transparency"
        Me.CheckEdit5.Size = New System.Drawing.Size(88, 18)
        Me.CheckEdit5.TabIndex = 15
        '
        'CheckEdit4
        '
        Me.CheckEdit4.Location = New System.Drawing.Point(80, 109)
        Me.CheckEdit4.Name = "CheckEdit4"
        Me.CheckEdit4.Properties.Caption = "Confirm When Exiting"
        Me.CheckEdit4.Size = New System.Drawing.Size(150, 18)
        Me.CheckEdit4.TabIndex = 8
        '
        'CheckEdit9
        '
        Me.CheckEdit9.Location = New System.Drawing.Point(102, 279)
        Me.CheckEdit9.Name = "CheckEdit9"
        Me.CheckEdit9.Properties.Caption = "Hide Taskbar Icon When Minimized"
        Me.CheckEdit9.Size = New System.Drawing.Size(204, 18)
        Me.CheckEdit9.TabIndex = 13
        '
        'CheckEdit8
        '
        Me.CheckEdit8.Location = New System.Drawing.Point(102, 253)
        Me.CheckEdit8.Name = "CheckEdit8"
        Me.CheckEdit8.Properties.Caption = "Always Hide Taskbar Icon"
        Me.CheckEdit8.Size = New System.Drawing.Size(150, 18)
        Me.CheckEdit8.TabIndex = 12
        '
        'CheckEdit7
        '
        Me.CheckEdit7.Location = New System.Drawing.Point(80, 227)
        Me.CheckEdit7.Name = "CheckEdit7"
        Me.CheckEdit7.Properties.Caption = "Display System Tray Icon"
        Me.CheckEdit7.Size = New System.Drawing.Size(150, 18)
        Me.CheckEdit7.TabIndex = 11
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.CheckEdit10)
        Me.XtraTabPage3.Controls.Add(Me.LinkLabel1)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage3.Controls.Add(Me.TrackBarControl2)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl9)
        Me.XtraTabPage3.Controls.Add(Me.PictureBox3)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage3.Controls.Add(Me.CheckEdit3)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage3.Controls.Add(Me.CheckEdit12)
        Me.XtraTabPage3.Controls.Add(Me.CheckEdit13)
        Me.XtraTabPage3.Controls.Add(Me.PictureBox2)
        Me.XtraTabPage3.Controls.Add(Me.SpinEdit1)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(425, 364)
        Me.XtraTabPage3.Text = "Registry Repair"
        '
        'CheckEdit10
        '
        Me.CheckEdit10.Location = New System.Drawing.Point(81, 69)
        Me.CheckEdit10.Name = "CheckEdit10"
        Me.CheckEdit10.Properties.Caption = "Start with Wizard"
        Me.CheckEdit10.Size = New System.Drawing.Size(122, 18)
        Me.CheckEdit10.TabIndex = 34
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(120, 272)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(73, 13)
        Me.LinkLabel1.TabIndex = 41
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Learn More..."
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(359, 147)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl12.TabIndex = 33
        Me.LabelControl12.Text = "0%"
        '
        'TrackBarControl2
        '
        Me.TrackBarControl2.EditValue = 15
        Me.TrackBarControl2.Location = New System.Drawing.Point(182, 135)
        Me.TrackBarControl2.Name = "TrackBarControl2"
        Me.TrackBarControl2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TrackBarControl2.Properties.Appearance.Options.UseBackColor = True
        Me.TrackBarControl2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TrackBarControl2.Properties.Maximum = 100
        Me.TrackBarControl2.Properties.Minimum = 15
        Me.TrackBarControl2.Properties.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarControl2.Size = New System.Drawing.Size(172, 45)
        Me.TrackBarControl2.TabIndex = 32
        Me.TrackBarControl2.Value = 15
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(73, 246)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(334, 39)
        Me.LabelControl9.TabIndex = 40
        Me.LabelControl9.Text = "Choose how many backups you would like to save.  Older backups will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be deleted to make room f" & _
            "or more when the max number has been" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reached."
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(26, 242)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.TabIndex = 39
        Me.PictureBox3.TabStop = False
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl5.LineColor = System.Drawing.Color.Silver
        Me.LabelControl5.LineLocation = CType(2, DevExpress.XtraEditors.LineLocation)
        Me.LabelControl5.LineOrientation = CType(1, DevExpress.XtraEditors.LabelLineOrientation)
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(26, 218)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(377, 11)
        Me.LabelControl5.TabIndex = 31
        Me.LabelControl5.Text = " "
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(83, 13)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(240, 13)
        Me.LabelControl4.TabIndex = 26
        Me.LabelControl4.Text = "Choose your settings for the Registry Repair tool."
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(233, 325)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl11.TabIndex = 38
        Me.LabelControl11.Text = "of the latest backups"
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(81, 146)
        Me.CheckEdit3.Name = "CheckEdit3"
        Me.CheckEdit3.Properties.Caption = "Transparency"
        Me.CheckEdit3.Size = New System.Drawing.Size(100, 18)
        Me.CheckEdit3.TabIndex = 28
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(140, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(267, 13)
        Me.LabelControl3.TabIndex = 27
        Me.LabelControl3.Text = "To save the changes you have made, click OK or Apply." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(141, 325)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl10.TabIndex = 37
        Me.LabelControl10.Text = "Keep "
        '
        'CheckEdit12
        '
        Me.CheckEdit12.Location = New System.Drawing.Point(81, 108)
        Me.CheckEdit12.Name = "CheckEdit12"
        Me.CheckEdit12.Properties.Caption = "Automatically Repair Errors"
        Me.CheckEdit12.Size = New System.Drawing.Size(156, 18)
        Me.CheckEdit12.TabIndex = 24
        '
        'CheckEdit13
        '
        Me.CheckEdit13.Location = New System.Drawing.Point(108, 298)
        Me.CheckEdit13.Name = "CheckEdit13"
        Me.CheckEdit13.Properties.Caption = "Enable System Backups"
        Me.CheckEdit13.Size = New System.Drawing.Size(180, 18)
        Me.CheckEdit13.TabIndex = 35
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(3, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.TabIndex = 25
        Me.PictureBox2.TabStop = False
        '
        'SpinEdit1
        '
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(171, 322)
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.SpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEdit1.Properties.Mask.EditMask = "###"
        Me.SpinEdit1.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.SpinEdit1.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit1.Size = New System.Drawing.Size(52, 20)
        Me.SpinEdit1.TabIndex = 36
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton4.Location = New System.Drawing.Point(374, 400)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(61, 26)
        Me.SimpleButton4.TabIndex = 6
        Me.SimpleButton4.Text = "Apply"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.Location = New System.Drawing.Point(208, 400)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(61, 26)
        Me.SimpleButton2.TabIndex = 4
        Me.SimpleButton2.Text = "OK"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Location = New System.Drawing.Point(292, 400)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(61, 26)
        Me.SimpleButton1.TabIndex = 3
        Me.SimpleButton1.Text = "Cancel"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 432)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.CheckEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage3.PerformLayout()
        CType(Me.CheckEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TrackBarControl3 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackBarControl1 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CheckEdit10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackBarControl2 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgramList As System.Windows.Forms.ImageList
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RichListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
End Class
