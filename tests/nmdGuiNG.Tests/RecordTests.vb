Imports System.IO
Imports System.Linq
Imports System.Threading

''' <summary>
''' Records tracks through the main window's own record handler with the DirectX button, behind
''' the licence check (the window is built, not shown), from a short disc of its own.
''' </summary>
Public Class RecordTests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "rectest" & Guid.NewGuid().ToString("N"))
    Private ReadOnly fm As winNMD.FormMain
    ''' <summary>
    ''' Read in the field initialiser, before the constructor's MainOnDisc runs, so Dispose puts
    ''' back the value from before this test.
    ''' </summary>
    Private ReadOnly oldDisc As String = Environment.GetEnvironmentVariable("NETMD_DISC")
    Private progress As FormProgress

    Public Sub New()
        ProgramStrings.Hook()
        Directory.CreateDirectory(folder)
        fm = MainOnDisc(Path.Combine(folder, "disc.txt"), "Short Disc", "3000 One", "1500 Two", "1000 Three", "1200 Four", "1000 Five")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If progress IsNot Nothing Then progress.Dispose()
        fm.Dispose()
        Environment.SetEnvironmentVariable("NETMD_DISC", oldDisc)
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Runs the message loop while waiting, because the windows under test only update when their
    ''' messages are handled on this thread. done is asked once more after the loop, so a condition
    ''' met right at the deadline still passes.
    ''' </summary>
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
    ''' on its tab and leaves the recording running.
    ''' </summary>
    Private Sub StartRecording(tracks As Integer(), oneFile As Boolean, Optional dontReRecord As Boolean = False, Optional mci As Boolean = False, Optional format As String = "%NN")
        Dim dlg As FormCopy = RecordSettings(fm, tracks, folder, mci, False)
        Find(Of TextBox)(dlg, "TextBoxFormat").Text = format
        Find(Of CheckBox)(dlg, "CheckBoxOneFile").Checked = oneFile
        ' Cue sheets are asked for every time, yet the first test expects none without one-file
        ' mode, so they come only with joined files.
        Find(Of CheckBox)(dlg, "CheckBoxCreateCUEsheets").Checked = True
        Find(Of CheckBox)(dlg, "CheckBoxDontReRecord").Checked = dontReRecord
        Find(Of CheckBox)(dlg, "CheckBoxCreateAudioCD").Checked = False
        ' Replaces progress with the new progress window, and Dispose disposes the last one kept.
        progress = RunRecordHandler(fm)
    End Sub

    ''' <summary>Waits for the progress window's close button, closes it and returns its status lines.</summary>
    Private Function WaitUntilDone(timeoutMs As Integer) As String()
        Dim cancel As Button = Find(Of Button)(progress, "ButtonCancel")
        ' The cancel button becomes the close button once recording ends, so both its enabled
        ' state and its resource text are waited for.
        Pump(Function() cancel.Enabled AndAlso cancel.Text = winNMD.FormMain.myResource.GetString("close"), timeoutMs)
        ' Read before the click, which hides the window, as the next assert checks.
        Dim lines As String() = Find(Of ListBox)(progress, "ListBoxStatus1").Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
        cancel.PerformClick()
        Assert.False(progress.Visible)
        Return lines
    End Function

    Private Function Length(ParamArray tracks As Integer()) As Integer
        ' Sums the deck's own track lengths in ms, which the tests use both as expected WAV
        ' lengths and, plus 20 s, as timeouts.
        Return tracks.Sum(Function(t) fm.md.getTrackLength(t))
    End Function

    ''' <summary>
    ''' A PCM RIFF file whose sizes agree with its length and whose data lasts lengthMs, to the
    ''' block; returns how long the data lasts in ms.
    ''' </summary>
    Private Shared Function AssertWav(file As String, lengthMs As Integer) As Double
        ' Reads the canonical 44-byte PCM header by fixed offsets: chunk sizes at 4 and 40, format
        ' code 20, channels 22, rate 24, byte rate 28, block align 32, bits 34.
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
        ' Block align must be channels times bytes per sample and byte rate align times rate, e.g.
        ' 2 channels of 16 bits give align 4, and at 44100 Hz a byte rate of 176400.
        Assert.Equal(channels * BitConverter.ToInt16(b, 34) \ 8, align)
        Assert.Equal(align * rate, BitConverter.ToInt32(b, 28))
        Assert.Equal("data", ascii.GetString(b, 36, 4))
        Assert.Equal(b.Length - 44, BitConverter.ToInt32(b, 40))
        ' A negative lengthMs checks only the header, for recordings whose length is not known
        ' beforehand.
        If lengthMs >= 0 Then
            ' For 1000 ms at align 4 and 44100 Hz this expects 176400 data bytes and accepts
            ' 176392 to 176404, up to two blocks short or one block long.
            Dim expected As Long = CLng(lengthMs / 1000 * align * rate)
            Assert.InRange(b.Length - 44, expected - 2 * align, expected + align)
        End If
        Return (b.Length - 44) / (align * rate) * 1000
    End Function

    <Fact>
    Public Sub RecordsEachSelectedTrackToAWavCutToItsLength()
        StartRecording({2, 5}, False)
        Dim lines As String() = WaitUntilDone(Length(2, 5) + 20000)
        AssertWav(Path.Combine(folder, "02.wav"), Length(2))
        AssertWav(Path.Combine(folder, "05.wav"), Length(5))
        Assert.Empty(Directory.GetFiles(folder, "*.cue"))
        ' Dropping lines that start with Recording and the --- separators leaves one percentage
        ' line and one summary line per track, in recording order.
        Assert.Equal({"Track 2: 100%", "Recorded tracks 2 to 2 (100%)", "Track 5: 100%", "Recorded tracks 5 to 5 (100%)"}, lines.Where(Function(l) Not l.StartsWith("Recording") AndAlso l <> "---").ToArray())
    End Sub

    <Fact>
    Public Sub OneFileJoinsEachRunOfConsecutiveTracksWithACueSheet()
        ' Track 2 stands alone while 4 and 5 are consecutive, so two files are expected: 02.wav,
        ' and 04.wav holding both tracks under the run's first number.
        StartRecording({2, 4, 5}, True)
        WaitUntilDone(Length(2, 4, 5) + 20000)
        AssertWav(Path.Combine(folder, "02.wav"), Length(2))
        AssertWav(Path.Combine(folder, "04.wav"), Length(4, 5))
        Assert.False(File.Exists(Path.Combine(folder, "05.wav")))
        ' A run of a single track gets no cue sheet even though cue sheets are switched on.
        Assert.False(File.Exists(Path.Combine(folder, "02.cue")))
        Dim cue As String() = File.ReadAllLines(Path.Combine(folder, "04.cue"))
        Assert.Contains("FILE ""04.wav"" WAVE", cue)
        Assert.Equal({"  TRACK 1 AUDIO", "  TRACK 2 AUDIO"}, cue.Where(Function(l) l.StartsWith("  TRACK")).ToArray())
        ' Track 4 is 1.2 s: the second track starts at 00:01 and 200 ms, written as 200 * 0.073.
        Assert.Equal({"    INDEX 01 00:00:00", "    INDEX 01 00:01:14"}, cue.Where(Function(l) l.StartsWith("    INDEX 01")).ToArray())
    End Sub

    <Fact>
    Public Sub ATitleHoldingANameMarkerGoesIntoTheFileNameAsItIs()
        ' The title holds a percent sign, which must reach the file name verbatim after %NN and %T
        ' are expanded.
        fm.md.setTrackName(3, "50%Tea")
        StartRecording({3}, False, format:="%NN %T")
        WaitUntilDone(Length(3) + 20000)
        AssertWav(Path.Combine(folder, "03 50%Tea.wav"), Length(3))
    End Sub

    <Fact>
    Public Sub DontReRecordKeepsAnExistingWav()
        ' A plain text file under the WAV's name must survive with dontReRecord on, and only track
        ' 3 counts toward the timeout since track 2 is skipped.
        File.WriteAllText(Path.Combine(folder, "02.wav"), "kept")
        StartRecording({2, 3}, False, True)
        WaitUntilDone(Length(3) + 20000)
        Assert.Equal("kept", File.ReadAllText(Path.Combine(folder, "02.wav")))
        AssertWav(Path.Combine(folder, "03.wav"), Length(3))
    End Sub

    <Fact>
    Public Sub TheMciSettingsFollowTheChosenBitsAndRate()
        ' Set on the main window's copy dialog before StartRecording, which then records with mci
        ' on.
        Find(Of ComboBox)(fm.copyDialog, "ComboBoxRecBits").SelectedItem = "8 Bit Mono"
        Find(Of ComboBox)(fm.copyDialog, "ComboBoxRecSampleRate").SelectedItem = "22050 Hz"
        StartRecording({3}, False, mci:=True)
        WaitUntilDone(Length(3) + 20000)
        Dim file As String = Path.Combine(folder, "03.wav")
        AssertWav(file, -1)
        Dim b As Byte() = IO.File.ReadAllBytes(file)
        ' Channels, sample rate and bits per sample at header offsets 22, 24 and 34 must match 8
        ' Bit Mono at 22050 Hz.
        Assert.Equal({1, 22050, 8}, {BitConverter.ToInt16(b, 22), BitConverter.ToInt32(b, 24), BitConverter.ToInt16(b, 34)})
    End Sub

    <Fact>
    Public Sub OnceDoneTheProgressWindowLetsTheProgramEndAndHidesOnClose()
        StartRecording({3}, False)
        Dim cancel As Button = Find(Of Button)(progress, "ButtonCancel")
        Pump(Function() cancel.Text = winNMD.FormMain.myResource.GetString("close"), Length(3) + 20000)
        ' Once done, the window does not hold up an application exit, while a user's close is
        ' answered differently and leaves the window hidden.
        Assert.False(AsksToClose(progress, CloseReason.ApplicationExitCall))
        Assert.True(AsksToClose(progress, CloseReason.UserClosing))
        Assert.False(progress.Visible)
    End Sub

    <Fact>
    Public Sub CancelStopsTheRecordingAndRecordsNoFurtherTrack()
        StartRecording({1, 2}, False)
        Dim bar As ProgressBar = Find(Of ProgressBar)(progress, "ProgressBarMDstatus")
        ' Cancel is pressed only after the bar has moved, so track 1 is already being written.
        Pump(Function() bar.Value > 0, 20000)
        Find(Of Button)(progress, "ButtonCancel").PerformClick()
        WaitUntilDone(20000)
        ' The cut WAV must still have a consistent header and hold between 1 ms and track 1's
        ' length less one second.
        Assert.InRange(AssertWav(Path.Combine(folder, "01.wav"), -1), 1.0, Length(1) - 1000.0)
        Assert.False(File.Exists(Path.Combine(folder, "02.wav")))
    End Sub
End Class
