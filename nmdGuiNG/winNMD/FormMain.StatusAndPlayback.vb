' Keeps the main window in step with the device and with running jobs. A timer tick uses
' ButtonPlay.Enabled as its connected marker: while it is false, the tick calls md.initNetMD and
' Button12_Click; once connected, it polls the current track and position into labels, tray text,
' list highlighting and menu enablement. Job events arrive through ShowMDprogress, which marshals
' to the progress window's thread, renders status keys as localized lines in two lists and writes
' e.cancel back from that window's state. recordStart and recDone disable and re-enable the
' controls around a job, and the remaining handlers forward buttons and menus, toggle a compact
' tray mode, write the disc name and open an in-place title editor.
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports ClassLibraryMDevents

Namespace winNMD
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form
    Implements myTools.MainFormMessageInterface

    ''' <summary>
    ''' Called from a job's thread for every status event. After marshalling, it updates the
    ''' encoding bar, writes a separator or renders a localized line, then sets e.cancel from the
    ''' progress window's state. A DX9_ status returns before any of this and leaves e.cancel as the
    ''' caller passed it.
    ''' </summary>
    Public Sub ShowMDprogress(ByVal sender As Object, ByVal e As myTools.MDevent) Implements myTools.MainFormMessageInterface.ShowMDprogress
        ' Marshalled through the progress window, which is shown while a job reports: under Mono the
        ' main window's own handle is not yet made while FormReg's test recording runs.
        If progress.InvokeRequired Then
            Dim d As myTools.ShowMDprogressHandler
            Dim args(1) As Object
            d = AddressOf ShowMDprogress
            args(0) = sender
            args(1) = e
            ' ENCPROGRESS is posted without waiting, so its e.cancel is only written later on the
            ' UI thread. Every other status waits in Invoke, so e.cancel is already set when
            ' control returns to the job.
            If e.mdStatus = "ENCPROGRESS" Then
                progress.BeginInvoke(d, args)
            Else
                progress.Invoke(d, args)
            End If
            Exit Sub
        End If

        Try
            If e.mdStatus.StartsWith("DX9_") Then
                Exit Sub
            End If
            progress.myFormCopy = copyDialog
            If progress.Visible Then
                If e.mdStatus = "ENCPROGRESS" Then
                    Dim tmpreadout As Double
                    tmpreadout = e.d1
                    ' Readouts outside 0..100 are dropped: 42.6 sets the bar to 43, while -1 or
                    ' 101 leave the bar unchanged.
                    If tmpreadout >= 0 And tmpreadout <= 100 Then
                        progress.ProgressBarEncoding.Value = Math.Round(tmpreadout)
                        progress.ProgressBarEncoding.Maximum = 100
                    End If
                ElseIf e.mdStatus = "CLEAR" Or e.mdStatus = "2:CLEAR" Then
                    If e.mdStatus.StartsWith("2:") Then
                        progress.ListBoxStatus2.Items.Add("---")
                    Else
                        progress.ListBoxStatus1.Items.Add("---")
                    End If
                Else
                    ' Both recording keys add d2 to the bar only while the sum stays within
                    ' Maximum, then fall through to the list output below. The remainder goes to
                    ' getTime as milliseconds: Maximum 180000 and Value 60000 give 120000, shown
                    ' as 2 minutes and get00(0).
                    If e.mdStatus = "recordwavprogress1" Or e.mdStatus = "recordwavprogress2" Then
                        If progress.ProgressBarMDstatus.Value + Math.Round(e.d2) <= progress.ProgressBarMDstatus.Maximum Then
                            progress.ProgressBarMDstatus.Value = progress.ProgressBarMDstatus.Value + Math.Round(e.d2)
                        End If
                        progress.LabelFortschritt.Text = progress.trackLabel & " (" & getTime(progress.ProgressBarMDstatus.Maximum - progress.ProgressBarMDstatus.Value) & " " & myResource.GetString("remain") & ")"
                    End If
                    Dim sText As String
                    ' The status key doubles as a resource name; when there is no entry, the raw
                    ' key is shown, so unknown statuses still appear.
                    sText = myResource.GetString(e.mdStatus)
                    If sText Is Nothing Or sText = "" Then
                        sText = e.mdStatus
                    End If
                    Dim roundedD1 As Integer
                    Dim roundedD2 As Integer
                    ' Math.Round rounds half to even, so a d1 of 2.5 prints as 2 and 3.5 as 4.
                    roundedD1 = Math.Round(e.d1)
                    roundedD2 = Math.Round(e.d2)
                    sText = sText.Replace("/i1", e.i1.ToString())
                    sText = sText.Replace("/i2", e.i2.ToString())
                    sText = sText.Replace("/d1", roundedD1.ToString())
                    sText = sText.Replace("/d2", roundedD2.ToString())
                    sText = sText.Replace("/s1", e.s1)
                    sText = sText.Replace("/s2", e.s2)
                    Trace.WriteLine(e.mdStatus & " --> " & sText)
                    progress.ListBoxStatus1.BeginUpdate()
                    progress.ListBoxStatus2.BeginUpdate()
                    ' A leading '2:' sends the line to the second list, and a leading '|' or '2:|'
                    ' marks a line that may replace the previous one. When such a line ends in
                    ' '%', the last entry is removed first, so a percentage rewrites one line
                    ' instead of piling up. On an empty list RemoveAt throws, and the Catch below
                    ' logs it.
                    If sText.StartsWith("|") Or sText.StartsWith("2:|") Then
                        If sText.StartsWith("2:|") Then
                            If sText.EndsWith("%") Then
                                progress.ListBoxStatus2.Items.RemoveAt(progress.ListBoxStatus2.Items.Count - 1)
                            End If
                            ' Substring(3) strips '2:|', and Substring(1) in the other branch
                            ' strips '|'.
                            sText = sText.Substring(3)
                            progress.ListBoxStatus2.Items.Add(sText)
                        Else
                            If sText.EndsWith("%") Then
                                progress.ListBoxStatus1.Items.RemoveAt(progress.ListBoxStatus1.Items.Count - 1)
                            End If
                            sText = sText.Substring(1)
                            progress.ListBoxStatus1.Items.Add(sText)
                        End If
                    Else
                        If sText.StartsWith("2:") Then
                            sText = sText.Substring(2)
                            progress.ListBoxStatus2.Items.Add(sText)

                        Else
                            progress.ListBoxStatus1.Items.Add(sText)
                        End If
                    End If
                    ' Selecting the last entry scrolls each list to its newest line; on an empty
                    ' list the index is -1, which clears the selection.
                    progress.ListBoxStatus1.SelectedIndex = progress.ListBoxStatus1.Items.Count - 1
                    progress.ListBoxStatus2.SelectedIndex = progress.ListBoxStatus2.Items.Count - 1
                    progress.ListBoxStatus1.EndUpdate()
                    progress.ListBoxStatus2.EndUpdate()
                End If
                ' The job learns of a cancel request only through this flag on each event, so
                ' closing the progress window or setting wantsCancel stops it at its next report.
                If progress.wantsCancel Or (progress.Visible = False) Then
                    e.cancel = True
                Else
                    e.cancel = False
                End If
            Else
                ' Events that arrive while the progress window is hidden are answered with cancel.
                e.cancel = True
            End If
        Catch ex As Exception
            ' A failure while rendering becomes a visible line in list 1 instead of propagating
            ' back into the job's thread.
            progress.ListBoxStatus1.Items.Add("ERROR (" & e.mdStatus & "/" & ex.Message & "/" & ex.Source & ")")
        End Try

    End Sub

    ''' <summary>
    ''' Minutes are Floor(seconds/60) and are not capped at 59. For 125000 ms this gives 2 and 125
    ''' Mod 60 = 5, so the result is '2:' followed by get00(5).
    ''' </summary>
    Private Function getTime(ByVal milliseconds As Long) As String

        Dim seconds As Double = milliseconds / 1000
        Dim sTime As String
        sTime = Math.Floor(seconds / 60).ToString & ":" & get00(Math.Floor(seconds Mod 60))
        Return sTime
    End Function

    ''' <summary>
    ''' Three fields, each passed through get00: minutes, whole seconds mod 60, and the sub-second
    ''' remainder times 0.073, floored. For 61500 ms this gives 1, 1 and Floor(500*0.073) = 36.
    ''' </summary>
    Private Function getTime000(ByVal milliseconds As Long) As String

        Dim seconds As Double = milliseconds / 1000
        Dim sTime As String
        sTime = get00(Math.Floor(seconds / 60)) & ":" & get00(Math.Floor(milliseconds / 1000) Mod 60) & ":" & get00(Math.Floor((milliseconds Mod 1000) * 0.073))
        Return sTime
    End Function

    ''' <summary>
    ''' Called while a job runs and, from the tick, while the progress window is up. Dropping both
    ''' context menus keeps right-click commands away until recDone restores them.
    ''' </summary>
    Sub recordStart() 'Disable alle Controls
        ButtonRecord.Enabled = False
        ButtonPlay.Enabled = False
        ButtonStop.Enabled = False
        ButtonPause.Enabled = False
        ButtonBack.Enabled = False
        ButtonNext.Enabled = False
        ButtonREW.Enabled = False
        ButtonFF.Enabled = False
        ButtonMini.Enabled = False
        ButtonInvSel.Enabled = False
        ButtonRecord.Enabled = False
        ButtonReorderUp.Enabled = False
        ButtonReorderDown.Enabled = False
        ButtonFormat.Enabled = False
        TextBoxDiscName.Enabled = False
        ComboBoxMultiByte.Enabled = False
        ListViewSongs.Enabled = False
        ListViewSongs.ContextMenu = Nothing
        Me.ContextMenu = Nothing
    End Sub

    ''' <summary>
    ''' May be called from a job's thread; BeginInvoke queues the re-enable on the UI thread without
    ''' blocking that thread.
    ''' </summary>
    Sub recDone() Implements myTools.MainFormMessageInterface.recDone 'Enable alle Controls nach getaner Arbeit
        If Me.InvokeRequired Then
            Dim d As myTools.setRecDoneHandler
            d = AddressOf recDone
            Me.BeginInvoke(d)
            Exit Sub
        End If
        ButtonRecord.Enabled = True
        ButtonPlay.Enabled = True
        ButtonStop.Enabled = True
        ButtonPause.Enabled = True
        ButtonBack.Enabled = True
        ButtonNext.Enabled = True
        ButtonREW.Enabled = True
        ButtonFF.Enabled = True
        ButtonMini.Enabled = True
        ButtonInvSel.Enabled = True
        ButtonRecord.Enabled = True
        ButtonReorderUp.Enabled = True
        ButtonReorderDown.Enabled = True
        ButtonFormat.Enabled = True
        TextBoxDiscName.Enabled = True
        ComboBoxMultiByte.Enabled = True
        ListViewSongs.Enabled = True
        ListViewSongs.ContextMenu = ContextMenuSongList
        Me.ContextMenu = ContextMenuApp
    End Sub

    ''' <summary>
    ''' Returns UBound of the processes sharing this process's name, which is their count minus one.
    ''' It is therefore above zero only when another instance runs: a single process gives 0. A
    ''' failure while listing processes also yields 0.
    ''' </summary>
    Private Function getProcCount()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName( _
                                            Process.GetCurrentProcess.ProcessName)
            Return UBound(aProcesses)
        Catch
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Runs on the timer and directly from TextBoxDiscName_KeyUp. Failed connect attempts
    ''' accumulate in errorCounter, and every tick that passes the early exits resets errorCounter
    ''' at the end.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Mono disables the other windows while a modal dialog shows, so ButtonPlay reads as
        ' disabled and the tick would reconnect and reload the list, losing its selection.
        If readingInThread Or (Not Me.Enabled And ListViewSongs.Items.Count > 0) Then
            Exit Sub
        End If
        ' When IsWindowsNT is false but IsWindowsNTversion is true, the timer stops and the
        ' application exits after a message.
        If md.IsWindowsNT = False And md.IsWindowsNTversion Then
            Timer1.Enabled = False
            MsgBox(myResource.GetString("versionErr"), MsgBoxStyle.Information, myResource.GetString("versionErrTitle"))
            Application.Exit()
        End If
        ' A missing encoding selection is set to the first entry, with dontReadNow raised only
        ' around that assignment.
        If ComboBoxMultiByte.SelectedIndex < 0 Then
            dontReadNow = True
            ComboBoxMultiByte.SelectedIndex = 0
            dontReadNow = False
        End If

        ' Only the failed-connect path leaves before the reset at the end, so errorCounter exceeds
        ' 18000 only after that many consecutive failures. Then, while stage is above zero,
        ' winnmd_autoclose.exe is started from the startup folder and the form closes.
        If errorCounter > 18000 And stage > 0 Then
            System.Diagnostics.Process.Start(Application.StartupPath & "\winnmd_autoclose.exe")
            Me.Close()
        End If
        ' While a job's progress window is up, the controls stay disabled and the window stays in
        ' front. Nothing else runs on these ticks, and errorCounter is not reset.
        If Not progress Is Nothing And progress.Visible = True Then
            recordStart()
            progress.BringToFront()
            progress.Focus()
            Exit Sub
        End If


        ' And binds tighter than Or. The message appears when errorCounter is -2, or when
        ' ButtonPlay is disabled, errorCounter is -1 and another instance exists. Neither operator
        ' short-circuits, so getProcCount runs on every tick that reaches here.
        If Not ButtonPlay.Enabled And _
         errorCounter = -1 And _
         getProcCount() > 0 Or _
         errorCounter = -2 Then
            Timer1.Enabled = False
            MsgBox(myResource.GetString("instanceErr"), MsgBoxStyle.Information, myResource.GetString("instanceErrTitle"))
            Application.Exit()
        Else


            Try


                ' Most list commands need at least one selected item, MenuItem2, 4 and 5 need
                ' exactly one, and FreeDB needs between 3 and 99.
                ButtonRecord.Enabled = (ListViewSongs.SelectedItems.Count > 0)
                MenuItem1.Enabled = (ListViewSongs.SelectedItems.Count > 0)
                MenuItemDelete.Enabled = (ListViewSongs.SelectedItems.Count > 0)
                ButtonReorderUp.Enabled = (ListViewSongs.SelectedItems.Count > 0)
                ButtonReorderDown.Enabled = (ListViewSongs.SelectedItems.Count > 0)
                MenuItemCheckin.Enabled = (ListViewSongs.SelectedItems.Count > 0)
                MenuItemFreeDB.Enabled = (ListViewSongs.SelectedItems.Count > 2 And ListViewSongs.SelectedItems.Count < 100)
                MenuItemRenameClipboard.Enabled = (ListViewSongs.SelectedItems.Count > 0)
                MenuItem2.Enabled = (ListViewSongs.SelectedItems.Count = 1)
                MenuItem4.Enabled = (ListViewSongs.SelectedItems.Count = 1)
                MenuItem5.Enabled = (ListViewSongs.SelectedItems.Count = 1)

                If Not ButtonPlay.Enabled Then

                    Try
                        checkCodepage()
                        StatusBar1.Text = myResource.GetString("initnetmd")
                        ' Refresh paints the status text now, before the init call below runs on
                        ' the UI thread.
                        StatusBar1.Refresh()
                        errN = md.initNetMD()
                        ' A nonzero result is only shown in LabelProtected; Button12_Click still
                        ' runs.
                        If errN <> 0 Then
                            LabelProtected.Text = "Err " + CStr(errN)
                        End If
                        Button12_Click(Nothing, Nothing)
                    Catch
                        ' A thrown init counts one more failure, shows the no-disc texts and
                        ' leaves the tick early.
                        errorCounter = errorCounter + 1
                        StatusBar1.Text = myResource.GetString("nodisc")
                        LabelInfoTime.Text = "--:--"
                        LabelInfo.Text = myResource.GetString("nodiscshort")
                        NotifyIcon1.Text = myResource.GetString("nodiscshort")
                        disableControls()
                        Exit Sub
                    End Try


                End If
                Dim tmpTrack As Integer
                tmpTrack = -1
                ' curTrack is set by ListViewSongs_DoubleClick to the track being edited, and the
                ' summary is rebuilt only while curTrack is negative. Sizes are whole MiB, so a
                ' free value of 10485760 shows as 10.
                If curTrack < 0 Then
                    staticStatusText = trackCount & " " & myResource.GetString("tracks") & ", " & Math.Round(free / 1024 / 1024, 0) & " " & myResource.GetString("mbfree") & ", " & Math.Round(capa / 1024 / 1024, 0) & " " & myResource.GetString("status") & " " & getNamesLength
                End If
                tmpTrack = md.getCurrentTrack
                Dim tmpTime As Integer
                tmpTime = md.getCurrentTrackPosition
                If LabelInfo.Visible = True Then
                    ' Track numbers are 1-based against list indexes. A track of 0, or one beyond
                    ' the list, throws here and lands in the outer Catch, which shows the eject
                    ' texts and disables the controls.
                    LabelInfo.Text = tmpTrack.ToString & "/" & trackCount.ToString & " " & ListViewSongs.Items.Item(tmpTrack - 1).SubItems.Item(4).Text & " (" & ListViewSongs.Items.Item(tmpTrack - 1).SubItems.Item(3).Text & ")"
                    LabelInfoTime.Text = getTime(tmpTime)
                End If
                If NotifyIcon1.Visible = True Then
                    NotifyIcon1.Text = tmpTrack.ToString & "/" & trackCount.ToString & " " & ListViewSongs.Items.Item(tmpTrack - 1).SubItems.Item(4).Text
                End If
                lasttracktime = tmpTime
                ' On a track change the marker column is cleared for every row, and the playing
                ' row gets '*' and a tint. Its entry in MenuItemGo is checked at the same index as
                ' its list row.
                If tmpTrack <> playTrack Then 'Track changed -> update List

                    For Each li As ListViewItem In ListViewSongs.Items
                        li.SubItems.Item(1).Text = ""
                        li.BackColor = ListViewSongs.BackColor
                    Next

                    For Each mi As MenuItem In MenuItemGo.MenuItems()
                        mi.Checked = False
                    Next
                    If tmpTrack > 0 Then
                        ListViewSongs.Items.Item(tmpTrack - 1).SubItems.Item(1).Text = "*"
                        ListViewSongs.Items.Item(tmpTrack - 1).BackColor = Color.Lavender
                        MenuItemGo.MenuItems(tmpTrack - 1).Checked = True
                    End If
                End If
                ' playTrack keeps the last polled track so that the loop above runs only on a
                ' change.
                playTrack = tmpTrack
            Catch ex As Exception

                Try
                    If md.ejected(1) Then
                        StatusBar1.Text = myResource.GetString("disceject")
                        LabelInfo.Text = myResource.GetString("disceject")
                        LabelInfoTime.Text = "--:--"
                    Else
                        StatusBar1.Text = myResource.GetString("disceject")
                        LabelInfo.Text = myResource.GetString("disceject")
                        LabelInfoTime.Text = "--:--"
                    End If
                Catch
                    StatusBar1.Text = myResource.GetString("disceject")
                    LabelInfo.Text = myResource.GetString("disceject")
                    LabelInfoTime.Text = "--:--"
                End Try
                disableControls()

            End Try
        End If

        ' Adds the 'copy' resource suffix when stage is not above zero and the title, ignoring
        ' '(c)', has no '(' after its first character; IndexOf gives -1 when it is absent. Once
        ' stage rises above zero, the suffix is removed again.
        If stage <= 0 And Me.Text.Replace("(c)", "").ToUpper.IndexOf("(") <= 0 Then
            Me.Text = Me.Text & myResource.GetString("copy")
        End If

        If stage > 0 And Me.Text.EndsWith(myResource.GetString("copy")) Then
            Me.Text = Me.Text.Replace(myResource.GetString("copy"), "")
        End If
        errorCounter = 0

    End Sub


    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        md.stop()
    End Sub

    Private Sub ButtonPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPause.Click
        md.pause()
    End Sub

    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        ' Errors from these calls are swallowed, so a failed skip leaves the display for the next
        ' tick to correct.
        Try
            md.prev(1, 1)
        Catch

        End Try
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        Try
            md.next(1)
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Toggles the compact, semi-transparent mode. The SuspendLayout and BeginUpdate made on
    ''' entering are balanced only by ResumeLayout and EndUpdate on leaving, so every mode change
    ''' must go through this method. running is true only while the switch is in progress.
    ''' </summary>
    Private Sub ButtonMini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMini.Click
        running = True
        If miniMode = False Then
            NotifyIcon1.Visible = True
            MenuItemClose.Visible = True
            MenuItemTr3.Visible = True
            MenuItemShowWindow.Visible = True
            Me.Visible = False
            Me.SuspendLayout()
            ListViewSongs.BeginUpdate()
            ' The normal size is stored and the editing controls hidden only when the window is
            ' not maximized. When entered from a maximized window, leaving restores whatever size
            ' was stored earlier.
            If Not Me.WindowState = FormWindowState.Maximized Then
                oldheight = Me.Height
                oldwidth = Me.Width
                StatusBar1.Visible = False
                ButtonFormat.Visible = False
                ButtonRecord.Visible = False
                ShowInTaskbar = False
                ButtonReorderUp.Visible = False
                ButtonReorderDown.Visible = False
                ButtonInvSel.Visible = False
                LabelInfo.Visible = True
                LabelInfoTime.Visible = True
                LabelDiscName.Visible = False
                TextBoxDiscName.Visible = False
            End If
            Me.FormBorderStyle = FormBorderStyle.None
            If Not Me.WindowState = FormWindowState.Maximized Then
                ' Height ends 5 pixels below LabelInfo. Width reaches ButtonInfo's right edge plus
                ' a margin equal to ButtonPlay.Left and 5 more pixels.
                Me.Height = LabelInfo.Top + LabelInfo.Height + 5
                Me.Width = ButtonInfo.Left + ButtonInfo.Width + ButtonPlay.Left + 5
            End If
            Me.Opacity = 0.7

            Me.Visible = True
            miniMode = True
        Else
            ' The window is hidden while the border, size and controls are restored, and shown
            ' again only after all of them are in place.
            Me.Visible = False
            NotifyIcon1.Visible = False
            MenuItemClose.Visible = False
            MenuItemTr3.Visible = False
            MenuItemShowWindow.Visible = False
            Me.ForeColor = SystemColors.ControlText
            Me.FormBorderStyle = FormBorderStyle.Sizable
            StatusBar1.Visible = True
            ButtonFormat.Visible = True
            ButtonInvSel.Visible = True
            ButtonRecord.Visible = True
            ButtonReorderUp.Visible = True
            ButtonReorderDown.Visible = True
            LabelInfo.Visible = False
            LabelInfoTime.Visible = False
            ShowInTaskbar = True
            TextBoxDiscName.Visible = True
            LabelDiscName.Visible = True
            LabelDiscName.BringToFront()
            LabelDiscName.ForeColor = Color.Black
            Me.Height = oldheight
            Me.Width = oldwidth
            Me.ResumeLayout()
            Me.Opacity = 1
            miniMode = False
            Me.Visible = True
            ListViewSongs.EndUpdate()
        End If
        ' Shortcut hints and the print button appear only outside compact mode.
        MenuItem3.ShowShortcut = Not miniMode
        MenuItem6.ShowShortcut = Not miniMode
        MenuItem7.ShowShortcut = Not miniMode
        MenuItem8.ShowShortcut = Not miniMode
        MenuItem9.ShowShortcut = Not miniMode
        MenuItem10.ShowShortcut = Not miniMode
        MenuItemOMG.ShowShortcut = Not miniMode
        MenuItemEject.ShowShortcut = Not miniMode
        MenuItemPoweroff.ShowShortcut = Not miniMode
        ButtonPrint.Visible = Not miniMode

        running = False

    End Sub

    Private Sub TextBoxDiscName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxDiscName.KeyDown
        ' Any key other than Tab or Escape marks the title as edited, Enter included.
        If e.KeyCode <> Keys.Tab And e.KeyCode <> Keys.Escape Then
            discTitleChanged = True
        End If
        If e.KeyCode = Keys.Enter Then
            Try
                ' Encoding choice 1 writes the name as double-byte text through getJis; any other
                ' choice uses the single-byte conversion.
                If ComboBoxMultiByte.SelectedIndex = 1 Then
                    md.setDiscNameDB(getJis(TextBoxDiscName.Text))
                Else
                    md.setDiscName(getJisSingleByte(TextBoxDiscName.Text))
                End If
            Catch
                MsgBox(myResource.GetString("error4"), MsgBoxStyle.Exclamation, myResource.GetString("error4title"))
            Finally
                ' Reloads the name from md after success and failure alike, so the box shows what
                ' was actually stored.
                TextBoxDiscName.Text = md.getDiscNameAutoUni()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Replaces the base OnLoad without calling MyBase.OnLoad, so Load event handlers are not
    ''' raised here. It only creates the shared title editor used by ListViewSongs_DoubleClick.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        trackEdit = New System.Windows.Forms.TextBox
    End Sub

    ''' <summary>
    ''' Opens trackEdit over the title cell of a single selected row. The row is found by its track
    ''' number minus one, so row order must match track numbers. The editor is a child of the form
    ''' rather than the list, hence the ListViewSongs offsets plus one pixel.
    ''' </summary>
    Private Sub ListViewSongs_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSongs.DoubleClick
        If checkWriteNotOK() Then
            Exit Sub
        End If
        If ListViewSongs.SelectedItems.Count >= 2 Then
            Exit Sub
        End If
        Dim lvi As ListViewItem
        lvi = ListViewSongs.SelectedItems.Item(0)
        Dim tmpTrack As Integer
        tmpTrack = Integer.Parse(lvi.Text)

        trackEdit.Text = lvi.SubItems.Item(4).Text
        curTrack = tmpTrack

        Dim r As Rectangle

        r = ListViewSongs.GetItemRect(tmpTrack - 1)
        ' Moves past the first four column widths so the box covers column 4, and uses that
        ' column's width.
        r.X = r.X + ListViewSongs.Columns(0).Width + ListViewSongs.Columns(1).Width + ListViewSongs.Columns(2).Width + ListViewSongs.Columns(3).Width
        r.Width = ListViewSongs.Columns(4).Width
        Me.Controls.Add(trackEdit)
        trackEdit.Left = r.Left + ListViewSongs.Left + 1
        trackEdit.Top = r.Top + ListViewSongs.Top + 1
        trackEdit.Height = r.Height
        trackEdit.Width = r.Width
        trackEdit.BringToFront()
        trackEdit.BorderStyle = BorderStyle.FixedSingle
        trackEdit.Show()
        trackEdit.Focus()
        trackEdit.SelectAll()
    End Sub


    Private Sub ListViewSongs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSongs.Click
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If checkWriteNotOK() Then
            Exit Sub
        End If
        ' lastLeftClick is set before the menu command reuses the double-click path.
        lastLeftClick = True
        ListViewSongs_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If ListViewSongs.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem
            lvi = ListViewSongs.SelectedItems.Item(0)
            Dim tmpTrack As Integer
            ' The track number is parsed from the first column's text; Integer.Parse throws on
            ' non-numeric text, and nothing here catches it.
            tmpTrack = Integer.Parse(lvi.Text)
            md.stop()

            md.go(tmpTrack)

        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If ListViewSongs.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem
            lvi = ListViewSongs.SelectedItems.Item(0)
            Dim tmpTrack As Integer
            tmpTrack = Integer.Parse(lvi.Text)
            md.go(tmpTrack)
            md.play()
        End If
    End Sub

    Private Sub ButtonInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInfo.Click
        Dim version As System.Version = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
        Dim versionText As String = "V" & version.Major & "." & version.Minor & "." & version.Build & "." & version.Revision
        version = Nothing
        info.LabelLang.Text = getLanguage()
        info.labelVersion.Text = "" & versionText
        If md.IsWindowsNTversion Then
            info.labelVersion.Text = "" & versionText & " (for WinNT)"
        Else
            info.labelVersion.Text = "" & versionText & " (for Win9x)"
        End If
        If md.IsWindowsNTversion And Not md.IsWindowsNT Then
            info.labelVersion.Text = info.labelVersion.Text & "-err1"
        ElseIf Not md.IsWindowsNTversion And md.IsWindowsNT Then
            info.labelVersion.Text = info.labelVersion.Text & "-err2"
        End If

        info.ShowDialog()
    End Sub

    ''' <summary>
    ''' Refreshes the summary while typing and runs a tick at once instead of waiting for the timer,
    ''' including its connect logic when ButtonPlay is disabled.
    ''' </summary>
    Private Sub TextBoxDiscName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxDiscName.KeyUp
        staticStatusText = trackCount & " " & myResource.GetString("tracks") & ", " & Math.Round(free / 1024 / 1024, 0) & " " & myResource.GetString("mbfree") & ", " & Math.Round(capa / 1024 / 1024, 0) & " " & myResource.GetString("status") & " " & getNamesLength
        Timer1_Tick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Menu alias that passes its own sender and arguments on to the matching button handler.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ButtonInfo_Click(sender, e)

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ButtonPlay_Click(sender, e)
    End Sub


End Class
End Namespace
