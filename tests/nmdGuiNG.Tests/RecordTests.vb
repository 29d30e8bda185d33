Imports System.IO
Imports System.Linq
Imports System.Threading

''' <summary>
''' Records tracks of the example disc through the main window's own record handler, behind the
''' licence check: the window is built but not shown, and the disc is listed by its own code.
''' </summary>
Public Class RecordTests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "rectest" & Guid.NewGuid().ToString("N"))
    Private ReadOnly fm As winNMD.FormMain

    Public Sub New()
        Directory.CreateDirectory(folder)
        fm = New winNMD.FormMain()
        ' Keeps the main window's timer from reloading the list under the test.
        fm.readingInThread = True
        Dim handle As IntPtr = fm.Handle
        fm.md.initNetMD()
        fm.readMDtracks()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        fm.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Shared Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Pump(done As Func(Of Boolean), timeoutMs As Integer)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(timeoutMs)
        While Not done() AndAlso DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Assert.True(done(), "timed out")
    End Sub

    ''' <summary>
    ''' Selects the tracks, starts the record handler, presses the settings dialog's start button
    ''' and returns the progress window while the recording runs.
    ''' </summary>
    Private Function StartRecording(tracks As Integer(), oneFile As Boolean, Optional dontReRecord As Boolean = False) As FormProgress
        Dim list As ListView = Find(Of ListView)(fm, "ListViewSongs")
        For Each t As Integer In tracks
            list.Items(t - 1).Selected = True
        Next
        Dim dlg As FormCopy = fm.copyDialog
        Find(Of RadioButton)(dlg, "RadioButtonDirectX").Checked = True
        Find(Of TabControl)(dlg, "TabControlOutputFormat").SelectedIndex = 0
        Find(Of TextBox)(dlg, "TextBoxFolder").Text = folder
        Find(Of TextBox)(dlg, "TextBoxFormat").Text = "%NN"
        Find(Of CheckBox)(dlg, "CheckBoxOneFile").Checked = oneFile
        Find(Of CheckBox)(dlg, "CheckBoxCreateCUEsheets").Checked = True
        Find(Of CheckBox)(dlg, "CheckBoxDontReRecord").Checked = dontReRecord
        Find(Of CheckBox)(dlg, "CheckBoxCreateAudioCD").Checked = False
        Dim start As Button = Find(Of Button)(dlg, "ButtonRecStart")
        Dim press As EventHandler = Sub(s, e) If dlg.Visible Then dlg.BeginInvoke(New MethodInvoker(AddressOf start.PerformClick))
        AddHandler dlg.VisibleChanged, press
        fm.MenuItemRecSelection_Click(Nothing, EventArgs.Empty)
        RemoveHandler dlg.VisibleChanged, press
        Return Application.OpenForms.OfType(Of FormProgress)().Single(Function(f) f.Visible)
    End Function

    Private Sub WaitUntilDone(progress As FormProgress, timeoutMs As Integer)
        Dim cancel As Button = Find(Of Button)(progress, "ButtonCancel")
        Pump(Function() cancel.Enabled AndAlso cancel.Text = winNMD.FormMain.myResource.GetString("close"), timeoutMs)
        cancel.PerformClick()
        Assert.False(progress.Visible)
    End Sub

    Private Function Length(ParamArray tracks As Integer()) As Integer
        Return tracks.Sum(Function(t) fm.md.getTrackLength(t))
    End Function

    ''' <summary>
    ''' A PCM RIFF file whose sizes agree with its length and whose data lasts lengthMs, to the
    ''' block; returns how long the data lasts in ms.
    ''' </summary>
    Private Shared Function AssertWav(file As String, lengthMs As Integer) As Double
        Dim b As Byte() = IO.File.ReadAllBytes(file)
        Dim ascii As Text.Encoding = Text.Encoding.ASCII
        Assert.Equal("RIFF", ascii.GetString(b, 0, 4))
        Assert.Equal(b.Length - 8, BitConverter.ToInt32(b, 4))
        Assert.Equal("WAVEfmt ", ascii.GetString(b, 8, 8))
        Assert.Equal(16, BitConverter.ToInt32(b, 16))
        Assert.Equal(1S, BitConverter.ToInt16(b, 20))
        Dim channels As Integer = BitConverter.ToInt16(b, 22)
        Dim rate As Integer = BitConverter.ToInt32(b, 24)
        Dim align As Integer = BitConverter.ToInt16(b, 32)
        Assert.Equal(channels * BitConverter.ToInt16(b, 34) \ 8, align)
        Assert.Equal(align * rate, BitConverter.ToInt32(b, 28))
        Assert.Equal("data", ascii.GetString(b, 36, 4))
        Assert.Equal(b.Length - 44, BitConverter.ToInt32(b, 40))
        If lengthMs >= 0 Then
            Dim expected As Long = CLng(lengthMs / 1000 * align * rate)
            Assert.InRange(b.Length - 44, expected - 2 * align, expected + align)
        End If
        Return (b.Length - 44) / (align * rate) * 1000
    End Function

    <Fact>
    Public Sub RecordsEachSelectedTrackToAWavCutToItsLength()
        Dim progress As FormProgress = StartRecording({1, 2}, False)
        WaitUntilDone(progress, Length(1, 2) + 20000)
        AssertWav(Path.Combine(folder, "01.wav"), Length(1))
        AssertWav(Path.Combine(folder, "02.wav"), Length(2))
        Assert.Empty(Directory.GetFiles(folder, "*.cue"))
    End Sub

    <Fact>
    Public Sub OneFileJoinsEachRunOfConsecutiveTracksWithACueSheet()
        Dim progress As FormProgress = StartRecording({1, 2, 4}, True)
        WaitUntilDone(progress, Length(1, 2, 4) + 20000)
        AssertWav(Path.Combine(folder, "01.wav"), Length(1, 2))
        AssertWav(Path.Combine(folder, "04.wav"), Length(4))
        Assert.False(File.Exists(Path.Combine(folder, "02.wav")))
        Dim cue As String() = File.ReadAllLines(Path.Combine(folder, "01.cue"))
        Assert.Contains("FILE ""01.wav"" WAVE", cue)
        Assert.Equal({"  TRACK 1 AUDIO", "  TRACK 2 AUDIO"}, cue.Where(Function(l) l.StartsWith("  TRACK")).ToArray())
        Dim l1 As Integer = Length(1)
        Dim second As String = String.Format("{0:00}:{1:00}:{2:00}", l1 \ 60000, l1 \ 1000 Mod 60, Math.Floor(l1 Mod 1000 * 0.073))
        Assert.Equal({"    INDEX 01 00:00:00", "    INDEX 01 " & second}, cue.Where(Function(l) l.StartsWith("    INDEX 01")).ToArray())
        Assert.False(File.Exists(Path.Combine(folder, "04.cue")))
    End Sub

    <Fact>
    Public Sub DontReRecordKeepsAnExistingWav()
        File.WriteAllText(Path.Combine(folder, "01.wav"), "kept")
        Dim progress As FormProgress = StartRecording({1, 2}, False, True)
        WaitUntilDone(progress, Length(2) + 20000)
        Assert.Equal("kept", File.ReadAllText(Path.Combine(folder, "01.wav")))
        AssertWav(Path.Combine(folder, "02.wav"), Length(2))
    End Sub

    <Fact>
    Public Sub CancelStopsTheRecordingAndRecordsNoFurtherTrack()
        Dim progress As FormProgress = StartRecording({1, 2}, False)
        Dim bar As ProgressBar = Find(Of ProgressBar)(progress, "ProgressBarMDstatus")
        Pump(Function() bar.Value > 0, 20000)
        Find(Of Button)(progress, "ButtonCancel").PerformClick()
        WaitUntilDone(progress, 20000)
        Assert.InRange(AssertWav(Path.Combine(folder, "01.wav"), -1), 1, Length(1) - 200)
        Assert.False(File.Exists(Path.Combine(folder, "02.wav")))
    End Sub
End Class
