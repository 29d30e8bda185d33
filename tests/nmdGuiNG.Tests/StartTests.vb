Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports Microsoft.Win32
Imports nmdGuiNG.winNMD

' The start and its licence check, the registration dialog and its menu, the info box, mini mode
' and the tray. The program's key value is put back as it was after each test. Application.Exit
' is answered by a window of the test's own that cancels it, as any open window may.
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' Registry key under the current user whose "key" value decides the start; the constructor
    ''' saves and clears it, and Dispose restores it.
    ''' </summary>
    Private Const KeyPath As String = "Software\Brarinex\Win NMD key"
    Private ReadOnly savedKey As Object
    ''' <summary>
    ''' Shown in the constructor and moved to the front of the open windows, so it answers every
    ''' Application.Exit first.
    ''' </summary>
    Private ReadOnly catcher As New ExitCatcher()
    ''' <summary>
    ''' Each form a test builds, disposed in Dispose whether the test passed or failed.
    ''' </summary>
    Private ReadOnly made As New List(Of Form)
    ''' <summary>
    ''' Temp file holding the disc that NETMD_DISC points the deck at.
    ''' </summary>
    Private ReadOnly disc As String = Path.GetTempFileName()
    Private ReadOnly deckBefore As String = Environment.GetEnvironmentVariable("NETMD_DISC")

    ''' <summary>
    ''' Cancels each close caused by Application.Exit and counts it, so a test can assert that the
    ''' program tried to end while the test process keeps running; other close reasons go through.
    ''' </summary>
    Private Class ExitCatcher
        Inherits Form
        Public Exits As Integer

        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            ' In a one-line If both statements after Then are conditional, so only exit calls are
            ' counted and cancelled.
            If e.CloseReason = CloseReason.ApplicationExitCall Then Exits += 1 : e.Cancel = True
            MyBase.OnFormClosing(e)
        End Sub
    End Class

    Public Sub New()
        ProgramStrings.Hook()
        ' A tab-separated disc with one SP track named One, written before NETMD_DISC points at it
        ' and before the deck is initialised.
        File.WriteAllText(disc, "disc" & vbTab & "175200000" & vbTab & "-" & vbTab & "Mix" & vbTab & vbLf &
            "track" & vbTab & "SP" & vbTab & "65000" & vbTab & "-" & vbTab & "One" & vbTab & vbLf)
        Environment.SetEnvironmentVariable("NETMD_DISC", disc)
        MDaccess.TMD.Instance.initNetMD()
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyPath)
        ' GetValue gives Nothing when the value is absent, and then Dispose deletes the value
        ' again instead of writing one.
        If key IsNot Nothing Then savedKey = key.GetValue("key") : key.Close()
        ' Every test starts without a key, so the start shows registration unless the test stores
        ' one.
        SetKey(Nothing)
        catcher.Show()
        ' Lets the catcher be created and entered into Application.OpenForms before it is moved to
        ' the front.
        Application.DoEvents()
        ' Application.Exit asks the open windows in the order of Application.OpenForms, where
        ' windows of earlier tests may still be: the catcher goes first.
        Dim open As ArrayList = CType(GetType(ReadOnlyCollectionBase).GetProperty("InnerList", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Application.OpenForms), ArrayList)
        SyncLock Application.OpenForms
            open.Remove(catcher)
            open.Insert(0, catcher)
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The built forms go first, so none of them is still open when the catcher is disposed.
        For Each f As Form In made
            f.Dispose()
        Next
        catcher.Dispose()
        SetKey(savedKey)
        Environment.SetEnvironmentVariable("NETMD_DISC", deckBefore)
        File.Delete(disc)
    End Sub

    Private Shared Sub SetKey(value As Object)
        ' CreateSubKey opens the key writable, creating it if missing; DeleteValue with False does
        ' not throw when the value is already gone.
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyPath)
        If value Is Nothing Then key.DeleteValue("key", False) Else key.SetValue("key", value)
        key.Close()
    End Sub

    Private Shared Function StoredKey() As Object
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyPath)
        ' Nothing when either the key or its value is missing.
        Return If(key Is Nothing, Nothing, key.GetValue("key"))
    End Function

    Private Function NewMain() As FormMain
        Dim fm As New FormMain()
        ' Keeps the main window's timer from reloading the list under the test.
        fm.readingInThread = True
        made.Add(fm)
        Return fm
    End Function

    Private Function NewReg(fm As FormMain) As FormReg
        ' mform ties the dialog to the main window, whose stage the purchase test then reads.
        Dim reg As New FormReg With {.mform = fm}
        made.Add(reg)
        Return reg
    End Function

    Private Shared Sub Pump(done As Func(Of Boolean), timeoutMs As Integer)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(timeoutMs)
        While Not done() AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(done(), "timed out")
    End Sub

    Private Shared Function IsReg(f As Form) As Boolean
        Return TypeOf f Is FormReg
    End Function

    ' The text of the message box that act shows.
    Private Shared Function MessageOf(act As Action) As String
        Dim text As String = Nothing
        ' OnModal must find a modal window whose type is named MessageBoxForm, and its text is
        ' read from the private msgbox_text field by reflection.
        Assert.True(OnModal(act, Function(f) f.GetType().Name = "MessageBoxForm",
            Sub(f) text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))))
        Return text
    End Function

    ' Shows fm through show, which runs the licence check. With the offer unavailable (rAvail False)
    ' the dialog's own Timer1 opens test mode, which is taken.
    Private Sub StartInTestMode(fm As FormMain, show As Action)
        fm.rAvail = False
        Assert.True(OnModal(show, AddressOf IsReg,
            Sub(f)
                Dim reg As FormReg = DirectCast(f, FormReg)
                ' Waits up to 5 s for Timer1 to enable the test button before clicking it.
                Pump(Function() reg.ButtonTest.Enabled, 5000)
                reg.ButtonTest.PerformClick()
            End Sub))
        ' Taking test mode must not end the program and must leave the main window shown.
        Assert.Equal(0, catcher.Exits)
        Assert.True(fm.Visible)
    End Sub

    <Fact>
    Public Sub WithoutAKeyTheStartShowsRegistrationAndClosingItEndsTheProgram()
        Dim fm As FormMain = NewMain()
        Assert.True(OnModal(AddressOf fm.Show, AddressOf IsReg,
            Sub(f)
                Dim reg As FormReg = DirectCast(f, FormReg)
                ' Waits for the page ending in \buy.htm; the status label must show that same
                ' address, and test mode must still be off.
                Pump(Function() reg.TextBoxURL.Text.EndsWith("\buy.htm"), 2000)
                Assert.Equal(reg.TextBoxURL.Text, reg.LabelStatus.Text)
                Assert.False(reg.ButtonTest.Enabled)
            End Sub))
        ' Closing the dialog asked Application.Exit, which the catcher cancelled, while the start
        ' stayed below stage 1 and stored no key.
        Assert.True(catcher.Exits > 0)
        Assert.True(fm.stage < 1)
        Assert.Null(StoredKey())
    End Sub

    <Fact>
    Public Sub ClosingRegistrationWhileItsTestRecordingRunsStopsTheRecordingThreads()
        Const hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim folder As String = Path.Combine(Path.GetTempPath(), "regrec" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim fm As FormMain = NewMain()
        Dim progress As FormProgress = Nothing
        Dim worker As Threading.Thread = Nothing
        Try
            ' Records as the dialog's test recording does, then the dialog is closed.
            Assert.True(OnModal(AddressOf fm.Show, AddressOf IsReg,
                Sub(f)
                    ' Reads the tracks from the deck so that track 1 can be recorded while the
                    ' dialog is still open.
                    fm.readMDtracks()
                    RecordSettings(fm, {1}, folder, False, False)
                    progress = RunRecordHandler(fm)
                    Dim bar As ProgressBar = Find(Of ProgressBar)(progress, "ProgressBarMDstatus")
                    Pump(Function() bar.Value > 0, 20000)
                    ' Taken from FormMain's private work field only once the bar has moved, so it
                    ' is the running recording thread.
                    worker = CType(GetType(FormMain).GetField("work", hidden).GetValue(fm), Threading.Thread)
                End Sub))
            ' Either foreground thread left running would keep the process alive.
            Assert.True(worker.Join(5000))
            Dim recorder As Object = GetType(FormProgress).GetField("myDX9", hidden).GetValue(progress)
            Dim notifyThread As Threading.Thread = CType(GetType(DirectXSoundRecorder).GetField("NotifyThread", hidden).GetValue(recorder), Threading.Thread)
            ' Application.Exit asks the still shown progress window, as the catcher lets no exit through.
            Assert.False(AsksToClose(progress, CloseReason.ApplicationExitCall))
            Assert.True(notifyThread.Join(5000))
        Finally
            ' In Finally, so a failure neither leaves the window shown for the next test nor
            ' leaves the recording folder behind.
            If progress IsNot Nothing Then progress.Hide()
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub OnlyThePurchaseAddressesStoreAKeyAndThatKeyPassesTheStart()
        Dim fm As FormMain = NewMain()
        Dim reg As FormReg = NewReg(fm)
        Dim visit As Action(Of String) =
            Sub(url)
                reg.myWeb.Navigate(url)
                Pump(Function() reg.TextBoxURL.Text = url, 2000)
            End Sub
        visit("http://www.nmd-product.example/aktivierung/thank_you.htm")
        visit("http://www.nmd-product.example/winnmd.htm")
        visit("https://www.paypal.com/cgi-bin/webscr")
        ' None of the first three pages is the thank-you page with a query, so no key is stored
        ' and test mode stays off.
        Assert.Null(StoredKey())
        Assert.False(reg.ButtonTest.Enabled)

        ' Only this visit stores a key, moves the main window to stage 1 and enables the test
        ' button with the thank-you text.
        visit("http://www.nmd-product.example/aktivierung/thank_you.htm?tx=1")
        Assert.NotNull(StoredKey())
        Assert.Equal(1, fm.stage)
        Assert.True(reg.ButtonTest.Enabled)
        Assert.Equal(FormMain.myResource.GetString("thankyou"), reg.ButtonTest.Text)

        Dim again As FormMain = NewMain()
        ' With that key a new start shows no registration and reaches stage 1.
        Assert.False(OnModal(AddressOf again.Show, AddressOf IsReg))
        Assert.Equal(1, again.stage)

        ' A stored value other than the one the purchase page wrote does not pass, so registration
        ' is shown again.
        SetKey("V1.2")
        Dim other As FormMain = NewMain()
        Assert.True(OnModal(AddressOf other.Show, AddressOf IsReg))
        Assert.True(other.stage < 1)
    End Sub

    <Fact>
    Public Sub RegistrationMenuChecksTheDeckTitlesAndSendsLinksToTheBrowser()
        Dim fm As FormMain = NewMain()
        Dim reg As FormReg = NewReg(fm)
        ' Each link item leaves its address in the status label, which the asserts read.
        reg.MenuItemWebsite.PerformClick()
        Assert.Equal("http://www.nmd-product.example/winnmd.htm", reg.LabelStatus.Text)
        reg.MenuItemOnlineHelp.PerformClick()
        Assert.Equal("http://www.nmd-product.example/help/help.htm", reg.LabelStatus.Text)
        reg.MenuItemCompatiblity.PerformClick()
        Assert.Equal("http://www.nmd-product.example/winnmd.htm#Compatibility", reg.LabelStatus.Text)

        Assert.Equal(FormMain.myResource.GetString("compatibleOK"), MessageOf(AddressOf reg.MenuItem2.PerformClick))
        ' A nonzero errN turns the compatibility message into a failure text holding the number
        ' followed by ")." and each interface name on its own line; errN is reset afterwards.
        fm.errN = 7
        Dim failed As String = MessageOf(AddressOf reg.MenuItem2.PerformClick)
        Assert.Contains("7).", failed)
        For Each api As String In {"IID_IOmgPcPlayerCallback", "IID_IPDNetMD", "IID_IOmgPmFileManagement"}
            Assert.Contains(api & vbCrLf, failed)
        Next
        fm.errN = 0

        ' The title test reports success and leaves track 1's deck name as One with an empty DB
        ' name.
        Assert.Equal(FormMain.myResource.GetString("renameResultOK"), MessageOf(AddressOf reg.MenuItemTestTitleFunction.PerformClick))
        Assert.Equal({"One", ""}, {fm.md.getTrackName(1), fm.md.getTrackNameDB(1)})

        ' MenuItem16__Click returns the offline code, and the private Label1_Click, invoked by
        ' reflection, must show it after the "Offline-Code: " prefix.
        Dim code As String = reg.MenuItem16__Click()
        Dim label1Click As MethodInfo = GetType(FormReg).GetMethod("Label1_Click", BindingFlags.Instance Or BindingFlags.NonPublic)
        Assert.Equal("Offline-Code: " & code, MessageOf(Sub() label1Click.Invoke(reg, {reg, EventArgs.Empty})))
    End Sub

    <Fact>
    Public Sub InfoBoxShowsVersionAndLanguage()
        Dim fm As FormMain = NewMain()
        Dim culture As CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
        ' Switched so the language label can be checked against a known culture name, and put back
        ' in Finally.
        Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("de-DE")
        Try
            Dim version As String = "V" & GetType(FormMain).Assembly.GetName().Version.ToString() & " (for Win"
            Assert.True(OnModal(AddressOf fm.MenuItem10.PerformClick, Function(f) TypeOf f Is FormInfo,
                Sub(f)
                    Dim info As FormInfo = DirectCast(f, FormInfo)
                    Assert.StartsWith(version, info.labelVersion.Text)
                    Assert.Equal("de-DE", info.LabelLang.Text)
                End Sub))
        Finally
            Threading.Thread.CurrentThread.CurrentUICulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub MiniModeGoesOnAndOff()
        Dim fm As FormMain = NewMain()
        StartInTestMode(fm, AddressOf fm.Show)
        Dim height As Integer = fm.Height
        Dim fore As Color = fm.ForeColor
        ' Orders the control bounds by name, so the layout before and after mini mode compares
        ' element by element.
        Dim bounds As Func(Of Rectangle()) = Function() fm.Controls.Cast(Of Control)().OrderBy(Function(c) c.Name).Select(Function(c) c.Bounds).ToArray()
        Dim layout As Rectangle() = bounds()
        fm.ButtonMini.PerformClick()
        Assert.Equal(FormBorderStyle.None, fm.FormBorderStyle)
        ' In mini mode the window is borderless and ends 5 pixels below the info label, with the
        ' tray icon shown and the taskbar entry gone.
        Assert.Equal(fm.LabelInfo.Top + fm.LabelInfo.Height + 5, fm.Height)
        Assert.True(fm.LabelInfo.Visible And fm.NotifyIcon1.Visible And fm.MenuItemShowWindow.Visible)
        Assert.False(fm.StatusBar1.Visible Or fm.TextBoxDiscName.Visible Or fm.ShowInTaskbar)
        Assert.True(fm.Visible)

        ' The second click must restore the border, height, each control's bounds and the fore
        ' color exactly.
        fm.ButtonMini.PerformClick()
        Assert.Equal(FormBorderStyle.Sizable, fm.FormBorderStyle)
        Assert.Equal(height, fm.Height)
        Assert.Equal(layout, bounds())
        Assert.Equal(fore, fm.ForeColor)
        Assert.True(fm.StatusBar1.Visible And fm.TextBoxDiscName.Visible And fm.ShowInTaskbar)
        Assert.False(fm.LabelInfo.Visible Or fm.NotifyIcon1.Visible Or fm.MenuItemShowWindow.Visible)
        Assert.True(fm.Visible)
    End Sub

    <Fact>
    Public Sub MinimisingGoesToTheTrayWhoseMenuShowsTheWindowAndCloses()
        ' Minimising is the window manager's, and Xvfb has none: the Resize handler runs on a window
        ' minimised before it is shown, and a shown window hidden as that leaves it is shown again.
        Dim fm As FormMain = NewMain()
        fm.WindowState = FormWindowState.Minimized
        ' FormMain_Resize is private, so it is invoked by reflection on a window already set to
        ' minimised.
        GetType(FormMain).GetMethod("FormMain_Resize", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(fm, {fm, EventArgs.Empty})
        Assert.False(fm.Visible)
        Assert.True(fm.NotifyIcon1.Visible And fm.MenuItemShowWindow.Visible And fm.MenuItemClose.Visible)

        Dim shown As FormMain = NewMain()
        StartInTestMode(shown, AddressOf shown.Show)
        shown.Visible = False
        ' The tray's show item must make the window visible in normal state and hide the tray icon
        ' and its items again.
        shown.MenuItemShowWindow.PerformClick()
        Assert.True(shown.Visible)
        Assert.Equal(FormWindowState.Normal, shown.WindowState)
        Assert.False(shown.NotifyIcon1.Visible Or shown.MenuItemShowWindow.Visible Or shown.MenuItemClose.Visible)

        shown.MenuItemClose.PerformClick()
        ' The close item asks Application.Exit, which the catcher counts.
        Assert.True(catcher.Exits > 0)
    End Sub
End Class
