Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Reflection
Imports nmdGuiNG.winNMD

' FreeDB look-up (FormMain's MenuItemFreeDB handler and FormFreedb) on a temp copy of the example
' disc, against the cddb stand-in, which the program reaches through a proxy as it would through
' http_proxy. The window is built but not shown; the licence check stays as the window has it.
Public Class FreedbTests
    Implements IDisposable

    ''' <summary>
    ''' The test assembly's folder, where example-disc.txt and the cddb folder are looked up.
    ''' </summary>
    Private Shared ReadOnly here As String = Path.GetDirectoryName(GetType(FreedbTests).Assembly.Location)
    ''' <summary>
    ''' Shared, so one server serves every test in the class; the constructor reads its Port for the
    ''' proxy.
    ''' </summary>
    Private Shared ReadOnly server As New Cddbd(0, Path.Combine(here, "cddb"))
    ''' <summary>
    ''' GetTempFileName already creates the file, which is why the constructor copies over it with
    ''' overwrite set to True.
    ''' </summary>
    Private ReadOnly disc As String = Path.GetTempFileName()
    ''' <summary>
    ''' Kept so Dispose can put NETMD_DISC back for whatever runs after this class.
    ''' </summary>
    Private ReadOnly oldDisc As String = Environment.GetEnvironmentVariable("NETMD_DISC")
    Private ReadOnly main As FormMain
    ''' <summary>
    ''' Answers for modal windows, used in the order the windows appear; stepper checks for a new
    ''' window every 50 ms, and answered holds the last one handled so it is not answered again
    ''' while it closes.
    ''' </summary>
    Private ReadOnly steps As New Queue(Of Action(Of Form))
    Private WithEvents stepper As New Timer With {.Interval = 50}
    Private answered As Form

    ''' <summary>
    ''' Titles of tracks 1 to 6 as the dialog shows them once code page 932 is chosen.
    ''' </summary>
    Private Shared ReadOnly Japanese As String() = {"朝の散歩", "タナカ　タロウ", "夕方の雨", "短い曲", "ボイスメモ", "チェックアウト　ソング"}

    Public Sub New()
        ProgramStrings.Hook()
        File.Copy(Path.Combine(here, "example-disc.txt"), disc, True)
        ' NETMD_DISC must point at the copy before FormMain is built and before initNetMD reads
        ' the disc.
        Environment.SetEnvironmentVariable("NETMD_DISC", disc)
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software").Close()
        ' The default proxy is process-wide, so every test's constructor sets it again; this also
        ' undoes the closed port that AnUnreachableServerShowsTheProgramsMessage puts in.
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", server.Port)
        main = New FormMain()
        ' Keeps the main window's timer and reloads off the list under the test.
        main.readingInThread = True
        ' Reading Handle creates the native windows of the form and its song list without showing
        ' them; the value itself is not used.
        Dim handle As IntPtr = main.Handle
        handle = main.ListViewSongs.Handle
        main.md.initNetMD()
        main.readMDtracks()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is disposed before the variable is restored and the disc file deleted.
        main.Dispose()
        Environment.SetEnvironmentVariable("NETMD_DISC", oldDisc)
        File.Delete(disc)
    End Sub

    ''' <summary>
    ''' Texts of modal windows that no step was queued for; LookUp requires it to stay empty.
    ''' </summary>
    Private ReadOnly unexpected As New List(Of String)

    ' Modal windows are answered in turn; one that no step expects is noted and cancelled.
    Private Sub stepper_Tick(sender As Object, e As EventArgs) Handles stepper.Tick
        ' The last visible modal form in OpenForms, so a window opened from another dialog is
        ' answered before the dialog under it.
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        ' No modal window, or the one just answered is still closing: wait for the next tick.
        If dialog Is Nothing OrElse dialog Is answered Then Return
        answered = dialog
        If steps.Count > 0 Then
            steps.Dequeue()(dialog)
        Else
            unexpected.Add(dialog.Text)
            ' Cancel closes the unexpected window so the handler can return and the test can fail
            ' on the list.
            dialog.DialogResult = DialogResult.Cancel
        End If
    End Sub

    ''' <summary>Selects the rows, runs the FreeDB handler and answers its modal windows in turn.</summary>
    Private Sub LookUp(rows As Integer(), ParamArray answers As Action(Of Form)())
        For Each item As ListViewItem In main.ListViewSongs.Items
            ' Rows are 1-based track numbers while Index is 0-based, so rows {2, 3, 4, 5} select
            ' items 1 to 4 and leave the first and last unselected.
            item.Selected = rows.Contains(item.Index + 1)
        Next
        For Each a As Action(Of Form) In answers
            steps.Enqueue(a)
        Next
        ' The timer starts before the handler because the handler blocks in its modal windows,
        ' whose message loops keep raising Tick; Finally stops it even when the handler throws.
        stepper.Start()
        Try
            ' The click handler is not public, so it is found by reflection and called with no
            ' sender.
            GetType(FormMain).GetMethod("MenuItemFreeDB_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {Nothing, EventArgs.Empty})
        Finally
            stepper.Stop()
        End Try
        ' Every queued answer must have been used by a window.
        Assert.Empty(steps)
        Assert.Empty(unexpected)
    End Sub

    Private Shared Function Titles(f As FormFreedb) As String()
        Return f.ListViewSonglist.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Function Numbered(titles As String()) As String()
        ' Prefixes 1-based positions, so {"a", "b"} becomes {"1: a", "2: b"}.
        Return titles.Select(Function(t, i) (i + 1) & ": " & t).ToArray()
    End Function

    Private Function DeckNamesDB() As String()
        ' Reads the names of tracks 1 to 6 from the deck and converts them from JIS to Unicode for
        ' comparison.
        Return Enumerable.Range(1, 6).Select(Function(t) FormMain.ConvertFromJisToUni(main.md.getTrackNameDB(t))).ToArray()
    End Function

    ''' <summary>Picks the Shift-JIS entry in code page 932, sets the disc title check and presses OK.</summary>
    Private Shared Sub PickJapaneseAndRename(f As Form)
        Dim d As FormFreedb = CType(f, FormFreedb)
        d.ComboBoxDiscs.SelectedIndex = 0
        ' Index 1 of the code page box is code page 932.
        d.ComboBoxCodePage.SelectedIndex = 1
        d.CheckBoxSetDiscTitle.Checked = True
        d.ButtonOK.PerformClick()
    End Sub

    <Fact>
    Public Sub LookUpFindsTheDiscByItsIdAndReadsTitlesInTheChosenCodePage()
        Dim status As String = Nothing, discs As String() = Nothing, asDefault As String() = Nothing
        Dim in932 As String() = Nothing, title932 As String = Nothing, clip As String = Nothing
        LookUp({1, 2, 3, 4, 5, 6},
            Sub(f)
                Dim d As FormFreedb = CType(f, FormFreedb)
                status = d.LabelResult0.Text
                discs = d.ComboBoxDiscs.Items.Cast(Of String)().ToArray()
                asDefault = Titles(d)
                ' Changing the code page makes the dialog decode the titles again, so in932
                ' differs from asDefault, which was taken before the change.
                d.ComboBoxCodePage.SelectedIndex = 1
                in932 = Titles(d)
                title932 = d.TextBoxDiscTitle.Text
                clip = Clipboard.GetText()
                d.ButtonCancel.PerformClick()
            End Sub)
        ' 210 is the CDDB status for found matches.
        Assert.StartsWith("210 ", status)
        ' 2a004706 is the disc id FormMain computes for the six tracks of the example disc.
        Assert.Equal({"misc 2a004706", "rock 2a004706"}, discs.Select(Function(d) d.Substring(0, 13)).ToArray())
        Assert.Equal(6, asDefault.Length)
        Assert.NotEqual(Numbered(Japanese), asDefault)
        Assert.Equal(Numbered(Japanese), in932)
        Assert.Equal("スタンドイン / デモ", title932)
        ' The empty first element makes the clipboard text begin with a line break, then the disc
        ' title, then the six titles without numbers.
        Assert.Equal(String.Join(vbNewLine, {"", title932}.Concat(Japanese)), clip)
    End Sub

    <Fact>
    Public Sub OkWithTheLicenceInForceOffersTheRegistrationAndRenamesNothing()
        ' Taken before the lookup to prove afterwards that no track was renamed.
        Dim before As String() = DeckNamesDB()
        Dim offer As String = Nothing
        ' Two windows are expected: the FreeDB dialog, then a window titled with the disabledTitle
        ' resource, which is cancelled.
        LookUp({1, 2, 3, 4, 5, 6}, AddressOf PickJapaneseAndRename,
            Sub(f)
                offer = f.Text
                f.DialogResult = DialogResult.Cancel
            End Sub)
        Assert.Equal(FormMain.myResource.GetString("disabledTitle"), offer)
        Assert.Equal(before, DeckNamesDB())
    End Sub

    <Fact>
    Public Sub OkBehindTheLicenceCheckRenamesTheSelectedTracksAndTheDiscTitle()
        ' With stage at 1, pressing OK renames the tracks instead of opening the window that the
        ' previous test cancels.
        main.stage = 1
        main.ComboBoxMultiByte.SelectedIndex = 1
        LookUp({1, 2, 3, 4, 5, 6}, AddressOf PickJapaneseAndRename)
        Assert.Equal(Japanese, DeckNamesDB())
        ' The deck keeps double-byte titles in full width.
        Assert.Equal("スタンドイン　／　デモ", main.md.getDiscNameAutoUni())
    End Sub

    <Fact>
    Public Sub NoMatchShowsTheServersStatusAndNoDiscs()
        Dim status As String = Nothing, count As Integer = -1, ok As Boolean = True
        ' With only tracks 2 to 5 selected, the server answers 202 and the dialog lists no disc.
        LookUp({2, 3, 4, 5},
            Sub(f)
                Dim d As FormFreedb = CType(f, FormFreedb)
                status = d.LabelResult0.Text
                count = d.ComboBoxDiscs.Items.Count
                ok = d.ButtonOK.Enabled
                d.ButtonCancel.PerformClick()
            End Sub)
        Assert.Equal("202 No match found", status)
        Assert.Equal(0, count)
        Assert.False(ok)
    End Sub

    <Fact>
    Public Sub AnUnreachableServerShowsTheProgramsMessage()
        ' Port 0 lets the system choose a free port; stopping the listener right away leaves the
        ' proxy pointing at a port where nothing listens.
        Dim closed As New Sockets.TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(closed.LocalEndpoint, IPEndPoint).Port)
        closed.Stop()
        Dim caption As String = Nothing, text As String = Nothing
        LookUp({1, 2, 3, 4, 5, 6},
            Sub(f)
                caption = f.Text
                ' The message window's text is not public, so it is read from its private
                ' msgbox_text field.
                text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                f.DialogResult = DialogResult.OK
            End Sub)
        Assert.Equal(FormMain.myResource.GetString("freedberr"), caption)
        Assert.StartsWith("Error: ", text)
    End Sub
End Class
