Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Threading
Imports nmdGuiNG.winNMD

''' <summary>
''' Records tracks through the main window's record handler with "burn an audio CD" checked, behind
''' the licence check (the window is built, not shown). The burner stand-in's disc is a folder that
''' XPBURN_DISC_DIR names.
''' </summary>
Public Class BurnTests
    Implements IDisposable

    Private ReadOnly tmp As String = Path.Combine(Path.GetTempPath(), "burntest" & Guid.NewGuid().ToString("N"))
    Private ReadOnly folder As String = Path.Combine(tmp, "wav")
    Private ReadOnly disc As String = Path.Combine(tmp, "cd")
    Private ReadOnly fm As FormMain
    Private ReadOnly status As New List(Of String)
    Private ReadOnly asked As New List(Of String)
    Private ReadOnly oldDeck As String = Environment.GetEnvironmentVariable("NETMD_DISC")

    Public Sub New()
        ProgramStrings.Hook()
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("XPBURN_DISC_DIR", disc)
        fm = MainOnDisc(Path.Combine(tmp, "disc.txt"), "Burn", "3000 Long", "1000 Short")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each progress As FormProgress In Application.OpenForms.OfType(Of FormProgress)().ToArray()
            progress.Dispose()
        Next
        fm.Dispose()
        Environment.SetEnvironmentVariable("XPBURN_DISC_DIR", Nothing)
        Environment.SetEnvironmentVariable("NETMD_DISC", oldDeck)
        Directory.Delete(tmp, True)
    End Sub

    Private Shared Function Res(key As String) As String
        Return FormMain.myResource.GetString(key)
    End Function

    ''' <summary>
    ''' Starts the record handler for tracks 1 and 2 with the settings dialog's start button and
    ''' returns the progress window while it runs; its status lines are collected.
    ''' </summary>
    Private Function Record(eraseChoice As Integer, Optional dontReRecord As Boolean = False) As FormProgress
        Dim dlg As FormCopy = RecordSettings(fm, {1, 2}, folder, False, False)
        Find(Of CheckBox)(dlg, "CheckBoxOneFile").Checked = False
        Find(Of CheckBox)(dlg, "CheckBoxDontReRecord").Checked = dontReRecord
        Find(Of CheckBox)(dlg, "checkBoxDoNotDeleteWAV").Checked = False
        Find(Of CheckBox)(dlg, "CheckBoxCreateAudioCD").Checked = True
        Find(Of ComboBox)(dlg, "ComboBoxEraseRW").SelectedIndex = eraseChoice
        Dim progress As FormProgress = RunRecordHandler(fm)
        Dim line As StatusBar = Find(Of StatusBar)(progress, "LabelFortschritt")
        AddHandler line.TextChanged, Sub(s, e)
                                         SyncLock status
                                             status.Add(line.Text)
                                         End SyncLock
                                     End Sub
        Return progress
    End Function

    ''' <summary>
    ''' Waits for the close button, answering each message box the run shows with answer.
    ''' </summary>
    Private Sub WaitUntilDone(progress As FormProgress, Optional answer As DialogResult = DialogResult.Cancel)
        Dim cancel As Button = Find(Of Button)(progress, "ButtonCancel")
        Dim until As DateTime = DateTime.Now.AddSeconds(30)
        While Not (cancel.Enabled AndAlso cancel.Text = Res("close")) AndAlso DateTime.Now < until
            For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
                asked.Add(box.Text)
                box.Invoke(New MethodInvoker(Sub() box.DialogResult = answer))
            Next
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Assert.Equal(Res("close"), cancel.Text)
        cancel.PerformClick()
    End Sub

    ''' <summary>
    ''' The disc holds Track01.wav, Track02.wav, ... lasting the given track lengths in order (the
    ''' recorder may run on for part of a second past the end of a short track).
    ''' </summary>
    Private Sub AssertDisc(ParamArray lengthsMs As Integer())
        Dim files As String() = If(Directory.Exists(disc), Directory.GetFiles(disc).OrderBy(Function(f) f).ToArray(), {})
        Assert.Equal(lengthsMs.Select(Function(l, i) "Track" & (i + 1).ToString("00") & ".wav"), files.Select(Function(f) Path.GetFileName(f)))
        For i As Integer = 0 To files.Length - 1
            Dim b As Byte() = File.ReadAllBytes(files(i))
            Assert.InRange((b.Length - 44) / BitConverter.ToInt32(b, 28) * 1000, lengthsMs(i), lengthsMs(i) + 900)
        Next
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub BurnsTheRecordedTracksInOrderWithEachEraseChoice(eraseChoice As Integer)
        ' A rewritable disc that holds an earlier burn must be erased first; "don't erase" gets a
        ' blank one.
        If eraseChoice > 0 Then
            Directory.CreateDirectory(disc)
            File.WriteAllText(Path.Combine(disc, "Track01.wav"), "old")
        End If
        Dim progress As FormProgress = Record(eraseChoice)
        WaitUntilDone(progress)
        AssertDisc(3000, 1000)
        Assert.Empty(Directory.GetFiles(folder, "*.wav"))
        Assert.Empty(asked)
        Assert.Equal(eraseChoice > 0, status.Contains(Res("eraseCD")))
        Assert.Equal({Res("addTrackToBurn").Replace("/i1", "1").Replace("/i2", "2"),
                      Res("addTrackToBurn").Replace("/i1", "2").Replace("/i2", "2"),
                      Res("finishBurn"), Res("burnCDcomplete")},
                     status.SkipWhile(Function(s) s <> Res("addTrackToBurn").Replace("/i1", "1").Replace("/i2", "2")).Take(4).ToArray())
        Assert.Equal(Res("burnCDcomplete"), Find(Of Label)(progress, "Label1").Text)
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, 1)>
    <InlineData(DialogResult.No, 0)>
    Public Sub AFailingTrackIsOfferedAsAYesNoQuestion(answer As DialogResult, burned As Integer)
        ' Track 1 is kept from an earlier run ("don't re-record") but is no WAV.
        File.WriteAllText(Path.Combine(folder, "01.wav"), "no wav")
        Dim progress As FormProgress = Record(0, True)
        WaitUntilDone(progress, answer)
        Assert.Equal({Res("errorAddCDtrackTitle")}, asked)
        AssertDisc({1000}.Take(burned).ToArray())
    End Sub

    <Fact>
    Public Sub CancelSkipsTheBurn()
        Dim progress As FormProgress = Record(1)
        Dim bar As ProgressBar = Find(Of ProgressBar)(progress, "ProgressBarMDstatus")
        Dim until As DateTime = DateTime.Now.AddSeconds(20)
        While bar.Value = 0 AndAlso DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Find(Of Button)(progress, "ButtonCancel").PerformClick()
        WaitUntilDone(progress)
        AssertDisc()
        Assert.True(File.Exists(Path.Combine(folder, "01.wav")))
        Assert.DoesNotContain(Res("eraseCD"), status)
    End Sub
End Class
