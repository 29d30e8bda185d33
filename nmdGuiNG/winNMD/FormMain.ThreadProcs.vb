' Records selected tracks through MDaccess.TMD into WAV files on a worker thread in
' ThreadMyCopy.MyThreadProc. It can also write CUE sheets, encode to MP3 and burn an audio CD. The
' method walks the track list and records each track, or each run of consecutive tracks, as one
' file. For MP3 output it hands every WAV to a ThreadMyMP3 thread, which encodes it and appends an
' ID3v1 tag while the next range is recorded; the copy thread waits for the previous encoder
' before starting another, so at most one encodes at a time. WAV names collected for the CD go to
' an XPBurn recorder after the loop. The progress dialog is polled for cancel throughout and ends
' as a closable status window.
Option Strict Off
Imports System.Threading
Imports System.IO
Imports System.Text
Imports ClassLibraryMDevents.myTools

Namespace winNMD
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form
    Implements MainFormMessageInterface
    ''' <summary>
    ''' Has the layout of the Win32 COPYDATASTRUCT used with the WM_COPYDATA message: a
    ''' pointer-sized value, a byte count and a pointer to the data.
    ''' </summary>
    Private Structure COPYDATASTRUCT
        Public dwData As IntPtr ' Any value to be passed to the other application 
        Public cbData As Integer ' The Size Of the data that we are passing 
        Public lpData As IntPtr ' The Actual data that we want to pass 
    End Structure
#Region "ThreadMyCopy"
    Partial Public Class ThreadMyCopy
        Public myMainForm As FormMain
        Public myResource As System.Resources.ResourceManager
        ''' <summary>
        ''' Track numbers as text in a 1-based VB Collection, read with Integer.Parse. Runs of
        ''' consecutive values can be merged into one range when asOneSong is set.
        ''' </summary>
        Private toCopy As Collection
        ''' <summary>
        ''' When True, each recording is made as WAV and then encoded in the background by a
        ''' ThreadMyMP3.
        ''' </summary>
        Private mp3 As Boolean
        Private md As MDaccess.TMD
        Private format As String
        ''' <summary>
        ''' Its visible and wantsCancel flags end the recording and burning loops, and its labels
        ''' show the current step.
        ''' </summary>
        Public progress As FormProgress
        Public myCopyDialog As FormCopy
        Public album As String
        ''' <summary>
        ''' Makes each run of consecutive track numbers in toCopy come out as one file instead of
        ''' one file per track.
        ''' </summary>
        Public asOneSong As Boolean
 ''' <summary>
 ''' Runs on a worker thread. It sets up the mixer, records each range, starts encoders, collects
 ''' files for burning, burns them, and then waits for encoding and burning to finish before turning
 ''' the cancel button into a close button.
 ''' </summary>
 Public Sub MyThreadProc()
            ' Mixer setup is skipped when MCI recording is chosen with the mixer turned off; the
            ' mute checkbox is then left disabled.
            If (myMainForm.copyDialog.CheckBoxDontUseMixer.Checked And myMainForm.copyDialog.RadioButtonMCI.Checked) Then
                progress.CheckBoxMuteLineIn.Enabled = False
            Else
                Try

                    Dim isMuted As Boolean = mixer.getPlayIsMuted(progress.recSndCard, myMainForm.copyDialog.getRecPlayBackValue())
                    progress.CheckBoxMuteLineIn.Enabled = False
                    progress.CheckBoxMuteLineIn.Checked = isMuted
                    progress.CheckBoxMuteLineIn.Enabled = True
                    progress.playIdx = myMainForm.copyDialog.getRecPlayBackValue()
                Catch
                    progress.CheckBoxMuteLineIn.Checked = False
                    progress.CheckBoxMuteLineIn.Enabled = False
                End Try

                Try
                    ' Setting the input level is best effort, and any failure is ignored.
                    mixer.setRecInputLevel(progress.recSndCard, progress.recInpSel, progress.recTargetLevel, 1)
                Catch

                End Try
            End If
            progress.ProgressBarMDstatus.Value = 0
            Dim lame As New ThreadMyMP3
            ' This first thread is never started, so IsAlive is False and the waits on lameThread
            ' pass at once until a real encoder has been started.
            Dim lameThread As New Thread(New ThreadStart(AddressOf lame.MyThreadProc))
            Dim forBurn As New System.Collections.ArrayList
            For i As Integer = 0 To toCopy.Count - 1
                Dim start As Integer = i + 1
                Dim startTrack As Integer = Integer.Parse(CStr(toCopy(i + 1)))

                Dim oldStartTrack As Integer = startTrack
                ' diff counts consecutive numbers starting at position i. Example: toCopy =
                ' 3,4,5,8 with i = 0 gives diff = 3 here, so the range with asOneSong is 3-5; at i
                ' = 3 the loop does not run.
                Dim diff As Integer = 0
                'prüfen ob track als Liste oder einzeln
                While ((i + diff < toCopy.Count - 1) And (Integer.Parse(CStr(toCopy(i + 1 + diff))) = diff + startTrack))
                    diff += 1
                End While
                ' Counts the final element, which the loop above never compares. With i = 3 in
                ' 3,4,5,8, toCopy(4) = 8 = 0 + 8, so diff becomes 1 and endTrack stays 8.
                If (Integer.Parse(CStr(toCopy(i + 1 + diff))) = diff + startTrack) Then diff += 1
                Dim endTrack As Integer
                If ((diff > 0) And asOneSong) Then
                    endTrack = startTrack + diff - 1
                Else
                    endTrack = startTrack
                End If
                ' Example: tracks 3-5 starting at list position 1 of 4 give "track 3-5 : 1-3/4"; a
                ' single track gives "track 8 : 4/4".
                If (endTrack > startTrack) Then
                    Dim postIndex As Object = start + endTrack - startTrack
                    progress.trackLabel = myResource.GetString("track") & " " & CStr(startTrack) & "-" & CStr(endTrack) & " : " & CStr(start) & "-" & postIndex & "/" & toCopy.Count
                Else
                    progress.trackLabel = myResource.GetString("track") & " " & CStr(startTrack) & " : " & CStr(start) & "/" & toCopy.Count
                End If

                ' filename carries no extension; ".wav", ".mp3" and ".cue" are appended to it.
                Dim filename As String = getFileName(format, startTrack, endTrack)
                Dim trackname As String = getTrackName(startTrack)
                Dim trackartist As String = getTrackArtist(startTrack)
                ' A CUE sheet is written only for merged ranges and only when the option is set.
                ' It lists every track of the range inside one audio file.
                If (endTrack > startTrack) And myMainForm.copyDialog.CheckBoxCreateCUEsheets.Checked Then
                    Dim cueSheet As New StreamWriter(filename & ".cue", False, Encoding.ASCII)
                    If (album.Trim.Length > 0) Then
                        cueSheet.WriteLine("TITLE """ & album.Trim & """")
                    End If
                    Dim extension As String = ""
                    ' The sheet points at the WAV when WAVs are kept or WAV output is selected
                    ' (tab 0), and at the MP3 otherwise.
                    If myMainForm.copyDialog.checkBoxDoNotDeleteWAV.Checked Or myMainForm.copyDialog.TabControlOutputFormat.SelectedIndex = 0 Then
                        extension = ".wav"
                        cueSheet.WriteLine("FILE """ & stripPathName(filename & extension) & """ WAVE")
                    Else
                        extension = ".mp3"
                        cueSheet.WriteLine("FILE """ & stripPathName(filename & extension) & """ MP3")
                    End If
                    ' startPoint adds up the lengths of the earlier tracks in the range, so each
                    ' INDEX 01 is that track's start within the file. INDEX 00 is written only for
                    ' the first track.
                    Dim startPoint As Long = 0
                    For j As Integer = startTrack To endTrack
                        cueSheet.WriteLine("  TRACK " & CStr(j - startTrack + 1) & " AUDIO")
                        Dim title As String = getTrackName(j).Trim
                        Dim artist As String = getTrackArtist(j).Trim
                        If (title.Length > 0) Then
                            cueSheet.WriteLine("    TITLE """ & title & """")
                        End If
                        If artist.Length > 0 Then
                            cueSheet.WriteLine("    PERFORMER """ & artist & """")
                        End If
                        Dim time As String = myMainForm.getTime000(startPoint)
                        If j = startTrack Then cueSheet.WriteLine("    INDEX 00 " & time)
                        startPoint += md.getTrackLength(j)
                        cueSheet.WriteLine("    INDEX 01 " & time)
                    Next
                    cueSheet.Close()
                End If
                Dim errorCode As Integer = 0
                If Not (mp3) Then
                    ' A track is recorded when its WAV is missing, or when it exists and
                    ' re-recording of existing files is allowed.
                    If Not (File.Exists(filename & ".wav")) Or (File.Exists(filename & ".wav") And Not (myMainForm.copyDialog.CheckBoxDontReRecord.Checked)) Then
                        errorCode = md.recordTracksAsWav(Application.StartupPath & "\lame_enc.dll", filename, myCopyDialog.TextBoxMCIsettings.Text, mp3, Convert.ToUInt32(startTrack), Convert.ToUInt32(endTrack), myCopyDialog.CheckBoxVBR.Checked, Integer.Parse(myCopyDialog.ComboBoxMP3bitRate.Text), Integer.Parse(myCopyDialog.ComboBoxMP3maxBitRate.Text), myCopyDialog.ComboBoxStereoMode.SelectedIndex, Integer.Parse(myCopyDialog.ComboBoxRecSampleRate.Text.Replace(" Hz", "")), Integer.Parse(myCopyDialog.ComboBoxReSampleRate.Text.Replace(" Hz", "")), Integer.Parse(myCopyDialog.TextBoxPsyModel.Text), myCopyDialog.CheckBoxEmphasis.Checked, myCopyDialog.CheckBoxOriginal.Checked, Integer.Parse(myCopyDialog.TextBoxVBRqual.Text), myCopyDialog.CheckBoxNoBitResorvoir.Checked, Integer.Parse(CStr(myCopyDialog.ComboBoxQualitySetting.SelectedIndex)), myCopyDialog.RadioButtonDirectX.Checked, myCopyDialog.getSoundcard())
                    End If
                    If (errorCode <> 0) Then MsgBox("Error " & errorCode & ". " & myResource.GetString("error1"), MsgBoxStyle.Information, myResource.GetString("error1title"))
                Else
                    ' In MP3 mode the device still records a WAV, since mp3 is passed as False.
                    ' Encoding is left to ThreadMyMP3, and no error code is read here.
                    If Not (File.Exists(filename & ".wav")) Or (File.Exists(filename & ".wav") And Not (myMainForm.copyDialog.CheckBoxDontReRecord.Checked)) Then
                        md.recordTracksAsWav(Application.StartupPath & "\lame_enc.dll", filename, myCopyDialog.TextBoxMCIsettings.Text, False, Convert.ToUInt32(startTrack), Convert.ToUInt32(endTrack), myCopyDialog.CheckBoxVBR.Checked, Integer.Parse(myCopyDialog.ComboBoxMP3bitRate.Text), Integer.Parse(myCopyDialog.ComboBoxMP3maxBitRate.Text), myCopyDialog.ComboBoxStereoMode.SelectedIndex, Integer.Parse(myCopyDialog.ComboBoxRecSampleRate.Text.Replace(" Hz", "")), Integer.Parse(myCopyDialog.ComboBoxReSampleRate.Text.Replace(" Hz", "")), Integer.Parse(myCopyDialog.TextBoxPsyModel.Text), myCopyDialog.CheckBoxEmphasis.Checked, myCopyDialog.CheckBoxOriginal.Checked, Integer.Parse(myCopyDialog.TextBoxVBRqual.Text), myCopyDialog.CheckBoxNoBitResorvoir.Checked, Integer.Parse(CStr(myCopyDialog.ComboBoxQualitySetting.SelectedIndex)), myCopyDialog.RadioButtonDirectX.Checked, myCopyDialog.getSoundcard())
                    End If
                    ' Waits for the previous range's encoder before starting the next, so encoders
                    ' never run at the same time. At i = 0 no encoder exists yet, and the saved
                    ' label text is restored after the wait.
                    If (i > 0) Then
                        Dim savedText As String = progress.LabelFortschritt.Text
                        progress.LabelFortschritt.Text = myResource.GetString("finishMP3")
                        While lameThread.IsAlive
                            Threading.Thread.Sleep(100)
                        End While
                        progress.LabelFortschritt.Text = savedText
                    End If
                    ' Each range gets a new encoder object and thread, loaded with that range's
                    ' file name, tags and bitrate settings.
                    lame = New ThreadMyMP3
                    lameThread = New Thread(New ThreadStart(AddressOf lame.MyThreadProc))
                    lame.fileName = filename
                    lame.md = md
                    lame.vbr = myCopyDialog.CheckBoxVBR.Checked
                    lame.bitrate = Integer.Parse(myCopyDialog.ComboBoxMP3bitRate.Text)
                    lame.maxbit = Integer.Parse(myCopyDialog.ComboBoxMP3maxBitRate.Text)
                    lame.stereomode = myCopyDialog.ComboBoxStereoMode.SelectedIndex
                    lame.track = startTrack
                    lame.trackName = trackname
                    lame.album = album
                    lame.artist = trackartist
                    lame.copyDialog = myCopyDialog

                    ' The copy thread goes on to record the next range while this one encodes.
                    lameThread.Start()
                End If
                ' Stops after the current range once the dialog is closed or cancel is requested.
                ' The encoder just started keeps running and is awaited at ende1.
                If Not (progress.visible) Or (progress.wantsCancel) Then
                    Exit For
                End If
                'disc with WAV-Tracks
                If (myMainForm.copyDialog.CheckBoxCreateAudioCD.Checked) Then
                    Dim trackOffsets() As Integer
                    ' For a merged range with CUE sheets, the array gets one slot per track
                    ' holding the cumulative end offset of each track but the last. Example:
                    ' tracks 3-5 give L3, L3+L4, 0. Otherwise trackOffsets stays Nothing.
                    If (endTrack > startTrack) And myMainForm.copyDialog.CheckBoxCreateCUEsheets.Checked Then
                        ReDim trackOffsets(endTrack - startTrack)
                        Dim startPoint As Long = 0
                        Dim idx As Integer = 0
                        For j As Integer = startTrack To endTrack - 1
                            Dim time As String = myMainForm.getTime000(startPoint)
                            startPoint += md.getTrackLength(j)
                            trackOffsets(idx) = CInt(startPoint)
                            idx += 1
                        Next
                    End If
                    ' forBurn holds pairs: the WAV path at even indexes and its offset array at
                    ' the following odd index.
                    If progress.visible And Not progress.wantsCancel Then
                        forBurn.Add(filename & ".wav")
                        forBurn.Add(trackOffsets)
                    End If
                End If
                ' Skips the list entries already merged into this range; Next then moves i to the
                ' first entry after the run.
                If (diff > 0) And asOneSong Then
                    i += diff - 1
                End If
            Next
            'burn CD
            Dim isBurning As Boolean
            Dim burner As XPBurn.XPBurnCD = Nothing
            If (myMainForm.copyDialog.CheckBoxCreateAudioCD.Checked) Then
                Dim allAdded As Boolean = True
                Dim failedWavName As String = ""
                ' On cancel, burning is skipped but the wait at ende1 still runs.
                If Not progress.visible Or progress.wantsCancel Then GoTo ende1
                ' Burning starts only after the last encoder thread has ended.
                While (lameThread.IsAlive)
                    Threading.Thread.Sleep(100)
                    progress.LabelFortschritt.Text = myResource.GetString("finishMP3")
                End While
                Try
                    ' If no recorder object can be created, the error is shown and burning is
                    ' abandoned.
                    burner = New XPBurn.XPBurnCD()
                Catch ex As Exception
                    MsgBox(myResource.GetString("errorCD").Replace("/s1", ex.Message), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, myResource.GetString("errorCDtitle"))
                    GoTo ende1
                End Try
                Try
                    ' Erase choice: index 1 erases the whole rewritable disc, index 2 does a quick
                    ' erase, and any other index erases nothing. A failed erase is reported and
                    ' burning goes on.
                    If (myMainForm.copyDialog.ComboBoxEraseRW.SelectedIndex = 1) Then
                        burner.fRecorderType = XPBurn.RecorderType.cdPlusRW
                        progress.LabelFortschritt.Text = myResource.GetString("eraseCD")
                        burner.Erase(XPBurn.EraseKind.cdErase_Full, False)
                    End If
                    If (myMainForm.copyDialog.ComboBoxEraseRW.SelectedIndex = 2) Then
                        burner.fRecorderType = XPBurn.RecorderType.cdPlusRW
                        progress.LabelFortschritt.Text = myResource.GetString("eraseCD")
                        burner.Erase(XPBurn.EraseKind.cdErase_Quick, False)
                    End If
                Catch ex As Exception
                    MsgBox(myResource.GetString("errorCDerase").Replace("/s1", ex.Message), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, myResource.GetString("errorCDeraseTitle"))
                End Try
                ' Setup errors are reported, but the loop below still tries to add the tracks.
                Try
                    burner.ActiveFormat = XPBurn.RecordType.toHeightBits
                    burner.initWAVrec()
                Catch ex As Exception
                    MsgBox(myResource.GetString("errorCD").Replace("/s1", ex.Message), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, myResource.GetString("errorCDtitle"))
                End Try

                ' Reads one pair per pass, since i moves by two. After the inner increment, (i +
                ' 1) / 2 is the pair's 1-based number; for example, i = 1 gives 1 of forBurn.Count
                ' / 2.
                For i As Integer = 0 To forBurn.Count - 1
                    If (progress.wantsCancel) Then Exit For
                    Dim wavName As String = CStr(forBurn(i))
                    Dim trackOffsets() As Integer = CType(forBurn(i + 1), Integer())
                    i += 1
                    progress.LabelFortschritt.Text = myResource.GetString("addTrackToBurn").Replace("/i1", CStr((i + 1) / 2)).Replace("/i2", CStr(forBurn.Count / 2))
                    ' allAdded starts True and stays False after the first failed add;
                    ' failedWavName keeps that first failing file for the message.
                    allAdded = allAdded And burner.AddWAVfile(wavName, Nothing, 0, 0)
                    ' The WAV is removed right after being queued for burning unless keeping WAVs
                    ' was chosen.
                    If File.Exists(wavName) AndAlso Not (myMainForm.copyDialog.checkBoxDoNotDeleteWAV.Checked) Then
                        File.Delete(wavName)
                    End If
                    If Not (allAdded) And (failedWavName = "") Then
                        failedWavName = wavName
                    End If
                Next
                If ((progress.wantsCancel)) Then
                    progress.LabelFortschritt.Text = myResource.GetString("cancelBurn")
                Else
                    progress.LabelFortschritt.Text = myResource.GetString("finishBurn")
                    isBurning = True
                    ' After a failed add, the burn goes ahead only if the user answers Yes.
                    If Not (allAdded) Then
                        Dim answer As Integer = MsgBox(myResource.GetString("errorAddCDtrack").Replace("/s1", failedWavName), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, myResource.GetString("errorAddCDtrackTitle"))
                        ' The user chose to burn despite the failed track.
                        If (answer = MsgBoxResult.Yes) Then
                            isBurning = True
                        Else
                            isBurning = False
                        End If
                    End If
                    ' Repeats the burn until it succeeds or the user picks Cancel.
                    While (isBurning)
                        Try
                            burner.RecordAudioDisc(False, True, False)
                            progress.LabelFortschritt.Text = myResource.GetString("burnCDcomplete")
                            progress.Label1.Text = myResource.GetString("burnCDcomplete")
                            isBurning = False
                        Catch ex As Exception
                            Dim answer As Integer = MsgBox(myResource.GetString("errorCDburning").Replace("/s1", ex.Message), MsgBoxStyle.Critical + MsgBoxStyle.RetryCancel, myResource.GetString("errorCDburningTitle"))
                            If (answer = MsgBoxResult.Retry) Then
                                isBurning = True
                            Else
                                isBurning = False
                                ' On Cancel the burner is told to cancel, and the loop ends.
                                burner.Cancel = True
                            End If
                        End Try
                    End While ' end while Burning

                End If
            End If
' Reached normally, by the cancel jump and when no burner can be made; polls every 100 ms until
' both the last encoder and the burner are done.
ende1:
            Dim burnerBusy As Boolean = False
            If Not (burner Is Nothing) Then burnerBusy = burner.IsBurning

            While (lameThread.IsAlive Or burnerBusy)
                Threading.Thread.Sleep(100)
                If Not (burner Is Nothing) Then burnerBusy = burner.IsBurning
                If Not (burner Is Nothing) Then
                    If (burner.IsBurning) Then
                        progress.LabelFortschritt.Text = myResource.GetString("finishBurn")
                    Else
                        progress.LabelFortschritt.Text = myResource.GetString("finishMP3")
                    End If
                Else
                    progress.LabelFortschritt.Text = myResource.GetString("finishMP3")
                End If

            End While
            ' The dialog gets the main form and its cancel button becomes an enabled close button,
            ' since all work is done.
            progress.myMainForm = Me.myMainForm
            progress.ButtonCancel.Enabled = True
            progress.LabelFortschritt.Text = myResource.GetString("closeStatus")
            progress.ButtonCancel.Text = myResource.GetString("close")
        End Sub
    End Class

#End Region
#Region "ThreadMyMP3"
    ''' <summary>
    ''' Encodes one recorded WAV to MP3 on its own thread. The copy thread fills the public fields
    ''' before Start.
    ''' </summary>
    Public Class ThreadMyMP3
        Public fileName As String
        Public md As MDaccess.TMD
        Public vbr As Boolean
        Public bitrate As Integer
        Public maxbit As Integer
        Public stereomode As Integer
        Public track As Integer
        Public album As String
        Public trackName As String
        Public artist As String
        Public copyDialog As FormCopy

        Public Sub New()
            ' The copy thread replaces md with its own instance before starting the encoder.
            md = MDaccess.TMD.Instance
        End Sub

        ''' <summary>
        ''' Returns i NUL characters, or an empty string for i &lt;= 0. The fixed-width tag fields
        ''' are padded with it.
        ''' </summary>
        Private Function getChars(ByVal i As Integer) As String
            Dim result As String = ""
            While i > 0
                result &= ChrW(0)
                i -= 1
            End While
            Return result
        End Function

        ''' <summary>
        ''' Appends a 128-byte ID3v1 tag to fileName.mp3 in code page 1252. The layout is "TAG",
        ''' title 30, artist 30, album 30, year 4, comment 29, track 1 and a last byte 1.
        ''' </summary>
        Private Sub addTag(ByVal fileName As String, ByVal trackName As String, ByVal trackArtist As String, ByVal album As String, ByVal trackN As Integer)
            Dim comment As String
            Dim writer As New StreamWriter(fileName & ".mp3", True, Encoding.GetEncoding(1252))
            Dim ch As Char
            Dim tagText As String = "TAG     "
            writer.Write(tagText.ToCharArray(0, 3))
            If Not (trackName Is Nothing) Then
                trackName = trackName.Trim()
            Else
                trackName = ""
            End If
            If Not (trackArtist Is Nothing) Then
                trackArtist = trackArtist.Trim()
            Else
                trackArtist = ""
            End If
            If Not (album Is Nothing) Then
                album = album.Trim()
            Else
                album = ""
            End If
            ' Padding with NULs and then taking a fixed count fills each field exactly. Text
            ' longer than 30 characters is cut, and shorter text ends in NULs. A Nothing value
            ' becomes an empty, all-NUL field.
            trackName &= getChars(35)
            trackArtist &= getChars(35)
            album &= getChars(30)
            writer.Write(trackName.ToCharArray(0, 30))
            writer.Write(trackArtist.ToCharArray(0, 30))
            writer.Write(album.ToCharArray(0, 30))
            ' The year field is four spaces.
            tagText = "        "
            writer.Write(tagText.ToCharArray(0, 4))
            comment = "recorded from MD"
            comment &= getChars(35)
            ' The comment text is 16 characters, so the 29th comment character is a NUL. It is
            ' followed by the track byte, as in the ID3v1.1 layout.
            writer.Write(comment.ToCharArray(0, 29))
            ' The track number is reduced modulo 255 to fit one character. For example, 12 stays
            ' 12 and 255 becomes 0.
            ch = Chr(trackN Mod 255)
            writer.Write(ch)
            ' The final byte is written as zero.
            ch = ChrW(0)
            writer.Write(ch)
            writer.Close()
        End Sub

        ''' <summary>
        ''' Encodes fileName.wav with the dialog's settings. The tag is added and the WAV handled
        ''' only when both the WAV and the MP3 exist afterwards.
        ''' </summary>
        Public Sub MyThreadProc()
            md.createmp3(Application.StartupPath & "\lame_enc.dll", fileName, vbr, bitrate, maxbit, stereomode, Integer.Parse(copyDialog.ComboBoxRecSampleRate.Text.Replace(" Hz", "")), Integer.Parse(copyDialog.ComboBoxReSampleRate.Text.Replace(" Hz", "")), Integer.Parse(copyDialog.TextBoxPsyModel.Text), copyDialog.CheckBoxEmphasis.Checked, copyDialog.CheckBoxOriginal.Checked, Integer.Parse(copyDialog.TextBoxVBRqual.Text), copyDialog.CheckBoxNoBitResorvoir.Checked, Integer.Parse(CStr(copyDialog.ComboBoxQualitySetting.SelectedIndex)))
            If File.Exists(fileName & ".wav") And File.Exists(fileName & ".mp3") Then
                ' The WAV is kept when the user asked for it or when it is still needed for the
                ' audio CD burned after the loop.
                If Not copyDialog.checkBoxDoNotDeleteWAV.Checked AndAlso Not copyDialog.CheckBoxCreateAudioCD.Checked Then
                    File.Delete(fileName & ".wav")
                End If
                addTag(fileName, trackName, artist, album, track)
            End If
        End Sub
    End Class
#End Region
End Class
End Namespace
