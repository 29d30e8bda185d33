Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The deck jobs through the main window's own handlers, behind the licence check: the window is
''' built but not shown, and its own timer tick connects to a temp copy of the example disc.
''' </summary>
Public Class DeckTests
    Implements IDisposable

    ''' <summary>
    ''' Lets reflection reach the window's private handlers and fields as well as its public ones.
    ''' </summary>
    Private Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
    ''' <summary>
    ''' Each test instance gets its own temp folder, which Dispose deletes with everything in it.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "decktest" & Guid.NewGuid().ToString("N"))
    Private ReadOnly disc As String = Path.Combine(folder, "disc.txt")
    Private ReadOnly fm As winNMD.FormMain
    Private ReadOnly list As ListView
    ''' <summary>
    ''' Steps for the modal dialogs a handler opens, taken in order: the first dialog gets the first
    ''' step, and so on.
    ''' </summary>
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so its ticks also run inside a modal dialog's
    ''' message loop and can act on that dialog.
    ''' </summary>
    Private WithEvents answerer As New System.Windows.Forms.Timer With {.Interval = 50}
    ''' <summary>
    ''' The dialog the last step went to, so a dialog still on screen after its step is not handed
    ''' the next one.
    ''' </summary>
    Private answered As Form

    Public Sub New()
        ProgramStrings.Hook()
        Directory.CreateDirectory(folder)
        ' Works on a copy of the example disc beside the test assembly, so a test may rewrite it
        ' without touching the original.
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(DeckTests).Assembly.Location), "example-disc.txt"), disc)
        Environment.SetEnvironmentVariable("NETMD_DISC", disc)
        ' Windows always has this key; Mono's registry starts empty.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software").Close()
        fm = New winNMD.FormMain()
        ' Reading Handle creates the window's handle without showing it.
        Dim h As IntPtr = fm.Handle
        list = fm.ListViewSongs
        ' Under Mono a list view keeps its selection only once it has a handle.
        h = list.Handle
        ' Another test run on this machine would count as a second instance of the program.
        GetType(winNMD.FormMain).GetField("errorCounter", Any).SetValue(fm, 0)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        fm.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Sub Run(handler As String, Optional sender As Object = Nothing, Optional e As EventArgs = Nothing)
        ' Calls a handler by name with the sender and args given, or EventArgs.Empty when none;
        ' any exception comes back wrapped in a TargetInvocationException.
        GetType(winNMD.FormMain).GetMethod(handler, Any).Invoke(fm, {sender, If(e, EventArgs.Empty)})
    End Sub

    Private Sub Tick()
        ' Runs the window's timer handler directly, so the test decides when the window polls the
        ' deck.
        Run("Timer1_Tick")
    End Sub

    Private Sub Connect()
        ' One tick is enough to connect; an enabled Play button shows the window took up the disc.
        Tick()
        Assert.True(fm.ButtonPlay.Enabled)
    End Sub

    Private Shared Function Res(key As String) As String
        Return winNMD.FormMain.myResource.GetString(key)
    End Function

    Private Function Names() As String()
        ' Column 4 holds the title, as the first row of ConnectsAndListsTheDisc shows.
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text).ToArray()
    End Function

    Private Function DeckNames() As String()
        ' Track numbers start at 1; names come through ConvertFromJisToUni so they compare with
        ' the list's text.
        Return Enumerable.Range(1, fm.md.getTrackCount()).Select(Function(t) winNMD.FormMain.ConvertFromJisToUni(fm.md.getTrackName(t))).ToArray()
    End Function

    Private Sub Selected(ParamArray rows As Integer())
        ' Row indexes start at 0 and every row not named is deselected, so Selected(3) leaves only
        ' the fourth row selected.
        For Each i As ListViewItem In list.Items
            i.Selected = rows.Contains(i.Index)
        Next
    End Sub

    ' Modal windows that a handler opens are answered in turn by a timer running in their loop.

    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        ' The last visible modal form is taken as the dialog on top.
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        ' A tick with no new dialog, or with no steps left, does nothing.
        If dialog IsNot Nothing AndAlso dialog IsNot answered AndAlso answers.Count > 0 Then
            ' Set before the step runs, so later ticks while this dialog closes leave it alone.
            answered = dialog
            answers.Dequeue()(dialog)
        End If
    End Sub

    Private Sub RunAnswering(handler As String, ParamArray steps As Action(Of Form)())
        For Each s As Action(Of Form) In steps
            answers.Enqueue(s)
        Next
        ' Clears the dialog from any earlier run, so the first dialog of this run counts as new.
        answered = Nothing
        answerer.Start()
        Try
            Run(handler)
        Finally
            ' The timer stops even when the handler throws, so it cannot answer dialogs from a
            ' later call.
            answerer.Stop()
        End Try
        ' A leftover step means fewer dialogs came up than the test expected.
        Assert.Empty(answers)
    End Sub

    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        ' Flattens the control tree depth first, each control before its children.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Shared Function Press(text As String) As Action(Of Form)
        ' Compares without the "&" mnemonic markers, so "&Yes" matches "Yes"; First throws when no
        ' such button exists.
        Return Sub(f) All(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Function

    Private Shared Function Open(file As String) As Action(Of Form)
        Return Sub(f)
                   ' Types the path into the first combo box that takes typed text, then presses
                   ' Open.
                   All(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   Press("Open")(f)
               End Sub
    End Function

    <Fact>
    Public Sub ConnectsAndListsTheDisc()
        Connect()
        Assert.Equal(6, list.Items.Count)
        ' All seven columns of the first row, in column order.
        Assert.Equal({"1", "*", "428", "0:12", "Morning Walk", "SP, 292", ""}, list.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
        Assert.Equal({"Evening Rain", "LP2, 132"}, {list.Items(2).SubItems(4).Text, list.Items(2).SubItems(5).Text})
        Assert.Equal({"LP4, 66", "MONO, 146", "§"}, {list.Items(3).SubItems(5).Text, list.Items(4).SubItems(5).Text, list.Items(5).SubItems(6).Text})
        Assert.Equal("Stand-in Demo", fm.TextBoxDiscName.Text)
        ' Only the start is checked, because the status text runs on past the status count.
        Assert.StartsWith("6 " & Res("tracks") & ", 165 " & Res("mbfree") & ", 167 " & Res("status") & " ", fm.StatusBar1.Text)
        Assert.Equal("", fm.LabelProtected.Text)
    End Sub

    <Fact>
    Public Sub TheSelectionOutlastsAModalDialog()
        Connect()
        Selected(3)
        ' As Mono disables the main window while a modal dialog shows.
        fm.Enabled = False
        ' A tick while the window is disabled must leave the selection as it was.
        Tick()
        fm.Enabled = True
        Assert.True(list.Items(3).Selected)
        Tick()
        ' After the window is enabled again, the next tick turns on Record for the kept selection.
        Assert.True(fm.ButtonRecord.Enabled)
    End Sub

    <Fact>
    Public Sub WriteProtectedDiscIsMarkedAndKeepsItsTracks()
        ' Changes the disc line's third field from "-" to "W"; the window then marks the disc as
        ' write-protected.
        File.WriteAllText(disc, File.ReadAllText(disc).Replace("disc" & vbTab & "175200000" & vbTab & "-", "disc" & vbTab & "175200000" & vbTab & "W"))
        Connect()
        Assert.Equal(Res("writeprotect"), fm.LabelProtected.Text)
        Assert.EndsWith("(" & Res("writeprotect") & ")", fm.StatusBar1.Text)
        Selected(0)
        ' The delete ends in a dialog answered with OK, and the deck still holds all six tracks.
        RunAnswering("MenuItemDelete_Click", Press("OK"))
        Assert.Equal(6, fm.md.getTrackCount())
    End Sub

    <Fact>
    Public Sub TransportButtonsAndMenusMoveTheDeck()
        Connect()
        Run("ButtonPlay_Click")
        Assert.Equal(1, fm.md.getState())
        Run("ButtonNext_Click")
        Assert.Equal(2, fm.md.getCurrentTrack())
        Run("ButtonBack_Click")
        Assert.Equal(1, fm.md.getCurrentTrack())
        Run("ButtonPause_Click")
        Assert.Equal(2, fm.md.getState())
        ' Winding runs for about 200 ms between MouseDown and MouseUp.
        Run("ButtonFF_MouseDown", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Thread.Sleep(200)
        Run("ButtonFF_MouseUp", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' Releasing pauses the deck: state 2, the same as after ButtonPause, and the position has
        ' moved forward into the range checked below.
        Assert.Equal(2, fm.md.getState())
        Assert.InRange(fm.md.getCurrentTrackPosition(), 1500, 11999)
        Run("ButtonStop_Click")
        ' Stop gives state 0 and position 0.
        Assert.Equal({0, 0}, {fm.md.getState(), fm.md.getCurrentTrackPosition()})

        ' The third Go menu item goes to track 3 and plays it (state 1).
        Run("MyMenuItem_Click", fm.MenuItemGo.MenuItems(2))
        Assert.Equal({3, 1}, {fm.md.getCurrentTrack(), fm.md.getState()})
        Tick()
        ' After a tick the current-track marker "*" sits on row 2, the third track, and its menu
        ' item is checked.
        Assert.Equal("*", list.Items(2).SubItems(1).Text)
        Assert.True(fm.MenuItemGo.MenuItems(2).Checked)
    End Sub

    <Fact>
    Public Sub EjectAndPowerOffDisconnectTheDeck()
        Connect()
        Run("MenuItemEject_Click")
        ' The first tick after eject shows the eject status and turns Play off; the next one
        ' reports no disc.
        Tick()
        Assert.Equal(Res("disceject"), fm.StatusBar1.Text)
        Assert.False(fm.ButtonPlay.Enabled)
        Tick()
        Assert.Equal(Res("nodisc"), fm.StatusBar1.Text)
        ' The disc file gets a write time 5 s ahead before connecting again; Connect must then
        ' list all six tracks.
        File.SetLastWriteTimeUtc(disc, DateTime.UtcNow.AddSeconds(5))
        Connect()
        Assert.Equal(6, list.Items.Count)

        Run("MenuItemPoweroff_Click")
        Tick()
        ' After power off a tick disables Play and empties the list, and a later Connect brings
        ' the deck back.
        Assert.False(fm.ButtonPlay.Enabled)
        Assert.Empty(list.Items)
        Connect()
    End Sub

    Private Sub RenameInPlace(row As Integer, text As String)
        Selected(row)
        Run("ListViewSongs_DoubleClick")
        ' The editor box acts only while it is visible, and the main window stays hidden behind the
        ' licence check: the box is shown in a window of the test's own.
        Dim box As TextBox = fm.trackEdit
        Using host As New Form
            host.Controls.Add(box)
            host.Show()
            box.Text = text
            ' Enter commits the edit through the window's key handler.
            Run("trackEditKey", box, New KeyPressEventArgs(ChrW(Keys.Enter)))
            ' Taken off the host first, since disposing a form also disposes its child controls
            ' and the box belongs to the main window.
            host.Controls.Remove(box)
        End Using
    End Sub

    <Fact>
    Public Sub RenamesDiscAndTracksInBothModes()
        Connect()
        Dim title As TextBox = fm.TextBoxDiscName
        title.Text = "My Disc"
        Run("TextBoxDiscName_KeyDown", title, New KeyEventArgs(Keys.Enter))
        Assert.Equal("My Disc", title.Text)
        RenameInPlace(0, "Walk")
        Assert.Equal("Walk", DeckNames()(0))
        RenameInPlace(2, "Sun-Up ラーメン")
        ' A full-width name reaches the deck in half-width form: ラーメン is stored as ﾗｰﾒﾝ.
        Assert.Equal("Sun-Up ﾗｰﾒﾝ", DeckNames()(2))

        fm.ComboBoxMultiByte.SelectedIndex = 1
        ' Index 1 shows the second name set from getTrackNameDB: row 0 has none and row 1 holds a
        ' full-width name.
        Assert.Equal({"", "タナカ　タロウ"}, Names().Take(2).ToArray())
        title.Text = "ﾃﾞｨｽｸ 1"
        Run("TextBoxDiscName_KeyDown", title, New KeyEventArgs(Keys.Enter))
        Assert.Equal("ディスク　１", title.Text)
        RenameInPlace(0, "ｳｫｰｸ A")
        Assert.Equal("ウォーク　Ａ", list.Items(0).SubItems(4).Text)
        Assert.Equal("ウォーク　Ａ", winNMD.FormMain.ConvertFromJisToUni(fm.md.getTrackNameDB(1)))
        ' The second name set takes the rename while the deck's main name for track 1 stays
        ' "Walk".
        Assert.Equal("Walk", DeckNames()(0))
    End Sub

    <Fact>
    Public Sub RenamesTheSelectionFromTheClipboardLineByLine()
        Connect()
        ' Two clipboard lines go to the two selected rows, one line each, in row order.
        Clipboard.SetDataObject("First" & vbCrLf & "Second", True)
        Selected(1, 2)
        Run("MenuItemRenameClipboard_Click")
        Assert.Equal({"Morning Walk", "First", "Second", "Short Tune", "Voice Memo", "Checked Out Song"}, DeckNames())
        Assert.Equal(DeckNames(), Names())
    End Sub

    <Fact>
    Public Sub DeletesTheSelectedTracks()
        Connect()
        Selected(1, 3)
        RunAnswering("MenuItemDelete_Click", Press("Yes"))
        ' Rows 1 and 3 ("ﾀﾅｶ ﾀﾛｳ" and "Short Tune") are gone, and the list shows the deck's new
        ' order.
        Assert.Equal({"Morning Walk", "Evening Rain", "Voice Memo", "Checked Out Song"}, DeckNames())
        Assert.Equal(DeckNames(), Names())
    End Sub

    <Fact>
    Public Sub MovesTheSelectionDownAndUp()
        Connect()
        Dim original As String() = DeckNames()
        Selected(4, 5)
        Run("ButtonReorderDown_Click")
        ' Rows 4 and 5 are already last, so moving them down changes nothing and they stay
        ' selected.
        Assert.Equal(original, DeckNames())
        Assert.Equal({4, 5}, list.SelectedIndices.Cast(Of Integer)().ToArray())
        Selected(1, 2)
        Run("ButtonReorderDown_Click")
        ' Rows 1 and 2 move down one place, and "Short Tune" rises from row 3 to row 1.
        Assert.Equal({"Morning Walk", "Short Tune", "ﾀﾅｶ ﾀﾛｳ", "Evening Rain", "Voice Memo", "Checked Out Song"}, DeckNames())
        Assert.Equal(DeckNames(), Names())
        Assert.Equal({2, 3}, list.SelectedIndices.Cast(Of Integer)().ToArray())
        Run("ButtonReorderUp_Click")
        Assert.Equal(original, DeckNames())
        Assert.Equal(DeckNames(), Names())
        ' Track numbers in the first column follow the new order rather than moving with their
        ' rows.
        Assert.Equal({"1", "2", "3", "4", "5", "6"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
        ' The list draws a row's columns where their bounds lie: on the row, after a move too.
        Assert.All(list.Items.Cast(Of ListViewItem)(), Sub(i) Assert.Equal(i.Bounds.Y, i.SubItems(4).Bounds.Y))
    End Sub

    <Fact>
    Public Sub FormatEmptiesTheDisc()
        Connect()
        RunAnswering("ButtonFormat_Click", Press("Yes"))
        Assert.Equal(0, fm.md.getTrackCount())
        Assert.Empty(list.Items)
    End Sub

    <Fact>
    Public Sub InvertsTheSelection()
        Connect()
        Selected(0, 4)
        Run("ButtonInvSel_Click")
        Assert.Equal({1, 2, 3, 5}, list.SelectedIndices.Cast(Of Integer)().ToArray())
    End Sub

    <Fact>
    Public Sub ImportsChecksOutAndChecksIn()
        Connect()
        Dim wav As String = Path.Combine(folder, "Song.wav")
        Using w As New BinaryWriter(File.Create(wav))
            ' A 44-byte PCM header for 16-bit stereo at 44100 Hz; 176400 data bytes are 44100 × 4
            ' bytes, one second of silence.
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + 176400) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            w.Write(16) : w.Write(1S) : w.Write(2S) : w.Write(44100) : w.Write(176400) : w.Write(4S) : w.Write(16S)
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(176400) : w.Write(New Byte(176399) {})
        End Using
        ' Import writes Song.omg beside the WAV file.
        RunAnswering("MenuItemImport_Click", Open(wav))
        Dim omg As String = Path.Combine(folder, "Song.omg")
        Assert.True(File.Exists(omg))
        ' Cancelling the mode dialog leaves the list at six tracks and restarts the timer.
        RunAnswering("MenuItemOMG_Click", Open(omg), Press("Cancel"))
        Assert.True(fm.Timer1.Enabled)
        Assert.Equal(6, list.Items.Count)

        RunAnswering("MenuItemOMG_Click", Open(omg), Sub(f)
                                                         ' SP picked and OK pressed: the track is added as
                                                         ' row 6, the seventh row, marked "§".
                                                         CType(f, FormCheckoutMode).RadioButtonSP.Checked = True
                                                         Press("OK")(f)
                                                     End Sub)
        Assert.Equal(7, list.Items.Count)
        Assert.Equal({"Song", "SP, 292", "§"}, {list.Items(6).SubItems(4).Text, list.Items(6).SubItems(5).Text, list.Items(6).SubItems(6).Text})

        Selected(0, 6)
        ' Of the two selected rows only the checked-out "Song" leaves the disc; "Morning Walk"
        ' stays.
        RunAnswering("MenuItemCheckin_Click", Press("Yes"), Press("OK"))
        Assert.Equal({"Morning Walk", "ﾀﾅｶ ﾀﾛｳ", "Evening Rain", "Short Tune", "Voice Memo", "Checked Out Song"}, Names())
    End Sub
End Class
