Imports System.IO
Imports System.Linq
Imports System.Threading

''' <summary>
''' Records through the MCI button and saves MP3 through the main window's own record handler,
''' behind the licence check (the window is built, not shown), from a short disc of its own.
''' </summary>
Public Class Mp3Tests
    Implements IDisposable

    ''' <summary>
    ''' A new folder for each test instance, removed with its contents in Dispose.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "mp3test" & Guid.NewGuid().ToString("N"))
    Private ReadOnly fm As winNMD.FormMain
    Private ReadOnly oldDisc As String = Environment.GetEnvironmentVariable("NETMD_DISC")

    Public Sub New()
        ProgramStrings.Hook()
        Directory.CreateDirectory(folder)
        ' The track lengths, 1500 and 1000 ms, are those AssertWav checks later, and the part
        ' after "-" becomes the title in the MP3 tag.
        fm = MainOnDisc(Path.Combine(folder, "disc.txt"), "Short Disc", "1500 ﾀﾅｶ ﾀﾛｳ-Song", "1000 Two")
        ' The disc name box supplies the album field, "Short Disc", in the tag.
        Find(Of TextBox)(fm, "TextBoxDiscName").Text = fm.md.getDiscNameAutoUni()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        fm.Dispose()
        Environment.SetEnvironmentVariable("NETMD_DISC", oldDisc)
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Records the tracks with the MCI button and the chosen output tab, closes the progress window once done and returns its encoding bar's value.</summary>
    Private Function Record(tracks As Integer(), mp3 As Boolean, keepWav As Boolean) As Integer
        Dim dlg As FormCopy = RecordSettings(fm, tracks, folder, True, mp3)
        ' One file per track and no audio CD, so each track ends as 01 or 02 in the folder.
        Find(Of CheckBox)(dlg, "CheckBoxOneFile").Checked = False
        Find(Of CheckBox)(dlg, "CheckBoxCreateAudioCD").Checked = False
        Find(Of CheckBox)(dlg, "checkBoxDoNotDeleteWAV").Checked = keepWav
        Dim progress As FormProgress = RunRecordHandler(fm)
        Dim cancel As Button = Find(Of Button)(progress, "ButtonCancel")
        Dim until As DateTime = DateTime.Now.AddSeconds(30)
        ' Waits up to 30 seconds until Cancel is enabled and shows the "close" text, which marks
        ' the job as done; DoEvents keeps the window's messages moving meanwhile.
        While Not (cancel.Enabled AndAlso cancel.Text = winNMD.FormMain.myResource.GetString("close")) AndAlso DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Application.DoEvents()
        Assert.True(cancel.Enabled, "timed out")
        ' Read before the click and Dispose end the window.
        Dim encoded As Integer = Find(Of ProgressBar)(progress, "ProgressBarEncoding").Value
        cancel.PerformClick()
        progress.Dispose()
        Return encoded
    End Function

    Private Shared Sub AssertWav(file As String, lengthMs As Integer)
        Dim b As Byte() = IO.File.ReadAllBytes(file)
        ' Checks the RIFF and WAVE magic and the "fmt " chunk id.
        Assert.Equal("RIFFWAVEfmt ", Text.Encoding.ASCII.GetString(b, 0, 4) & Text.Encoding.ASCII.GetString(b, 8, 8))
        Assert.Equal(b.Length - 8, BitConverter.ToInt32(b, 4))
        ' The data size at offset 40 assumes the usual 44-byte header.
        Assert.Equal(b.Length - 44, BitConverter.ToInt32(b, 40))
        ' Data bytes divided by the byte rate at offset 28 gives seconds; e.g. at 176400 bytes per
        ' second, 264600 bytes is 1500 ms, and up to 400 ms extra is allowed.
        Assert.InRange((b.Length - 44) / BitConverter.ToInt32(b, 28) * 1000, lengthMs, lengthMs + 400)
    End Sub

    <Fact>
    Public Sub TheMciButtonRecordsAWavOfEachTracksLength()
        Record({1, 2}, False, False)
        AssertWav(Path.Combine(folder, "01.wav"), 1500)
        AssertWav(Path.Combine(folder, "02.wav"), 1000)
    End Sub

    <Fact>
    Public Sub TheMp3TabEncodesEachFileTagsItAndRemovesTheWav()
        ' 100 means the encoding bar was full when the job ended.
        Assert.Equal(100, Record({1, 2}, True, False))
        Assert.Empty(Directory.GetFiles(folder, "*.wav"))
        Dim mp3 As Byte() = File.ReadAllBytes(Path.Combine(folder, "01.mp3"))
        ' The last 128 bytes form the ID3v1 tag.
        Dim tag As Byte() = mp3.Skip(mp3.Length - 128).ToArray()
        Dim cp As Text.Encoding = Text.Encoding.GetEncoding(1252)
        ' Fields are title, artist, album (30 bytes each), year (4), then 28 bytes of comment with
        ' a zero byte, track number 1 and genre 0; the katakana artist reads back as question
        ' marks in code page 1252.
        Assert.Equal("TAG" & "Song".PadRight(30, ChrW(0)) & "??? ???".PadRight(30, ChrW(0)) & "Short Disc".PadRight(30, ChrW(0)) & "    " & "recorded from MD".PadRight(29, ChrW(0)) & ChrW(1) & ChrW(0), cp.GetString(tag))
        Dim p As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("lame", "--decode """ & Path.Combine(folder, "02.mp3") & """ """ & Path.Combine(folder, "02.dec") & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        ' Reading stderr to the end before WaitForExit keeps lame from blocking on a full pipe.
        p.StandardError.ReadToEnd()
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
        ' 176400 bytes is one second of 44.1 kHz 16-bit stereo; the upper bound allows for encoder
        ' padding.
        Assert.InRange(New FileInfo(Path.Combine(folder, "02.dec")).Length, 176400L, 176400L * 2)
    End Sub

    <Fact>
    Public Sub DoNotDeleteWavKeepsTheWavBesideTheMp3()
        Record({2}, True, True)
        AssertWav(Path.Combine(folder, "02.wav"), 1000)
        Assert.True(File.Exists(Path.Combine(folder, "02.mp3")))
    End Sub
End Class
