Imports System.Linq

' The tests share one deck (TMD.Instance), its disc file and the windows: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module ProgramStrings
    Private hooked As Boolean

    ''' <summary>
    ''' The tests run in the runner's app domain (xunit.runner.json), where the entry assembly is the
    ''' runner: the program's resource managers, which ask the entry assembly, find its strings
    ''' through this.
    ''' </summary>
    Sub Hook()
        If hooked Then Return
        hooked = True
        ' Windows always has the user's shell folders; Mono's registry starts without them.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders").Close()
        AddHandler AppDomain.CurrentDomain.ResourceResolve, Function(s, e) GetType(nmdGuiNG.winNMD.FormMain).Assembly
    End Sub

    ''' <summary>
    ''' Runs open, which shows a modal window; body runs on the first visible window that isIt picks,
    ''' which is closed after if still up. Message boxes on the way that isIt does not pick are
    ''' answered. Returns whether such a window came up.
    ''' </summary>
    Function OnModal(ByVal open As Action, ByVal isIt As Func(Of Form, Boolean), Optional ByVal body As Action(Of Form) = Nothing) As Boolean
        Dim seen As Boolean = False
        Dim failure As Exception = Nothing
        Dim tick As New Timer With {.Interval = 50}
        AddHandler tick.Tick,
            Sub()
                Dim up As Form() = Application.OpenForms.Cast(Of Form)().Where(Function(d) d.Visible).ToArray()
                Dim f As Form = up.FirstOrDefault(isIt)
                If f Is Nothing Then
                    Dim box As Form = up.FirstOrDefault(Function(d) d.GetType().Name = "MessageBoxForm")
                    If box IsNot Nothing Then box.Close()
                    Return
                End If
                tick.Stop()
                seen = True
                Try
                    If body IsNot Nothing Then body(f)
                Catch ex As Exception
                    failure = ex
                End Try
                If f.Visible Then f.Close()
            End Sub
        tick.Start()
        open()
        tick.Dispose()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return seen
    End Function
End Module

Friend Module TestDeck
    Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Asks the window whether it may close, as Mono's Close and Application.Exit do; True is a refusal.</summary>
    Function AsksToClose(ByVal window As Form, ByVal reason As CloseReason) As Boolean
        Return CBool(GetType(Form).GetMethod("FireClosingEvents", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(window, {reason, False}))
    End Function

    ''' <summary>
    ''' Writes a disc file of SP tracks ("length-in-ms title" each), points the deck stand-in at it
    ''' and returns a main window connected to it, built but not shown (behind the licence check),
    ''' whose timer does not reload the list under the test.
    ''' </summary>
    Function MainOnDisc(ByVal disc As String, ByVal title As String, ByVal ParamArray tracks As String()) As nmdGuiNG.winNMD.FormMain
        Dim text As String = "disc" & vbTab & "175200000" & vbTab & "-" & vbTab & title & vbTab & vbLf
        For Each t As String In tracks
            Dim i As Integer = t.IndexOf(" "c)
            text &= "track" & vbTab & "SP" & vbTab & t.Substring(0, i) & vbTab & "-" & vbTab & t.Substring(i + 1) & vbTab & vbLf
        Next
        IO.File.WriteAllText(disc, text)
        Environment.SetEnvironmentVariable("NETMD_DISC", disc)
        Dim fm As New nmdGuiNG.winNMD.FormMain()
        fm.readingInThread = True
        Dim handle As IntPtr = fm.Handle
        fm.md.initNetMD()
        fm.readMDtracks()
        Return fm
    End Function

    ''' <summary>
    ''' Selects the tracks and sets the settings dialog's method, output tab, folder and "%NN" file
    ''' names; returns the dialog for the test's other settings.
    ''' </summary>
    Function RecordSettings(ByVal fm As nmdGuiNG.winNMD.FormMain, ByVal tracks As Integer(), ByVal folder As String, ByVal mci As Boolean, ByVal mp3 As Boolean) As nmdGuiNG.FormCopy
        Dim list As ListView = Find(Of ListView)(fm, "ListViewSongs")
        ' Under Mono a list view keeps its selection only once it has a handle.
        Dim handle As IntPtr = list.Handle
        For Each t As Integer In tracks
            list.Items(t - 1).Selected = True
        Next
        Dim dlg As nmdGuiNG.FormCopy = fm.copyDialog
        Find(Of RadioButton)(dlg, If(mci, "RadioButtonMCI", "RadioButtonDirectX")).Checked = True
        Find(Of TabControl)(dlg, "TabControlOutputFormat").SelectedIndex = If(mp3, 1, 0)
        Find(Of TextBox)(dlg, "TextBoxFolder").Text = folder
        Find(Of TextBox)(dlg, "TextBoxFormat").Text = "%NN"
        Return dlg
    End Function

    ''' <summary>
    ''' Runs the main window's record handler and presses the settings dialog's start button once
    ''' the dialog shows; the button is pressed on its own tab, as Mono only presses a shown one.
    ''' Returns the progress window the recording shows.
    ''' </summary>
    Function RunRecordHandler(ByVal fm As nmdGuiNG.winNMD.FormMain) As nmdGuiNG.FormProgress
        Dim dlg As nmdGuiNG.FormCopy = fm.copyDialog
        Dim start As Button = Find(Of Button)(dlg, "ButtonRecStart")
        Find(Of TabControl)(dlg, "TabControl2").SelectedTab = CType(start.Parent, TabPage)
        Dim press As EventHandler = Sub(s, e) If dlg.Visible Then dlg.BeginInvoke(New MethodInvoker(AddressOf start.PerformClick))
        AddHandler dlg.VisibleChanged, press
        fm.MenuItemRecSelection_Click(Nothing, EventArgs.Empty)
        RemoveHandler dlg.VisibleChanged, press
        Return Application.OpenForms.OfType(Of nmdGuiNG.FormProgress)().Single(Function(f) f.Visible)
    End Function
End Module
