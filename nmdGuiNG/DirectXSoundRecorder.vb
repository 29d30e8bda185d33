Imports System.Threading
Imports System.IO
Imports Microsoft.DirectX.DirectSound

'only supports PCM
'needed: imports microsoft.directx.dll + directx control assemblies
Public Class DirectXSoundRecorder

    Public initialized As Boolean = False

    Dim dbc = 0

    Public maxVolLeft As Integer = 0
    Public maxVolRight As Integer = 0
    Public volRead As Boolean = False

    Dim recordStartTiming As Integer = 0
    Dim timeEndRecordingIssued As Integer = 0

    'what is the maximum channel number?
    Private PositionNotify(NumberRecordNotifications) As BufferPositionNotify

    'number of notifications in circular recording buffer
    Private Const NumberRecordNotifications As Integer = 16

    'event for when we want to update our data
    'too bad monitors don't have timers
    Private NotificationEvent As AutoResetEvent = Nothing

    '//////////////////////////////////
    '// Application buffer, Data Members
    '//////////////////////////////////

    'buffer currently being written to
    Private applicationBuffer As CaptureBuffer = Nothing

    Private CaptureDeviceGuid As Guid = Guid.Empty
    Private applicationDevice As Capture = Nothing

    Private FileName As String = String.Empty

    'notification buffers
    Private applicationNotify As Notify = Nothing

    'Capture thread
    Private NotifyThread As Thread = Nothing

    Private WaveFile As FileStream = Nothing
    Private Writer As BinaryWriter = Nothing

    Private Path As String = String.Empty

    Private CaptureBufferSize As Integer = 0

    'next write offset
    Private NextCaptureOffset As Integer = 0

    'write to disk?
    Private Recording As Boolean = False

    Private InputFormat As WaveFormat

    'number of samples read
    Private SampleCount As Long = 0

    'size of a notification
    Private NotifySize As Integer = 0

    'are we capturing?
    Private Capturing As Boolean = False
    Private ReadOnly captureLock As New Object

    'devices
    Public devices As New CaptureDevicesCollection

    'currently supported wave format
    Private InputFormatSupported(19) As Boolean

    'Structure to scan available input formats
    Private myList As ArrayList = New ArrayList()
    ''' <summary>
    ''' Each single Add, RemoveAt and Clear on this wrapper is locked, since the capture thread adds
    ''' while Filler removes.
    ''' </summary>
    Dim playBackBuffer As ArrayList = ArrayList.Synchronized(myList)

    Dim playRec As Boolean = False

    Private m_Player As WaveLib.WaveOutPlayer

    Private m_Format As WaveLib.WaveFormat

    Private headerPos As Long = -1


    Public mymd As MDaccess.TMD = MDaccess.TMD.Instance
    Private Declare Function SetEndOfFile Lib "kernel32" (ByVal hFile As Integer) As Integer

#Region "Timing"


#Region "WaitThread and Notification"

    ''' <summary>
    ''' So lange aufnehmen, wie das Capture-Flag nicht gelöscht wird; 
    ''' Lese anschließend alle gecache'ten Samples aus dem Buffer und übertrage sie auf die Festplatte.
    ''' (Hinweis: NotificationEvent könnte hiermit synchronisiert werden, siehe Beispielprojekt des 
    ''' DirectX-SDKs: In dem DXSND-Beispielprojekt könnte die Funktion signalnoise.vb als Ausgangspunkt
    ''' verwendet werden. )
    ''' </summary>
    ''' <remarks>Asumme that notification causes one buffer overhead</remarks>
    Private Sub WaitThread()

        While Capturing

            ' Wait for our buffer notification
            NotificationEvent.WaitOne(Timeout.Infinite, True)

            ' RecordCapturedData is also called from StartOrStopRecord on stop, so both paths
            ' advance NextCaptureOffset and write through Writer, one at a time.
            SyncLock captureLock
                RecordCapturedData()
            End SyncLock
        End While

    End Sub

#End Region


#End Region


#Region "SoundCaptureInitialization"

    Public Function getDeviceCount() As Integer
        getDeviceCount = devices.Count
    End Function

    Public Function getDevice(ByVal i As Integer) As String
        getDevice = (devices.Item(i)).Description
    End Function

    Public Sub setDevice(ByVal i As Integer)
        ' Only the GUID is stored; it takes effect at the next InitDirectSound.
        CaptureDeviceGuid = (devices.Item(i)).DriverGuid
    End Sub


    Public Sub New(ByRef initOK As Boolean)

        ' If the Capture constructor throws, the error is swallowed and applicationDevice stays
        ' Nothing, which is reported through initOK.
        InitDirectSound()

        'create the capture buffer, start the capture
        If Nothing Is applicationDevice Then
            initOK = False
            initialized = False
        Else

            CreateCaptureBuffer()
            initOK = True
            initialized = True
        End If

    End Sub

    Public Sub InitDeviceComboBox(ByRef comboboxCaptureDeviceCombo As System.Windows.Forms.ComboBox)

        'fill the combo box with info
        Dim deviceInfo As DeviceInformation

        For Each deviceInfo In devices
            comboboxCaptureDeviceCombo.Items.Add(deviceInfo.Description)
        Next

        ' Throws if there are no devices. The combo order matches the devices index used by
        ' getDevice and setDevice.
        comboboxCaptureDeviceCombo.SelectedIndex = 0

    End Sub

    Public Sub InitFormatListBox(ByRef formats As ArrayList, ByRef lbFormatsInputListbox As System.Windows.Forms.ListBox)

        ScanAvailableInputFormats()
        FillFormatListBox(formats, lbFormatsInputListbox)

    End Sub

#End Region

#Region "Member Functions"

#Region "Initialization"

    ''' <summary>
    ''' Initialize the directsound device with chosen capture device
    ''' </summary>
    Public Sub InitDirectSound()
        CaptureBufferSize = 0
        recordStartTiming = 0
        NotifySize = 0

        'Create the DirectSound device object 
        Try
            If Not (applicationDevice Is Nothing) Then applicationDevice.Dispose()
            applicationDevice = New Capture(CaptureDeviceGuid)


            playBackBuffer.Clear()
        Catch
        End Try
    End Sub

    ''' <param name="data">pointer to buffer</param>
    ''' <param name="size">max number of bytes to read</param>
    Private Sub Filler(ByVal data As System.IntPtr, ByVal size As Integer)

        SyncLock playBackBuffer.SyncRoot
            If playBackBuffer.Count > 0 Then

                Dim chunk As Byte() = CType(playBackBuffer.Item(0), Byte())
                playBackBuffer.RemoveAt(0)

                ' A queued chunk whose length differs from the requested size is dropped and zeros are
                ' written instead; an empty queue also gives zeros.
                If chunk.Length = size Then
                    System.Runtime.InteropServices.Marshal.Copy(chunk, 0, data, size)
                Else
                    Dim silence(size) As Byte
                    System.Runtime.InteropServices.Marshal.Copy(silence, 0, data, size)
                End If
            Else
                Dim silence(size) As Byte
                System.Runtime.InteropServices.Marshal.Copy(silence, 0, data, size)
            End If
        End SyncLock

    End Sub

#End Region

#Region "Capture"

    ''' <summary>
    ''' Plays what is recorded: each captured chunk is queued for the player, which takes one per
    ''' buffer of NotifySize bytes through Filler.
    ''' </summary>
    Public Sub startRecPlayBack()
        stopRecPlayBack()
        m_Format = New WaveLib.WaveFormat(InputFormat.SamplesPerSecond, InputFormat.BitsPerSample, InputFormat.Channels)
        m_Player = New WaveLib.WaveOutPlayer(-1, m_Format, NotifySize, 3, New WaveLib.BufferFillEventHandler(AddressOf Filler))
        playRec = True
    End Sub

    Public Sub stopRecPlayBack()
        ' Queueing stops before the clear so no new chunk is added after it.
        playRec = False
        playBackBuffer.Clear()

        If Not (m_Player Is Nothing) Then
            Try
                m_Player.Dispose()
            Finally
                'dispose does not set to nothing as it seems...
                m_Player = Nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Creates the capture buffer given a format
    ''' </summary>
    Public Sub CreateCaptureBuffer()

        Dim bufferDescription As New CaptureBufferDescription

        ' applicationNotify is built on applicationBuffer, so it is released first.
        If Not (applicationNotify Is Nothing) Then
            applicationNotify.Dispose()
            applicationNotify = Nothing
        End If

        If Not (applicationBuffer Is Nothing) Then
            applicationBuffer.Dispose()
            applicationBuffer = Nothing
        End If

        ' The old notify and buffer are already released, so with no format set applicationBuffer
        ' stays Nothing. This is the case right after construction.
        If 0 = InputFormat.Channels Then
            Exit Sub
        End If

        'Set up the notification size
        NotifySize = IIf((1024.0 > (InputFormat.AverageBytesPerSecond / 8)), 1024, (InputFormat.AverageBytesPerSecond / 8))
        NotifySize -= NotifySize Mod InputFormat.BlockAlign

        'Set up the buffer size
        CaptureBufferSize = NotifySize * NumberRecordNotifications

        'Set up the capture buffer
        bufferDescription.BufferBytes = CaptureBufferSize
        InputFormat.FormatTag = WaveFormatTag.Pcm

        bufferDescription.Format = InputFormat

        applicationBuffer = New CaptureBuffer(bufferDescription, applicationDevice)

        NextCaptureOffset = 0

        playBackBuffer.Clear()


        ' This must follow the buffer setup because it needs applicationBuffer and NotifySize.
        InitNotifications()
    End Sub

    ''' <summary>
    ''' Remove Notifications
    ''' </summary>
    Public Sub DoneNotifications()

        recordStartTiming = 0

        'Shut down the thread
        If Not (NotifyThread Is Nothing) Then
            If NotifyThread.IsAlive Then
                NotifyThread.Abort()
            End If

            NotifyThread = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Initialize for notifications
    ''' </summary>
    Public Sub InitNotifications()
        If Nothing Is applicationBuffer Then
            Throw New ArgumentNullException()
        End If

        ' The thread and its event are created once and reused across buffer rebuilds; only after
        ' DoneNotifications clears NotifyThread is a new pair made. Capturing is set before Start
        ' so the loop does not exit at once.
        If Nothing Is NotifyThread Then

            'create notification event
            NotificationEvent = New AutoResetEvent(False)

            NotifyThread = New Thread(New ThreadStart(AddressOf WaitThread))
            Capturing = True
            NotifyThread.Start()
        End If

        'Setup the notification positions
        Dim i As Integer
        For i = 0 To NumberRecordNotifications - 1
            ' Each event fires at the last byte of its segment, for example 22047, 44095 and so
            ' on.
            PositionNotify(i).Offset = (NotifySize * i) + NotifySize - 1
            PositionNotify(i).EventNotifyHandle = NotificationEvent.Handle
        Next

        applicationNotify = New Notify(applicationBuffer)

        'Tell DirectSound when to notify us. The notification will come in the from
        'of signaled events that are handled in WaitThread()
        applicationNotify.SetNotificationPositions(PositionNotify, NumberRecordNotifications)

    End Sub

    Public Sub setInputFormat(ByVal bitsPerSample As Integer, ByVal channels As Integer, ByVal SamplesPerSecond As Integer)

        InputFormat.BitsPerSample = bitsPerSample
        InputFormat.Channels = channels
        InputFormat.SamplesPerSecond = SamplesPerSecond
        InputFormat.FormatTag = WaveFormatTag.Pcm

        InputFormat.BlockAlign = InputFormat.Channels * (InputFormat.BitsPerSample / 8)

        InputFormat.AverageBytesPerSecond = InputFormat.BlockAlign * InputFormat.SamplesPerSecond
    End Sub


    ''' <summary>
    ''' Start or Stop Recording
    ''' </summary>
    ''' <param name="StartRecording">Start or Stop Recording</param>
    Public Sub StartOrStopRecord(ByVal StartRecording As Boolean)

        If StartRecording Then


            'keep original capture format
            CreateCaptureBuffer()
            SampleCount = 0

            timeEndRecordingIssued = 0
            applicationBuffer.Start(True) 'loop capture buffer

            mymd.storeT2startTime()

            recordStartTiming = mymd.getT2startTime
            debOut("Start recording at : " + recordStartTiming.ToString())

        Else
            SyncLock captureLock
                If Not (applicationBuffer Is Nothing) Then

                    'when user asks to finish recording, set point in time which
                    'identified end of recording (minus lagtime of x ms)
                    'this is highly precise way to define exactly the proposed end of 
                    'the song which equals with the mix-timing of out-mixer
                    timeEndRecordingIssued = mymd.getCurrentTimeTick()

                    applicationBuffer.Stop()
                    RecordCapturedData()

                    'trim file and re-set header params
                    trimWAV()

                    ' The RIFF size is data bytes + 36, the header minus its first 8 bytes. For 176400
                    ' data bytes, offset 4 gets 176436 and offset 40 gets 176400.
                    Writer.Seek(4, SeekOrigin.Begin)
                    ' Parse throws OverflowException if SampleCount is negative or exceeds
                    ' UInt32.MaxValue.
                    Dim chunkSizeBytes As UInt32 = UInt32.Parse((SampleCount).ToString())
                    Dim headerSizeFourBytes As UInt32 = UInt32.Parse((SampleCount + 36).ToString())
                    Writer.Write(headerSizeFourBytes)
                    Writer.Seek((40), SeekOrigin.Begin)
                    Writer.Write(chunkSizeBytes)

                    ' Closing the writer also closes WaveFile.
                    Writer.Close()

                    Writer = Nothing
                    WaveFile = Nothing

                    debOut("Wave file size: " + SampleCount.ToString())
                    debOut("Wave file size (/4): " + (SampleCount / 4).ToString())

                    SampleCount = 0

                    maxVolLeft = 0
                    maxVolRight = 0

                End If
            End SyncLock
        End If
    End Sub

    Private Sub trimWAV()

        'nothing to trim, song too short
        If mymd.getProposedEndtimeTick = -1 Then
            Exit Sub
        End If

        'correction is more difficult !!!

        'nearly all accesses with integer out of range exceptions
        'are resolved now... :-)

        timeEndRecordingIssued = timeEndRecordingIssued

        debOut("End recording issued at time " + timeEndRecordingIssued.ToString())
        debOut("Target end time is " + mymd.getProposedEndtimeTick.ToString)
        debOut("Target song time is " + mymd.getProposedSongLengthMS.ToString)

        'only cut if record end point is after wanted end time:
        Dim lag_MS As Integer = (timeEndRecordingIssued - mymd.getProposedEndtimeTick)
        'enough recorded data to cut:
        Dim lag_Bytes As Double = (lag_MS / 1000 * InputFormat.AverageBytesPerSecond)

        debOut("Lag-Time: " + lag_MS.ToString + " ms (ticks)")

        Dim bytesToCutLeft As Integer = CInt(lag_Bytes)

        'values like -kkk are dangerous (subtraction overflow!)
        'we correct values < 0 by adding + block_align

        bytesToCutLeft = bytesToCutLeft - bytesToCutLeft Mod InputFormat.BlockAlign

        debOut("Cutting WAV file, removing " + bytesToCutLeft.ToString + " bytes...")

        'this part is correct, because end cut is after target end time.

        If bytesToCutLeft > 0 Then ' ok!

            ' SetEndOfFile cuts at the handle's current position, so the seek must come first.
            Writer.Seek(0 - bytesToCutLeft, SeekOrigin.End)
            SetEndOfFile(WaveFile.Handle.ToInt32)

        Else ' no seek performed due to bytesToCutLeft = 0

            bytesToCutLeft = 0
            debOut("Cut aborted - did not proceed. negative seek calculated.")
        End If

        SampleCount -= bytesToCutLeft

        'we deleted more bytes and one (or more like here the bug) full block!! should be only one buffer!

        'start cutting bytes at the start of the wave file
        '--------------------------------------------------
        Dim bytesToCutRight As Long

        debOut("Removing Bytes from start to fit target length...")

        Dim samplesPerSecondCorrected As Double

        If InputFormat.SamplesPerSecond = 44100 Then
            samplesPerSecondCorrected = InputFormat.SamplesPerSecond
        Else
            samplesPerSecondCorrected = InputFormat.SamplesPerSecond
        End If


        ' For example, 180000 ms of 16-bit stereo at 44100 Hz is 180 * 4 * 44100 = 31752000 bytes.
        Dim targetSize As Double = (mymd.getProposedSongLengthMS / 1000) * InputFormat.BlockAlign * samplesPerSecondCorrected

        debOut("Song length: " + mymd.getProposedSongLengthMS.ToString + " (ms), resulting target WAV size: " + (targetSize + 44).ToString + " bytes")

        bytesToCutRight = CLng(targetSize)
        'block align!
        bytesToCutRight = bytesToCutRight - (bytesToCutRight Mod InputFormat.BlockAlign)


        debOut("remove from start?")

        ' If fewer bytes were recorded than the target, the start is kept and the file stays
        ' shorter.
        If bytesToCutRight < SampleCount Then 'dont try to cut more than the length of the wav

            'finalize by cutting the start of the wav...
            debOut("yes: target len < sample count")
            ' wavRead shares WaveFile with Writer and must not be closed here, since closing it
            ' would close the stream Writer still uses.
            Dim wavRead As New IO.BinaryReader(WaveFile)
            Dim toRead As Integer = CInt(SampleCount - bytesToCutRight)
            Dim buffer() As Byte = New Byte(toRead) {}
            Dim readCount As Long

            ' headerPos is -1 until CreateRIFF has written the header.
            If headerPos <> -1 Then

                WaveFile.Seek(headerPos, SeekOrigin.Begin)

                ' Each pass skips toRead bytes, reads the next block, steps back by what was read
                ' plus toRead and writes it there, shifting all data left by toRead. With toRead
                ' 1000 and 2500 data bytes, the passes move 1000 then 500 bytes and stop at 1500.
                Do ' copy data in segments of size toRead
                    ' all bytes except the first toRead bytes are shifted

                    WaveFile.Seek(CLng(toRead), SeekOrigin.Current)
                    buffer = wavRead.ReadBytes(toRead)
                    readCount = buffer.Length

                    'RESET POSITION TO lower position minus toRead

                    WaveFile.Seek(0 - readCount - toRead, SeekOrigin.Current)


                    Writer.Write(buffer)

                Loop While readCount >= toRead


                SampleCount -= toRead

                ' After the loop the position is toRead bytes short of the old end, so truncating
                ' here drops the now duplicated tail.
                SetEndOfFile(WaveFile.Handle.ToInt32)
            Else
                debOut("Header position not initialized.")
            End If

        End If
    End Sub


    ''' <summary>
    ''' Create the RIFF file used for storing audio
    ''' </summary>
    ''' <param name="fileNameNewFile">The file to create</param>
    Public Sub CreateRIFF(ByVal fileNameNewFile As String)

        FileName = fileNameNewFile
        WaveFile = New FileStream(FileName, FileMode.Create)
        Writer = New BinaryWriter(WaveFile)


        Dim RIFF() As Char = {"R"c, "I"c, "F"c, "F"c}
        Dim WAVE() As Char = {"W"c, "A"c, "V"c, "E"c}
        Dim fmt_ckID() As Char = {"f"c, "m"c, "t"c, " "c}
        Dim data_ckID() As Char = {"d"c, "a"c, "t"c, "a"c}

        ' The fmt chunk size field is 16, the PCM fmt body length; it must stay 16 for the header
        ' to be read correctly.
        Dim fmt_ckSize As Integer = 16
        Dim wFormatTag As Short = 1
        Dim chunkSize As Integer = 0

        Dim nBlockAlign As Short = 0

        If (8 = InputFormat.BitsPerSample) And (1 = InputFormat.Channels) Then


            nBlockAlign = 1

        ElseIf ((8 = InputFormat.BitsPerSample) And (2 = InputFormat.Channels)) _
            Or ((16 = InputFormat.BitsPerSample) And (1 = InputFormat.Channels)) Then


            nBlockAlign = 2
        ElseIf (16 = InputFormat.BitsPerSample) And (2 = InputFormat.Channels) Then

            nBlockAlign = 4
        End If


        Writer.Write(RIFF) ' &H00 : aways go bytewise
        Writer.Write(chunkSize)


        Writer.Write(WAVE)
        Writer.Write(fmt_ckID)
        Writer.Write(fmt_ckSize)
        Writer.Write(wFormatTag)
        Writer.Write(InputFormat.Channels)
        Writer.Write(InputFormat.SamplesPerSecond)
        Writer.Write(InputFormat.AverageBytesPerSecond)
        Writer.Write(nBlockAlign)
        Writer.Write(InputFormat.BitsPerSample)
        Writer.Write(data_ckID)
        Writer.Write(0) ' will be filled later


        ' Each Char() is written as one byte under the writer's default encoding, so the header
        ' ends at byte 44; the size patches at offsets 4 and 40 on stop depend on this exact
        ' layout.
        headerPos = WaveFile.Position

        debOut("create riff finshed")
    End Sub

#End Region


    Function min2(ByVal a As Long, ByVal b As Long) As Long
        min2 = If(a < b, a, b)
    End Function

    Function max2(ByVal a As Long, ByVal b As Long) As Long
        max2 = If(a > b, a, b)
    End Function

    Function myAbs(ByVal a As Short) As Short
        ' -32768 maps to 32767 because negating it would overflow Short.
        myAbs = If(a = 32767, a, If(a = -32768, 32767S, If(a > 0, a, -a)))
    End Function

    Public Sub debOut(ByVal deb As String)
        ' Strings under 2 characters are progress ticks written inline; every 40 characters a rate
        ' line ends the row.
        If deb.Length < 2 Then
            Trace.Write(deb)
            dbc = dbc + deb.Length
            If dbc >= 40 Then
                ' This gives frames per second: 882000 bytes / 4 / 5000 ms * 1000 = 44100 Hz. The
                ' / operator is floating point, so zero elapsed time yields infinity rather than
                ' an exception.
                Dim speed As String = (Math.Round(
               SampleCount /
               InputFormat.BlockAlign /
                (mymd.getCurrentTimeTick - recordStartTiming) * 1000)).ToString
                Trace.Write(" " & speed & " Hz")
                Trace.WriteLine("")
                dbc = 0
            End If
        Else
            Trace.WriteLine(vbCrLf + deb)
        End If
    End Sub

    ''' <summary>
    ''' Empty the capture buffer
    ''' </summary>
    Public Sub RecordCapturedData()
        Dim capturedData As Byte() = Nothing
        Dim readPos As Long
        Dim capturePos As Long
        Dim readBytes() As Byte = Nothing


        'get the buffer to Startest data and Capture buffer offset
        If Nothing Is applicationBuffer Or Nothing Is WaveFile Then
            Exit Sub
        End If

        applicationBuffer.GetCurrentPosition(capturePos, readPos)

        'use Startest position to calculate number of new data bytes available

        Dim lockSize As Long = readPos - NextCaptureOffset

        If lockSize < 0 Then
            lockSize += CaptureBufferSize
        End If

        'Align lockSize to NotifySize boundary
        'cut down packet size
        lockSize = lockSize - (lockSize Mod NotifySize)

        'Exit if no data to read or buffer is being disposed
        If (0 = lockSize) Or applicationBuffer.Disposed Then
            Exit Sub
        End If

        capturedData = CType(applicationBuffer.Read(NextCaptureOffset, GetType(Byte), LockFlag.None, lockSize), Byte())


        If (playRec = True) Then
            playBackBuffer.Add(capturedData)
        End If

        ' should arrive on peak value calculation buffer!

        'volRead should be controlled outside this class (user frontend adds baseline handling)
        'NO ONLY IF NOT READ BEFORE!!! 


        Writer.Write(capturedData, 0, capturedData.Length)
        ' SampleCount counts bytes, not frames, and becomes the data chunk size on stop.
        SampleCount += capturedData.Length


        Dim thisvalleft As Short = 0
        Dim thisvalright As Short = 0

        If InputFormat.Channels = 2 Then

            'stereo. index: how many bytes do samples occupy using input format?
            'loop through buffer
            For index As Long = 0 To capturedData.Length - InputFormat.BlockAlign Step InputFormat.BlockAlign


                'Carefull not to handle the 2nd read op of a 8 bit stereo sample

                If (InputFormat.BitsPerSample = 16) Then
                    thisvalleft = max2(thisvalleft, myAbs(BitConverter.ToInt16(capturedData, CInt(index))))
                    thisvalright = max2(thisvalright, myAbs(BitConverter.ToInt16(capturedData, CInt(index + 2))))
                End If
                If (InputFormat.BitsPerSample = 8) Then
                    ' The subtraction widens the Byte to Integer, so it cannot wrap. Unsigned
                    ' 8-bit values are centred near 127 and scaled by 255 into the 16-bit range: 0
                    ' gives 32385 and 255 gives 32640, both within Short.
                    thisvalleft = max2(thisvalleft, Math.Abs(capturedData(CInt(index)) - &H7F) * &HFF)
                    thisvalright = max2(thisvalright, Math.Abs(capturedData(CInt(index) + 1) - &H7F) * &HFF)
                End If
            Next index




        Else


            'mono
            For index As Long = 0 To capturedData.Length - InputFormat.BlockAlign Step InputFormat.BlockAlign
                If (InputFormat.BitsPerSample = 16) Then
                    thisvalleft = max2(thisvalleft, myAbs(BitConverter.ToInt16(capturedData, CInt(index))))

                    'if mono, both left and right vol meters show max read...
                    thisvalright = thisvalleft

                End If
                If (InputFormat.BitsPerSample = 8) Then
                    thisvalleft = max2(thisvalleft, Math.Abs(capturedData(CInt(index)) - &H7F) * &HFF)
                    thisvalright = thisvalleft
                End If
            Next index
        End If

        ' While volRead is True the meters hold only this chunk's peak; otherwise the peaks keep
        ' accumulating until stop resets them.
        If volRead Then
            maxVolLeft = 0
            maxVolRight = 0
        End If

        maxVolLeft = max2(maxVolLeft, thisvalleft)
        maxVolRight = max2(maxVolRight, thisvalright)


        NextCaptureOffset += capturedData.Length

        'Circular buffer
        NextCaptureOffset = NextCaptureOffset Mod CaptureBufferSize
    End Sub

#End Region

#Region "Format Helpers"

    Private Sub ScanAvailableInputFormats()
        Dim format As New WaveFormat
        Dim bufferDescription As New CaptureBufferDescription
        Dim buffer As CaptureBuffer = Nothing
        Dim formatSeed As Integer

        format.FormatTag = WaveFormatTag.Pcm

        ' Loop on all wave formats
        For formatSeed = 0 To 19

            GetWaveFormatFromIndex(formatSeed, format)

            bufferDescription.BufferBytes = format.AverageBytesPerSecond
            bufferDescription.Format = format

            'Can we create a CaptureBuffer?
            Try
                ' A buffer of one second is only created to test support and is disposed again at
                ' once.
                buffer = New CaptureBuffer(bufferDescription, applicationDevice)
                InputFormatSupported(formatSeed) = True
            Catch e As Exception
                InputFormatSupported(formatSeed) = False
            End Try

            If Not (buffer Is Nothing) Then
                buffer.Dispose()
                buffer = Nothing
            End If

        Next
    End Sub

    ''' <summary>
    ''' Gets a format from a given index
    ''' </summary>
    ''' <param name="Index">The index to get the format for</param>
    ''' <param name="format">A valid WaveFormat</param>
    Private Sub GetWaveFormatFromIndex(ByVal Index As Integer, ByRef format As WaveFormat)
        ' Index \ 4 picks the rate and Index Mod 4 the layout, so 0 to 19 cover 5 rates times 4
        ' layouts; for example 7 gives 44100 Hz 16-bit stereo. FormatTag is left as is, and
        ' CreateCaptureBuffer sets it to PCM.
        Dim samples As Integer = Index \ 4
        Dim bits As Integer = Index Mod 4

        Select Case samples
            Case 0
                format.SamplesPerSecond = 48000
            Case 1
                format.SamplesPerSecond = 44100
            Case 2
                format.SamplesPerSecond = 22050
            Case 3
                format.SamplesPerSecond = 11025
            Case 4
                format.SamplesPerSecond = 8000
        End Select

        Select Case bits
            Case 0
                format.BitsPerSample = 8
                format.Channels = 1
            Case 1
                format.BitsPerSample = 16
                format.Channels = 1
            Case 2
                format.BitsPerSample = 8
                format.Channels = 2
            Case 3
                format.BitsPerSample = 16
                format.Channels = 2
        End Select

        format.BlockAlign = format.Channels * (format.BitsPerSample / 8)

        format.AverageBytesPerSecond = format.BlockAlign * format.SamplesPerSecond
    End Sub

    Private Sub FillFormatListBox(ByRef formats As ArrayList, ByRef lbFormatsInputListbox As System.Windows.Forms.ListBox)
        Dim formatInfo As New FormatInfo
        Dim formatDescription As String = String.Empty
        Dim index As Integer
        Dim format As New WaveFormat

        'Clear previous items
        lbFormatsInputListbox.DataSource = Nothing

        'Add formats
        For index = 0 To InputFormatSupported.Length - 1
            If InputFormatSupported(index) = True Then
                GetWaveFormatFromIndex(index, format)
                ' FormatInfo is a structure, so each Add boxes a copy and reusing one variable is
                ' fine. Entries already in formats are kept.
                formatInfo.format = format
                formats.Add(formatInfo)
            End If
        Next

        lbFormatsInputListbox.DataSource = formats

    End Sub

    Public Shared Function ConvertWaveFormatToString(ByVal format As WaveFormat) As String
        Dim description As String

        description = format.SamplesPerSecond.ToString & " Hz, "
        description += format.BitsPerSample.ToString & "-bit "
        description += IIf(format.Channels = 1, "Mono", "Stereo")

        ConvertWaveFormatToString = description
    End Function

    Private Structure FormatInfo
        Public format As WaveFormat

        Public Overrides Function ToString() As String
            ToString = DirectXSoundRecorder.ConvertWaveFormatToString(format)
        End Function
    End Structure

    Private Sub FormatsOK(ByRef formats As ArrayList, ByRef lbFormatsInputListbox As System.Windows.Forms.ListBox)
        Dim formatInfo As FormatInfo
        ' SelectedIndex must be valid; -1 throws.
        formatInfo = CType(formats(lbFormatsInputListbox.SelectedIndex), FormatInfo)

        InputFormat = formatInfo.format

    End Sub

#End Region

End Class
