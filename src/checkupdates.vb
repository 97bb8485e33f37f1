Imports System.Net
Imports System.IO
Imports BradeLor.VALDETIA
Imports BradeLor.VALDETIA.Common
Imports BradeLor.VALDETIA.Registry
Imports BradeLor.VALDETIA.Declares

''' <summary>
''' Dialog that downloads a small update descriptor and lists an installer and/or a data-file update
''' as checkable items. It then downloads the checked items and can launch the installer, and Killed
''' tells the caller whether to exit.
''' </summary>
Public Class checkupdates
    ''' <summary>
    ''' Byte count that scarica adds to and each Timer1 tick reads and resets to show download
    ''' speed.
    ''' </summary>
    Private scaricato As Double
    Private scaricatoTemp As Double
    ''' <summary>
    ''' Shared, so it outlives each dialog instance; DisplayUpdater returns whatever value was last
    ''' assigned, and only the install prompt assigns it.
    ''' </summary>
    Public Shared Killed As KillApp

    Public Sub New()


        ' The skin is set before InitializeComponent so the designer-built controls are created
        ' with it; "iMaginary" is used when no registry value exists.
        LookAndFeel.SkinName = RegStringRead("Main", "Skin", "iMaginary")
        DevExpress.Skins.SkinManager.EnableFormSkins()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Shows the dialog modally with the given skin, overriding the registry skin set in the
    ''' constructor, and returns Killed only after the dialog closes.
    ''' </summary>
    Public Shared Function DisplayUpdater(ByVal Skin As String) As KillApp
        Dim updateForm = New checkupdates
        updateForm.DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(Skin)
        updateForm.ShowDialog()
        updateForm.Dispose()
        Return Killed
    End Function

    'EasyRead -- SimpleButton7  -- Button that activates & verifies the selected update
    Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton7.Click
        ' The button caption doubles as the dialog's mode: "Check for Updates" fetches the
        ' descriptor, "Update Software" downloads the checked items, and the Select Case below
        ' branches on the same text.
        If SimpleButton7.Text = "Check for Updates" Then
            BarStaticItem1.Caption = "Status:   Checking for updates.  Please wait."
        Else
            BarStaticItem1.Caption = "Status:   Retrieving update.  Please wait."
        End If

        ' Returns before the button is disabled or the timer started, so the form stays ready for
        ' another attempt.
        If Not My.Computer.Network.Ping(IP) Then
            MsgBox("An active internet connection could not be established.  " +
                   "Please connect to the internet and try again.", MsgBoxStyle.Critical)
            BarStaticItem1.Caption = "Status:   Could not establish internet connection."
            Return
        End If
        Me.SimpleButton7.Enabled = False
        ProgressBarControl1.Position = 0
        Timer1.Enabled = True


        Dim isNEWPATCH As Boolean
        Dim isMGRNEW As Boolean

        Dim UPD_ITM As ListViewItem
        UPD_ITM = New ListViewItem
        ' The working folder is the parent of the per-user application data directory; every
        ' downloaded file is written here.
        Dim dir As String = IO.Path.GetDirectoryName(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
        Dim CurrentMGRMD5 As String
        Dim LatestPatchVer As String

        ' A missing data file gets the marker "MISSINGFILE" instead of a hash, so isUPDATENEW
        ' reports it as new unless the descriptor contains that marker.
        If Not My.Computer.FileSystem.FileExists(dir & "\xprpdb.dat") Then
            CurrentMGRMD5 = "MISSINGFILE"
        Else
            CurrentMGRMD5 = MD5File(dir & "\xprpdb.dat")
        End If

        Dim i As Integer
        Dim isComplete As Boolean
        Dim path As String
        Dim downloadPath As String

        Select Case SimpleButton7.Text
            Case "Check for Updates"
                ListView1.Items.Clear()
                If scarica(Domain("downloads/latest/xprp_update.dat"), ProgressBarControl1, dir & "\xprp_update.dat") Then
                    isNEWPATCH = isUPDATENEW(dir & "\xprp_update.dat", CurrentMGRMD5, LatestPatchVer, isMGRNEW)

                    If isNEWPATCH Then
                        SimpleButton7.Text = "Update Software"
                        UPD_ITM.Text = "XP Repair Pro  -  Version " & LatestPatchVer
                        UPD_ITM.Checked = True
                        UPD_ITM.ImageIndex = 0
                        ' Each item's Tag holds its download URL, which the Update Software branch
                        ' reads back to fetch the file.
                        UPD_ITM.Tag = Domain("") & "downloads/latest/xprepairpro5_standard_x86.exe"
                        ListView1.Items.Add(UPD_ITM)
                    End If


                    ' A fresh item is created here so the installer item already added is left
                    ' unchanged.
                    If isMGRNEW Then
                        UPD_ITM = New ListViewItem
                        SimpleButton7.Text = "Update Software"
                        UPD_ITM.Text = "Startup Manager  -  Trusted Programs Update"
                        UPD_ITM.Checked = True
                        UPD_ITM.ImageIndex = 1
                        UPD_ITM.Tag = Domain("") & "downloads/latest/xprpdb.dat"
                        ListView1.Items.Add(UPD_ITM)
                    End If
                    ' With nothing new, the unused first item is reused as a plain message row and
                    ' checkboxes are hidden; the caption stays in check mode.
                    If Not isNEWPATCH And Not isMGRNEW Then
                        ListView1.CheckBoxes = False
                        UPD_ITM.Text = "No updates are available."
                        UPD_ITM.ImageIndex = 2
                        UPD_ITM.Tag = ""
                        ListView1.Items.Add(UPD_ITM)
                        BarStaticItem1.Caption = "Status:  No new updates are available."
                    End If
                Else
                    ' Both answers jump to CleanUp, so a failed check skips the lastcheck
                    ' timestamp write.
                    Select Case valdetiaMsg.DisplayLocal("There was a problem contacting the update server.  Would you like to visit " +
                                        "our website to manually check for an update?", "Update Failed",
                                        valdetiaMsg.VALDETIAButtons.YesNo, GetFileImage("res_32x32_critical"),
                                        MessageBoxDefaultButton.Button1, "Download", "Cancel", "OK")
                        Case DialogResult.Yes
                            BrowseTo(Domain("downloads"), "", True)
                            BarStaticItem1.Caption = "Status:  Could not reach the update server."
                            GoTo CleanUp
                        Case Else
                            GoTo CleanUp
                    End Select
                End If
                BarStaticItem1.Caption = "Status:  Update check complete."
            Case "Update Software"
                ' Checked items download in list order; the first failure leaves through CleanUp,
                ' so later items are not fetched and the dialog stays open.
                For i = 0 To ListView1.Items.Count - 1
                    If ListView1.Items.Item(i).Checked = True Then
                        path = ListView1.Items.Item(i).Tag

                        ' The file name is the text after the last slash, e.g.
                        ' ".../downloads/latest/xprpdb.dat" becomes dir\xprpdb.dat, replacing the
                        ' file whose hash the next check reads.
                        downloadPath = dir & "\" & Mid(path, InStrRev(path, "/") + 1)
                        BarStaticItem1.Caption = "Status:  Downloading File  " & downloadPath
                        isComplete = scarica(path, ProgressBarControl1, downloadPath)
                        If Not isComplete Then
                            Select Case valdetiaMsg.DisplayLocal("There was a problem contacting the update server.  Would you like to visit " +
                                        "our website to manually check for an update?", "Update Failed",
                                        valdetiaMsg.VALDETIAButtons.YesNo, GetFileImage("res_32x32_critical"),
                                        MessageBoxDefaultButton.Button1, "Download", "Cancel", "OK")
                                Case DialogResult.Yes
                                    BrowseTo(Domain("downloads"), "", True)
                                    BarStaticItem1.Caption = "Status:  Could not reach the update server."
                                    GoTo CleanUp
                                Case Else
                                    GoTo CleanUp
                            End Select
                        End If
                    End If
                Next
                ' Only the first row is tested because the installer item, when offered, is always
                ' added before the data-file item.
                If ListView1.Items(0).Checked = True AndAlso InStr(ListView1.Items(0).Text, "XP Repair Pro") <> 0 Then
                    Dim MSG As MsgBoxResult = MsgBox("XP Repair Pro will now exit to perform the update.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Install Update")
                    If MSG = MsgBoxResult.Ok Then
                        ' The installer is started without waiting, and Kill tells the caller of
                        ' DisplayUpdater to shut the application down.
                        Shell(dir & "\xprepairpro5_standard_x86.exe", AppWinStyle.NormalFocus)
                        checkupdates.Killed = KillApp.Kill
                    Else
                        checkupdates.Killed = KillApp.DontKill
                        ' Cancelling skips the reset and close below, so the list and the Update
                        ' Software caption remain.
                        GoTo CleanUp
                    End If
                End If
                ' Execution continues past Me.Close() to the timestamp write and cleanup below.
                SimpleButton7.Text = "Check for Updates"
                ListView1.Items.Clear()
                Me.Close()
        End Select
        Registry.RegIntegerWrite("updater", "lastcheck", UNIX_Timestamp(Date.Now))
' Shared exit for success and failure: stops the speed timer, re-enables the button and hides the
' speed readout.
CleanUp:
        Timer1.Enabled = False
        Me.SimpleButton7.Enabled = True
        BarStaticItem2.Caption = ""
        BarStaticItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''EasyRead -- isUPDATENEW  -- Checks for the current update files
    Private Function isUPDATENEW(ByVal path As String, ByVal CurrentMGRMD5 As String, ByRef LatestVersion As String, ByRef isMGRNEW As Boolean) As Boolean
        ' Any runtime error skips only the statement that raised it, and the function carries on.
        On Error Resume Next
        Dim localVER As String()
        localVER = Split(myVER, ".")

        Dim updateFile As String = My.Computer.FileSystem.ReadAllText(path)
        Dim UPD As String()
        ' Only the first line is used, split on dots, e.g. "Version=5.2.7" gives "Version=5", "2"
        ' and "7".
        UPD = Split(updateFile, vbCr + vbLf)
        UPD = Split(UPD(0), ".")

        ' The last character of the first part plus the other two parts gives "5.2.7" in that
        ' example.
        LatestVersion = Strings.Right(UPD(0), 1) & "." & UPD(1) & "." & UPD(2)
        ' Only major version 5 qualifies; minor and then patch are compared numerically with
        ' myVER, so against "5.2.3" the patch 7 beats 3 and the result is True.
        If UPD(0) = "Version=5" Then
            If Val(UPD(1)) > Val(localVER(1)) Then
                isUPDATENEW = True
            ElseIf Val(UPD(1)) = Val(localVER(1)) AndAlso Val(UPD(2)) > Val(localVER(2)) Then
                isUPDATENEW = True
            End If
        End If

        ' The local data file counts as outdated when its hash text appears nowhere in the
        ' descriptor, since InStr returns 0 when not found.
        If InStr(updateFile, CurrentMGRMD5) = 0 Then isMGRNEW = True
    End Function




#Region "Progressbar Code"
    ''' <summary>
    ''' Streams sURL into Filename in chunks of up to 1000 bytes, advancing pProgress and the status
    ''' caption, and returns True on completion or False after any error.
    ''' </summary>
    Public Function scarica(ByVal sURL As String, ByVal pProgress As DevExpress.XtraEditors.ProgressBarControl, ByVal Filename As String) As Boolean
        On Error GoTo L0

        Dim BytesRead As Integer
        Const sizchunk = 1000

        ' FileMode.Create truncates an existing file, so an interrupted download leaves a partial
        ' file in its place.
        Dim fs As New FileStream(Filename, FileMode.Create)

        Dim ChunkRead(sizchunk - 1) As Byte

        Dim oResponseStream As Stream
        Dim oRequest As HttpWebRequest = System.Net.WebRequest.Create(sURL)
        Dim myHttpWebResponse As HttpWebResponse = CType(oRequest.GetResponse(), HttpWebResponse)
        oResponseStream = oRequest.GetResponse().GetResponseStream()
        pProgress.Position = 0
        ' The progress maximum is the server's ContentLength, and the position is clamped below so
        ' it never passes it.
        pProgress.Properties.Maximum = myHttpWebResponse.ContentLength
        Timer1.Enabled = True


        ' Read returns 0 only at the end of the stream, which ends the loop after one final
        ' zero-length write.
        Do
            BytesRead = oResponseStream.Read(ChunkRead, 0, sizchunk)
            scaricato = scaricato + BytesRead

            If pProgress.Position + BytesRead <= pProgress.Properties.Maximum Then
                pProgress.Position += BytesRead
            Else
                pProgress.Position = pProgress.Properties.Maximum
            End If

            fs.Write(ChunkRead, 0, BytesRead)
            ' Kb here divides by 1024, whereas the speed shown in Timer1_Tick divides by 1000.
            BarStaticItem1.Caption = "Progress:  " & Format(pProgress.Position / 1024, "#,###,###,###0.00") + " Kb of " & Format(pProgress.Properties.Maximum / 1024, "#,###,###,###0.00") + " Kb"
        Loop Until BytesRead = 0
        ' Forces a full bar when ContentLength was larger than the bytes actually read.
        pProgress.Position = pProgress.Properties.Maximum
        scaricato = 0.0
        oResponseStream.Close()
        fs.Close()

        Return True
' Error exit: closes whichever of the file and response was opened and reports failure.
L0:
        If fs IsNot Nothing Then fs.Close()
        If myHttpWebResponse IsNot Nothing Then myHttpWebResponse.Close()
        Timer1.Enabled = True
        Return False
    End Function
#End Region

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        ' Converts the bytes counted since the previous tick to Kb and resets the counter, so the
        ' rate shown depends on the timer's interval.
        scaricatoTemp = scaricato / 1000
        scaricato = 0.0
        BarStaticItem2.Caption = "Downloading:  " + Format(scaricatoTemp, "#,###,###,###0.00") + " Kb/sec"

    End Sub

    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Common.LaunchHelpfile()
    End Sub

    Private Sub checkupdates_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each activation replaces the TopMost set during Load with the AlwaysonTop registry
        ' value, which defaults to off.
        Me.TopMost = CBool(RegIntegerRead("Main", "AlwaysonTop", 0))
    End Sub

    Private Sub checkupdates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order sets the image indexes used by the list: 0 for the installer, 1 for the data
        ' file, 2 for the no-updates row.
        ImageList1.Images.Add(GetFileImage("res_xprp4_16x16_icon"))
        ImageList1.Images.Add(GetFileImage("res_16x16_startup"))
        ImageList1.Images.Add(GetFileImage("res_16x16_dont"))

        ListView1.Items.Clear()
        ListView1.CheckBoxes = True       'display the items' checkboxes
        SimpleButton7.Image = GetFileImage("res_16x16_productupdates")
        Me.Icon = ReturnIcon(GetFileImage("res_16x16_productupdates"))

        ' When nothing is stored, auto-check is on and the interval index is 2.
        CheckEdit1.Checked = CBool(RegIntegerRead("updater", "autocheck", 1))
        ComboBoxEdit1.SelectedIndex = RegIntegerRead("updater", "interval", 2)
        SimpleButton7.Text = "Check for Updates"
        BarStaticItem1.Caption = "Status:   Waiting"
        ProgressBarControl1.Position = 0
        Me.TopMost = True
    End Sub

    Private Sub SimpleButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton8.Click
        Me.Close()
    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        ComboBoxEdit1.Enabled = CheckEdit1.Checked
        ' CheckState is stored as its integer value, 0 for unchecked and 1 for checked.
        Registry.RegIntegerWrite("updater", "autocheck", CheckEdit1.CheckState)
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        Registry.RegIntegerWrite("updater", "interval", ComboBoxEdit1.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Result returned by DisplayUpdater: Kill after the installer was launched, DontKill when the
    ''' install prompt was cancelled.
    ''' </summary>
    Public Enum KillApp
        DontKill
        Kill
    End Enum
End Class
