' Handles the main window's menus, buttons, tray icon and window messages for a track list shown
' in ListViewSongs. Each user action is passed on to md's methods, and the list is then either
' refreshed through Button12_Click or renumbered locally. Writing edits (delete, reorder,
' check-in, freedb and clipboard renames) first pass checkWriteNotOK, and file transfers switch
' Timer1 off while they run. Renames choose double-byte or single-byte calls from
' ComboBoxMultiByte's index. OnCreateControl compares a value built from the volume serial with
' one stored in the registry and sets stage, which the freedb rename checks before writing names.
Imports System.Runtime.InteropServices
Imports ClassLibraryMDevents.myTools
Imports freedb_lib
Imports System.IO
Imports Microsoft.Win32

Namespace winNMD
    Partial Public Class FormMain
        Inherits System.Windows.Forms.Form
        Implements MainFormMessageInterface

        ''' <summary>
        ''' Menu items 6, 8 and 9 reuse the pause, back and next button handlers, so menu and button
        ''' take the same path.
        ''' </summary>
        Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
            ButtonPause_Click(sender, e)
        End Sub

        Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
            ButtonBack_Click(sender, e)
        End Sub

        Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
            ButtonNext_Click(sender, e)
        End Sub

        ''' <summary>
        ''' Transfers the chosen files one by one with a mode of 13 or 16, picked from
        ''' checkoutModeForm's SP radio button.
        ''' </summary>
        Private Sub MenuItemOMG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOMG.Click
            If md.isWriteProtected Then
                MsgBox("Disc is write-protected. Checkout can't be started.", MsgBoxStyle.Information Or MsgBoxStyle.OKOnly, "Disc write-protected.")
                Exit Sub
            End If
            ' Timer1 is kept off while files transfer, and the Finally turns it back on even when
            ' a transfer throws; a cancelled mode dialog turns it back on too.
            If OpenFileDialogOMG.ShowDialog = DialogResult.OK Then
                StatusBar1.Text = myResource.GetString("checkout")
                Timer1.Enabled = False
                Dim mode As Integer
                If checkoutModeForm.ShowDialog <> DialogResult.OK Then Timer1.Enabled = True : Exit Sub
                If checkoutModeForm.RadioButtonSP.Checked Then mode = 13 Else mode = 16
                Try
                    Timer1.Enabled = False
                    md.stop()
                    Dim fn As String
                    Dim i As Integer = 1
                    ' Each file goes to md.transferOMGs in its own one-element array, so the
                    ' status bar can show progress as "n/total", for example "2/5".
                    For Each fn In OpenFileDialogOMG.FileNames
                        StatusBar1.Text = myResource.GetString("checkout2") + " " + CStr(i) + "/" + CStr(OpenFileDialogOMG.FileNames.Length)
                        md.transferOMGs(New String() {fn}, mode)
                        i += 1
                    Next fn
                Finally
                    Timer1.Enabled = True
                End Try
                ' The list is reloaded through Button12_Click only when the file dialog was
                ' confirmed, and only after Timer1 is back on.
                Button12_Click(Nothing, Nothing)
            End If
        End Sub

        ''' <summary>
        ''' Deletes the selected rows' tracks after a confirmation that shows how many rows are
        ''' selected.
        ''' </summary>
        Private Sub MenuItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDelete.Click
            If checkWriteNotOK() Then Exit Sub
            If MsgBox(myResource.GetString("deleteConfirm01") + ListViewSongs.SelectedItems.Count.ToString + myResource.GetString("deleteConfirm02"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, myResource.GetString("deleteConfirmTitle")) = MsgBoxResult.Yes Then
                Dim i As Integer
                Dim track As Integer
                ' Rows are walked from last to first, so higher-numbered tracks are deleted before
                ' lower ones. Each track number is read from the row's text, which is not
                ' renumbered until Button12_Click runs after the loop.
                For i = ListViewSongs.Items.Count - 1 To 0 Step -1
                    If ListViewSongs.Items(i).Selected Then
                        ' The status bar shows the zero-based row index, not the track number.
                        StatusBar1.Text = myResource.GetString("delete") + " " + CStr(i) + "..."
                        track = Integer.Parse(ListViewSongs.Items(i).Text)
                        md.deleteTrack(track)

                    End If
                Next i
                StatusBar1.Text = ""
                Button12_Click(Nothing, Nothing)
            End If
        End Sub

        ''' <summary>
        ''' Recording goes through the same path as the record-selection menu item.
        ''' </summary>
        Private Sub ButtonRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecord.Click
            MenuItemRecSelection_Click(sender, Nothing)
        End Sub

        ''' <summary>
        ''' Alt+Up and Alt+Down reorder the selected rows. Setting Handled keeps the list from also
        ''' moving its focus or selection with the arrow key.
        ''' </summary>
        Private Sub ListViewSongs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewSongs.KeyDown
            If e.Alt Then
                If e.KeyCode = Keys.Up Then
                    ButtonReorderUp_Click(sender, Nothing)
                    e.Handled = True

                End If
                If e.KeyCode = Keys.Down Then
                    ButtonReorderDown_Click(sender, Nothing)
                    e.Handled = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns False for any index outside the list, so the reorder loops that scan down
        ''' through a selected block stop at the end of the list instead of throwing.
        ''' </summary>
        Private Function checkSel(ByVal index As Integer) As Boolean
            If index < 0 Or index >= ListViewSongs.Items.Count Then
                Return False
            Else : Return ListViewSongs.Items(index).Selected
            End If
        End Function

        ''' <summary>
        ''' Returns True when writing must not go ahead, after telling the user. It also refreshes
        ''' LabelProtected on every call, so the label follows the current write-protect state.
        ''' </summary>
        Private Function checkWriteNotOK() As Boolean
            Dim result As Boolean = False
            If md.isWriteProtected Then
                MsgBox(myResource.GetString("error2"), MsgBoxStyle.Information Or MsgBoxStyle.OKOnly, myResource.GetString("error2title"))
                result = True
                LabelProtected.Text = myResource.GetString("writeprotect")
            Else : LabelProtected.Text = ""
            End If
            Return result
        End Function

        ''' <summary>
        ''' Moves each contiguous block of selected rows up by one, both through
        ''' md.moveTrackFromAtoB and in ListViewSongs, without reloading the list.
        ''' </summary>
        Private Sub ButtonReorderUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReorderUp.Click
            If checkWriteNotOK() Then Exit Sub

            Dim NumRows As Integer = ListViewSongs.Items.Count()
            Dim i As Integer
            Dim c As Integer
            ' Starts at 0, so the test i > lastAlreadyMovedDown skips row 0; a block that starts
            ' at the top is never moved up. Afterwards it holds the index just past the block
            ' being handled, which keeps the rows of that block from being handled again.
            Dim lastAlreadyMovedDown As Integer
            For i = 0 To NumRows - 1
                If i > lastAlreadyMovedDown AndAlso ListViewSongs.Items.Item(i).Selected = True Then
                    lastAlreadyMovedDown = i + 1
                    While checkSel(lastAlreadyMovedDown)
                        lastAlreadyMovedDown += 1
                    End While
                    If i >= 0 Then
                        ' Example with rows 0 to 4 and rows 2 and 3 selected: i is 2 and the block
                        ' ends before index 4, so track 2 (row 1) is moved to position 5. The row
                        ' above the block is then copied, inserted at index 4 and removed from
                        ' index 1, giving the order 0, 2, 3, 1, 4.
                        md.moveTrackFromAtoB(i, lastAlreadyMovedDown + 1)
                        Dim lvi As New ListViewItem(ListViewSongs.Items(i - 1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray)
                        ListViewSongs.Items.Insert(lastAlreadyMovedDown, lvi)
                        ListViewSongs.Items(i - 1).Remove()
                    End If

                    ' After the removal, every row of the block sits one index higher up. Its rows
                    ' are reselected at c - 1, and the row that moved below the block is
                    ' deselected.
                    For c = i To lastAlreadyMovedDown - 1
                        ListViewSongs.Items.Item(c - 1).Selected = True
                    Next c
                    ListViewSongs.Items.Item(lastAlreadyMovedDown - 1).Selected = False

                End If
            Next i
            ' Row text is the one-based track number, which the delete, check-in and rename
            ' handlers parse. It has to be rewritten after local moves.
            For i = 0 To (ListViewSongs.Items.Count - 1)
                ListViewSongs.Items(i).Text = CStr(i + 1)
            Next
            ' The Go menu is rebuilt from the reordered rows.
            buildTitleMenu()
        End Sub

        ''' <summary>
        ''' When the form has no border, a left press on the form or its info labels lets the user
        ''' drag the window. Mouse capture is released, then WM_NCLBUTTONDOWN with HTCAPTION is
        ''' sent, so Windows treats the press as a press on a title bar.
        ''' </summary>
        Private Sub FormMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, LabelInfo.MouseDown, LabelInfoTime.MouseDown
            If Me.FormBorderStyle = FormBorderStyle.None Then
                WM_NCLBUTTONDOWN = &HA1
                HTCAPTION = 2
                ReleaseCapture()
                SendMessage(Me.Handle, WM_NCLBUTTONDOWN, HTCAPTION, 0)
            End If
        End Sub

        ''' <summary>
        ''' Moves each contiguous block of selected rows down by one, the mirror of
        ''' ButtonReorderUp_Click: the row below the block is lifted and placed above it.
        ''' </summary>
        Private Sub ButtonReorderDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReorderDown.Click
            If checkWriteNotOK() Then Exit Sub

            Dim NumRows = ListViewSongs.Items.Count()
            ' Starting at -1 lets row 0 be moved. The loop stops at NumRows - 2, so a lone
            ' selected last row is not moved down, nor is a block that reaches the last row.
            Dim lastAlreadyMovedDown As Integer = -1
            Dim i As Integer, c As Integer
            For i = 0 To NumRows - 2
                If i > lastAlreadyMovedDown AndAlso ListViewSongs.Items.Item(i).Selected = True Then
                    lastAlreadyMovedDown = i + 1
                    While checkSel(lastAlreadyMovedDown)
                        lastAlreadyMovedDown += 1
                    End While
                    If i >= 0 Then
                        ' When the selection block runs to the last row there is no row below it,
                        ' so the block stays where it is.
                        If lastAlreadyMovedDown = NumRows Then 'Checking for end of list
                            Exit For
                        Else
                            ' Example with rows 0 to 4 and rows 1 and 2 selected: the block ends
                            ' before index 3, so track 4 (row 3) is moved to position 2. In the
                            ' list, row 3 is removed and reinserted at index 1, giving the order
                            ' 0, 3, 1, 2, 4.
                            md.moveTrackFromAtoB(lastAlreadyMovedDown + 1, i + 1)
                        End If
                        'Collect data
                        Dim lvi As New ListViewItem(ListViewSongs.Items(lastAlreadyMovedDown).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray)
                        ListViewSongs.Items(lastAlreadyMovedDown).Remove()
                        ListViewSongs.Items.Insert(i, lvi)
                    End If
                    ' The block now sits one index lower, so rows i + 1 through
                    ' lastAlreadyMovedDown are selected and row i, now holding the row that moved
                    ' up, is deselected.
                    For c = i To lastAlreadyMovedDown - 1
                        ListViewSongs.Items.Item(c + 1).Selected = True
                    Next c
                    ListViewSongs.Items.Item(i).Selected = False
                End If
            Next i
            For i = 0 To (ListViewSongs.Items.Count - 1)
                ListViewSongs.Items(i).Text = CStr(i + 1)
            Next
            buildTitleMenu()
        End Sub

        ''' <summary>
        ''' Rebuilds the Go menu with one entry per row, in the form "number: column 4 (column 3)".
        ''' Each entry is wired to MyMenuItem_Click. It also clears discTitleChanged.
        ''' </summary>
        Private Sub buildTitleMenu()
            discTitleChanged = False
            MenuItemGo.MenuItems.Clear()
            Dim lvi As ListViewItem
            For Each lvi In ListViewSongs.Items
                MenuItemGo.MenuItems.Add(lvi.Text + ": " + lvi.SubItems(4).Text + " (" + lvi.SubItems(3).Text + ")", AddressOf MyMenuItem_Click)
            Next
        End Sub

        Private Sub ListViewSongs_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewSongs.MouseDown
            ' Remembers whether the last press on the list was a left click.
            If e.Button = MouseButtons.Left Then lastLeftClick = True Else lastLeftClick = False

        End Sub

        ''' <summary>
        ''' Minimizing hides the window to the tray icon and shows the tray-only menu items. It also
        ''' hides the shortcut hints on the playback items.
        ''' </summary>
        Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
            If Me.WindowState = FormWindowState.Minimized Then
                Me.Visible = False

                MenuItemClose.Visible = True
                MenuItemTr3.Visible = True
                MenuItemShowWindow.Visible = True
                NotifyIcon1.Visible = True
                MenuItem3.ShowShortcut = False
                MenuItem6.ShowShortcut = False
                MenuItem7.ShowShortcut = False
                MenuItem8.ShowShortcut = False
                MenuItem9.ShowShortcut = False
                MenuItem10.ShowShortcut = False
                MenuItemOMG.ShowShortcut = False

            Else
                Dim showEditButtons As Boolean
                ' Editing buttons need more than 152 pixels of height, and the status bar needs
                ' more than 110. For example, at a height of 140 the status bar shows but the edit
                ' buttons do not. ButtonFormat also needs a width of at least 410.
                If Me.Height > 152 Then showEditButtons = True Else showEditButtons = False
                ButtonInvSel.Visible = showEditButtons
                ButtonRecord.Visible = showEditButtons
                ButtonReorderUp.Visible = showEditButtons
                ButtonReorderDown.Visible = showEditButtons
                StatusBar1.Visible = If(Me.Height > 110, True, False)
                ButtonFormat.Visible = showEditButtons And Me.Width >= 410
            End If
        End Sub

        ''' <summary>
        ''' A left click on the tray icon restores the window, as the Show Window menu item does.
        ''' </summary>
        Private Sub NotifyIcon1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDown
            If e.Button = MouseButtons.Left Then MenuItemShowWindow_Click(sender, Nothing)
        End Sub

        ''' <summary>
        ''' Restoring undoes what FormMain_Resize did on minimize: the tray items are hidden and the
        ''' shortcut hints come back. In miniMode only the window's visibility is cycled off and on,
        ''' and the tray state is left alone.
        ''' </summary>
        Private Sub MenuItemShowWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemShowWindow.Click
            If Not Me.miniMode Then
                MenuItemShowWindow.Visible = False
                NotifyIcon1.Visible = False

                MenuItemClose.Visible = False
                MenuItemTr3.Visible = False
                Me.Visible = True
                Me.WindowState = FormWindowState.Normal
                MenuItem3.ShowShortcut = True
                MenuItem6.ShowShortcut = True
                MenuItem7.ShowShortcut = True
                MenuItem8.ShowShortcut = True
                MenuItem9.ShowShortcut = True
                MenuItem10.ShowShortcut = True
                MenuItemOMG.ShowShortcut = True
            Else
                Me.Visible = False
                Me.Visible = True
            End If
        End Sub

        ''' <summary>
        ''' Hands the disc name box and song list to formCopySongList and runs its column-titles
        ''' handler once, so its content is built before it is shown.
        ''' </summary>
        Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
            formCopySongList.setVars(TextBoxDiscName, ListViewSongs)
            formCopySongList.CheckBox0ColumnTitles_CheckedChanged(sender, e)
            formCopySongList.Show()

        End Sub

        Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
            md.stop()
        End Sub

        ''' <summary>
        ''' Runs md.checkIn on each selected track, from the last row upward, after a confirmation.
        ''' </summary>
        Private Sub MenuItemCheckin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCheckin.Click
            If checkWriteNotOK() Then
                Exit Sub
            End If
            Dim i As Integer
            Dim track As Integer
            Dim msg As String = myResource.GetString("check")
            ' The resource text uses [N1] for the number of selected rows and [vbNewLine] for line
            ' breaks. Each is replaced before the text is shown.
            While msg.IndexOf("[N1]") > 0
                msg = msg.Replace("[N1]", ListViewSongs.SelectedItems.Count.ToString())
            End While
            While msg.IndexOf("[vbNewLine]") > 0
                msg = msg.Replace("[vbNewLine]", vbNewLine)
            End While

            If MsgBox(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, myResource.GetString("checkTitle")) = MsgBoxResult.Yes Then
                For i = ListViewSongs.Items.Count - 1 To 0 Step -1
                    If ListViewSongs.Items(i).Selected Then
                        track = Integer.Parse(ListViewSongs.Items(i).Text)
                        ' The counter counts from the bottom of the list. With 10 rows, row 9
                        ' shows 1 and row 0 shows 10.
                        StatusBar1.Text = myResource.GetString("checkin") + " " + CStr(ListViewSongs.Items.Count - i) + "..."
                        ' A failed check-in shows a message for that track, and the loop goes on
                        ' with the remaining selected rows.
                        If Not md.checkIn(track) Then MsgBox(myResource.GetString("checkInFailed") + " " + CStr(track) + ".", MsgBoxStyle.Exclamation + vbOKOnly, myResource.GetString("checkInFailedTitle"))
                    End If
                Next i
                StatusBar1.Text = ""
                Button12_Click(Nothing, Nothing)
            End If
        End Sub

        ''' <summary>
        ''' Passes each chosen sound file to md.import with an "n/total" status. Timer1 is kept off
        ''' while this runs and turned back on in the Finally block.
        ''' </summary>
        Private Sub MenuItemImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemImport.Click
            If OpenFileDialogSound.ShowDialog = DialogResult.OK Then
                StatusBar1.Text = myResource.GetString("createOMG")
                Timer1.Enabled = False
                Try
                    Timer1.Enabled = False
                    Dim fn As String
                    Dim i As Integer = 1
                    For Each fn In OpenFileDialogSound.FileNames
                        StatusBar1.Text = myResource.GetString("Converting") + " " + CStr(i) + "/" + CStr(OpenFileDialogSound.FileNames.Length)
                        md.import(fn)
                        i += 1
                    Next fn
                Finally
                    Timer1.Enabled = True
                End Try
                StatusBar1.Text = ""
            End If
        End Sub

        Private Sub MenuItemClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemClose.Click
            Application.Exit()
        End Sub

        ''' <summary>
        ''' Builds a freedb query from the selected tracks, lists the matches in freedbDialog and,
        ''' when that dialog is confirmed, writes the chosen disc and track titles through md.
        ''' </summary>
        Private Sub MenuItemFreeDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemFreeDB.Click

            If checkWriteNotOK() Then Exit Sub

            trackCount = ListViewSongs.SelectedItems.Count

            ' md's track sum is reset first and then fed each selected track, so the disc ID and
            ' total length cover only the selected tracks.
            md.freedb_ResetTrackSum()
            Dim i As Integer

            Dim discID As String
            Dim frameCount As Double = 0
            Dim currentclip As Integer = 0
            frameOffsets = ""
            For i = 0 To ListViewSongs.Items.Count - 1
                If ListViewSongs.Items(i).Selected Then
                    md.freedb_addTrackSum(i + 1)
                    ' Track lengths from md.getTrackLength are in milliseconds and are converted
                    ' to CD frames at 75 per second. For example, 180000 ms adds 13500 frames.
                    frameCount += md.getTrackLength(i + 1) / 1000 * 75
                    currentclip += 1
                    ' Each offset is the frame total so far plus the 150-frame lead-in; the first
                    ' track's offset of 150 is written literally into the query. The total after
                    ' the last selected track is not appended. With tracks of 180000 and 200000
                    ' ms, frameOffsets ends as "+13650".
                    If currentclip < ListViewSongs.SelectedItems.Count() Then
                        frameOffsets = frameOffsets + "+" + CStr(Math.Round(frameCount + 150))
                    End If

                End If
            Next
            discID = myFreedbSupport.cddb_discid_hexstring(md, trackCount)
            Try
                Dim totTracks As String = CStr(ListViewSongs.SelectedItems.Count)
                Dim totLength As String = CStr(md.freedb_GetTrackSum())

                Dim queryUrl As String = "http://freedb.freedb.org/~cddb/cddb.cgi?cmd=cddb+query+" + discID + "+" + totTracks + "+150" + frameOffsets + "+" + totLength + "&hello=winnmd+notset+winnmd+1.2&proto=5"
                Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(queryUrl)
                Dim response As System.Net.WebResponse = request.GetResponse()
                ' Any response whose content type does not start with "text" is rejected before it
                ' is parsed.
                If response.ContentType.Substring(0, 4) <> "text" Then
                    MsgBox("Error. Result is not in text format.", vbExclamation Or vbOKOnly, "Access to freedb failed")
                    response.Close()
                    Exit Sub
                End If
                freedbDialog.ComboBoxDiscs.Items.Clear()
                freedbDialog.ListViewSonglist.Items.Clear()
                freedbDialog.ButtonOK.Enabled = False
                Dim content As String = ""

                Dim aStream As Stream = response.GetResponseStream()
                Dim aReader As New StreamReader(aStream)
                Dim count2 As Integer = 0
                ' The first line of the response is the status line and is shown in LabelResult0.
                ' Each later line, except the "." terminator, is added as a candidate disc.
                Dim line As String = aReader.ReadLine() 'Overread head:
                freedbDialog.LabelResult0.Text = line
                ' Comparing a String with Nothing in Visual Basic treats Nothing as an empty
                ' string, so the loop ends at the end of the stream or at the first empty line.
                While line <> Nothing
                    content += line + vbCrLf
                    line = aReader.ReadLine()
                    count2 += 1
                    If count2 >= 1 And line <> Nothing AndAlso line <> "." Then
                        freedbDialog.ComboBoxDiscs.Items.Add(line)
                    End If
                End While
                response.Close()
                If freedbDialog.ComboBoxDiscs.Items.Count > 0 Then freedbDialog.ComboBoxDiscs.Text = CType(freedbDialog.ComboBoxDiscs.Items(0), String)
                If freedbDialog.ShowDialog() = DialogResult.OK Then
                    ' While stage is below 1 and rAvail is set, the user is told renaming is
                    ' disabled and may reopen the OnCreateControl check. If stage is still below 1
                    ' after that, no names are written.
                    If stage < 1 And rAvail Then
                        If MsgBox(myResource.GetString("disabled"), MsgBoxStyle.Exclamation Or MsgBoxStyle.OKCancel, myResource.GetString("disabledTitle")) = MsgBoxResult.Ok Then
                            Me.OnCreateControl()
                        End If
                    End If
                    If stage < 1 And rAvail Then Exit Sub
                    ' Titles are matched to the selected rows by position, so the counts must be
                    ' equal. Otherwise nothing is renamed.
                    If ListViewSongs.SelectedItems.Count() <> freedbDialog.ListViewSonglist.Items.Count() Then
                        MsgBox(myResource.GetString("error3"), MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, myResource.GetString("error3title"))
                    Else
                        If freedbDialog.CheckBoxSetDiscTitle.Checked Then
                            StatusBar1.Text = myResource.GetString("setdiscname")
                            If ComboBoxMultiByte.SelectedIndex = 1 Then md.setDiscNameDB(getJis(freedbDialog.TextBoxDiscTitle.Text)) Else md.setDiscName(getJisSingleByte(freedbDialog.TextBoxDiscTitle.Text))
                        End If
                        Dim y As Integer = 0
                        For i = 0 To ListViewSongs.Items.Count - 1
                            ' y walks freedbDialog's song list in step with the selected rows. The
                            ' first selected row takes entry 0, the next takes entry 1, and so on.
                            If ListViewSongs.Items(i).Selected Then
                                ' The text after the entry's first colon is used. An entry with no
                                ' colon throws, and the Catch below reports it.
                                Dim myStr As String = freedbDialog.ListViewSonglist.Items(y).Text.Split(New Char() {CType(":", Char)}, 2)(1)
                                StatusBar1.Text = myResource.GetString("rename") + " " + CStr(i + 1) + "..."
                                myStr = myStr.Trim 'Remove space
                                If ComboBoxMultiByte.SelectedIndex = 1 Then md.setTrackNameDB(i + 1, getJis(myStr)) Else md.setTrackName(i + 1, getJisSingleByte(myStr))

                                y += 1
                            End If
                        Next i
                        StatusBar1.Text = ""
                        Button12_Click(Nothing, Nothing)
                    End If
                End If
            Catch myerror As Exception
                MsgBox("Error: " & myerror.Message, MsgBoxStyle.Exclamation Or vbOKOnly, myResource.GetString("freedberr"))
            End Try
        End Sub

        Private Sub MenuItemFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemFF.Click
            md.ff()
        End Sub

        Private Sub MenuItemRew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRew.Click
            md.rew()
        End Sub

        ''' <summary>
        ''' Passing -1 for both sizes to SetProcessWorkingSetSize asks Windows to trim the process's
        ''' working set. This is run on each TimerMemoryCleanup tick.
        ''' </summary>
        Private Sub TimerMemoryCleanup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMemoryCleanup.Tick
            Dim currentProcess As Process = Process.GetCurrentProcess
            Win32.UnmanagedUtils.SetProcessWorkingSetSize(currentProcess.Handle, -1, -1)
        End Sub

        ''' <summary>
        ''' Returns the volume serial number of the drive the executable is on, as text, or an empty
        ''' string if GetVolumeSerialNumber returns False.
        ''' </summary>
        Public Function MenuItem16__Click() As String
            Dim Name As String = ""
            Dim NameSize As Long
            Dim Serial As Long
            Dim MaxLen As Long
            Dim Flags As Long
            Dim FileSys As String = ""
            Dim FileSysSize As Long
            Dim RootPath As String

            ' The root path is the executable path up to and including its first backslash. For
            ' example, "C:\Apps\x.exe" gives "C:\".
            RootPath = Mid$(Application.ExecutablePath, 1, InStr(Application.ExecutablePath, "\"))

            If GetVolumeSerialNumber(RootPath, Name, NameSize, Serial, MaxLen, Flags, FileSys, FileSysSize) Then Return Serial.ToString
            Return ""
        End Function

        Protected Overrides Sub OnCreateControl()
            ' Mono marks a form loaded only in Form.OnCreateControl, and fires no timer while the
            ' running main window is not loaded.
            MyBase.OnCreateControl()
            ' The running flag guards against re-entry, because MenuItemFreeDB_Click can call this
            ' method again while it is still running.
            If Not running Then
                running = True
                ' The compared value is the volume serial with ReleaseType appended, passed
                ' through norman.enc. It is checked against the "key" value of a registry subkey
                ' under HKCU\Software, which is created if it is missing and read as "-1" if it
                ' has no value.
                Dim scrumbleKey As String = MenuItem16__Click()
                Dim ReleaseType As String
                ReleaseType = "V1.2"
                scrumbleKey += ReleaseType
                Dim keyValue As String = "key"
                Dim regKey As RegistryKey
                regKey = Registry.CurrentUser.OpenSubKey("Software", True)
                regKey = regKey.CreateSubKey("Brarinex")
                regKey = regKey.CreateSubKey("Win NMD key")
                Dim realKey As String = CType(regKey.GetValue(keyValue, "-1"), String)
                Dim norman As New GOST.myg
                scrumbleKey = norman.enc(scrumbleKey, ReleaseType)
                ' On a mismatch, FormReg is shown modally with buy.htm from the startup folder. A
                ' match sets stage to 1, and the freedb rename depends on that.
                If realKey <> scrumbleKey Then
                    Dim form As New FormReg
                    form.myWeb.Navigate(Application.StartupPath + "\buy.htm")
                    form.mform = Me
                    form.myWeb.Width = form.TextBoxURL.Width
                    form.Timer1.Enabled = True
                    form.ShowDialog()
                    ' Application.Exit raises no Closed, so the end goes through the window's own, which
                    ' also stops a recording that the dialog's test recording started.
                    If Not form.ButtonTest.Enabled Then FormMain_Closed(Me, EventArgs.Empty)
                Else
                    stage = 1
                End If
                running = False
            End If
            For Each cntrl As Control In Me.Controls
                Dim uhOh As String = myResource.GetString(cntrl.Name.ToString())
            Next
        End Sub

        ''' <summary>
        ''' Index 1 switches md to double-byte names, which matches the getJis and setTrackNameDB
        ''' calls in the rename handlers. The list is then reloaded so names are read back in the
        ''' new mode.
        ''' </summary>
        Private Sub ComboBoxMultiByte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMultiByte.SelectedIndexChanged
            If ComboBoxMultiByte.SelectedIndex = 1 Then md.DoubleByte = True Else md.DoubleByte = False
            Button12_Click(sender, e)
        End Sub

        ''' <summary>
        ''' Looks up each top-level control's name in myResource and shows all the names in one
        ''' message box. It has no Handles clause, so it runs only if wired elsewhere.
        ''' </summary>
        Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim str As String = ""
            For Each cntrl As Control In Me.Controls
                Dim uhOh As String = myResource.GetString(cntrl.Name.ToString())

                str += cntrl.Name.ToString + vbCrLf
            Next
            MsgBox(str)
        End Sub

        ''' <summary>
        ''' Flips the selection state of every row.
        ''' </summary>
        Private Sub ButtonInvSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInvSel.Click
            Dim i As Integer
            For i = 0 To ListViewSongs.Items.Count - 1
                ListViewSongs.Items(i).Selected = Not ListViewSongs.Items(i).Selected
            Next
        End Sub

        Private Sub MenuItemEject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemEject.Click
            md.eject()
        End Sub

        Private Sub MenuItemPoweroff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPoweroff.Click
            md.poweroff()
        End Sub

        ''' <summary>
        ''' Renames the selected tracks from the clipboard's Unicode text, one line per track.
        ''' </summary>
        Private Sub MenuItemRenameClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRenameClipboard.Click
            Dim Ida As IDataObject
            Ida = Clipboard.GetDataObject()
            Dim clip As String
            If Ida.GetDataPresent(DataFormats.UnicodeText) Then
                clip = CStr(Ida.GetData(DataFormats.UnicodeText))
                ' Splitting on CR leaves the LF of a CRLF at the start of the next piece, and Trim
                ' below removes it. A trailing line break produces one more, empty, piece.
                Dim MyArray() As String = clip.Split(New Char() {ControlChars.Cr})
                If UBound(MyArray) < 0 Then
                    MsgBox(myResource.GetString("clipboardEmptyText"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, myResource.GetString("clipboardEmptyTitle"))
                Else : If UBound(MyArray) = 0 Then
                        Dim r, i As Integer
                        Dim myStr As String
                        r = 0
                        For i = 0 To ListViewSongs.Items.Count - 1
                            If ListViewSongs.Items(i).Selected Then
                                myStr = MyArray(0).Trim
                                If ComboBoxMultiByte.SelectedIndex = 1 Then md.setTrackNameDB(i + 1, getJis(myStr)) Else md.setTrackName(i + 1, getJisSingleByte(myStr))
                                r += 1
                                StatusBar1.Text = myResource.GetString("rename") + " " + CStr(i + 1) + "..."
                            End If
                        Next i
                    Else
                        Dim r, i As Integer
                        Dim myStr As String
                        r = 0
                        For i = 0 To ListViewSongs.Items.Count - 1
                            If ListViewSongs.Items(i).Selected Then
                                myStr = MyArray(r Mod (1 + UBound(MyArray))).Trim
                                If ComboBoxMultiByte.SelectedIndex = 1 Then md.setTrackNameDB(i + 1, getJis(myStr)) Else md.setTrackName(i + 1, getJisSingleByte(myStr))
                                r += 1
                                StatusBar1.Text = myResource.GetString("rename") + " " + CStr(i + 1) + "..."
                            End If
                        Next i
                    End If
                    StatusBar1.Text = ""
                    Button12_Click(Nothing, Nothing)
                End If
            Else
                MsgBox(myResource.GetString("clipboardEmptyText"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, myResource.GetString("clipboardEmptyTitle"))
            End If
        End Sub

        ''' <summary>
        ''' Menu item 21 reloads through the same handler as Button12.
        ''' </summary>
        Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
            Button12_Click(sender, e)
        End Sub

        ''' <summary>
        ''' A WM_COPYDATA message is read as a COPYDATASTRUCT whose lpData holds a null-terminated
        ''' UTF-16 string, which is shown in a message box. All other messages go to the base form.
        ''' </summary>
        Protected Overloads Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = WM_COPYDATA Then
                Dim data As COPYDATASTRUCT = DirectCast(Marshal.PtrToStructure(m.LParam, GetType(COPYDATASTRUCT)), COPYDATASTRUCT)
                Dim message As String = Marshal.PtrToStringUni(data.lpData)
                MsgBox("got data: " & message)
            Else
                MyBase.WndProc(m)
            End If
        End Sub


        ''' <summary>
        ''' Starts Notepad and sends it a WM_COPYDATA message. If the new process has no main window
        ''' handle yet, nothing is sent.
        ''' </summary>
        Private Sub sendData()
            Dim data As New COPYDATASTRUCT()               ' data structure for message

            Dim notepad As Process = Process.Start("notepad.exe")
            Dim hWnd As IntPtr = notepad.MainWindowHandle
            If (hWnd <> IntPtr.Zero) Then
                Dim msg As String = "Hello WIN NMD" + vbNullChar
                ' cbData is a byte count. "Hello WIN NMD" plus its null is 14 UTF-16 characters,
                ' so 28 bytes.
                data.cbData = msg.Length * 2                   ' set length of message
                data.lpData = Marshal.StringToHGlobalUni(msg) ' convert to unmanaged string
                ' SendMessage does not return until the receiver has handled the message, so the
                ' unmanaged buffer can be freed right after it.
                SendMessage(hWnd, WM_COPYDATA, IntPtr.Zero, data)
                ' free unmanaged memory when finished
                Marshal.FreeHGlobal(data.lpData)
            End If
        End Sub


        ''' <summary>
        ''' Shows a warning before opening the print dialog.
        ''' </summary>
        Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
            MsgBox("Printing feature not yet useable." & vbCrLf & "It is included only for error testing purposes.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Please do not use this feature for now")
            print.ShowDialog()

        End Sub

        ''' <summary>
        ''' Aborts the work thread if it is running, then calls md.closeNetMD before exiting.
        ''' OnCreateControl also calls this handler directly to end the program through the same
        ''' steps.
        ''' </summary>
        Private Sub FormMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
            If Not work Is Nothing Then
                If work.IsAlive Then work.Abort()
            End If
            md.closeNetMD()
            Application.Exit()
        End Sub


    End Class


End Namespace
