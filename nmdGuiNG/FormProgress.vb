' Shows the progress and level meters of a recording and drives the recorder from the
' state-machine events it receives through MainFormMessageInterface. The constructor registers the
' form as the singleton's messageListener2, and ShowMDprogress reposts any call from another
' thread onto the UI thread. A "DX9_setDevice" event creates the recorder on first use and sets
' its device and format from the combo boxes on myFormCopy; "DX9_createRiff", "DX9_startRecord"
' and "DX9_stopRecord" then act on that same recorder. A timer polls the recorder's peak values
' for the meters. The form is hidden rather than closed, so the same instance serves every
' recording.
Imports System.ComponentModel

Public Class FormProgress
    Inherits System.Windows.Forms.Form
    Implements ClassLibraryMDevents.myTools.MainFormMessageInterface

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ClassLibraryMDevents.myTools.singleton.messageListener2 = Me
    End Sub

    ''' <summary>
    ''' ButtonCancel's state is told apart by comparing its text with these localized strings, so
    ''' "Cancel", "close" and "wait" must stay distinct in the resources.
    ''' </summary>
    Public myResource As Resources.ResourceManager = New Resources.ResourceManager("nmdGuiNG.ResourceLanguages", System.Reflection.Assembly.GetEntryAssembly)

    Public mymd As MDaccess.TMD = MDaccess.TMD.Instance
    ''' <summary>
    ''' Stays Nothing until the first "DX9_setDevice" event, which is why the close, visibility and
    ''' playback paths test it first.
    ''' </summary>
    Dim myDX9 As DirectXSoundRecorder = Nothing

    Public trackLabel As String = ""
    Public wantsCancel As Boolean = False
    ''' <summary>
    ''' A tick counts as over when either channel's peak reaches 32767 times this factor; at 1.1
    ''' that threshold is 36043.7.
    ''' </summary>
    Public warningLevel As Double = 1.1
    Public mixer As mymix
    Public recSndCard As Integer = -1
    Public overCount As Long
    Public maxvol As Short
    Public recInpSel As Integer
    Public recInpName As String
    Public recTargetLevel As Integer

    Public playIdx As Integer

    Public myFormCopy As FormCopy
    Public myMainForm As winNMD.FormMain

    ''' <summary>
    ''' Must be called before the mute and level handlers run, because they use mixer and
    ''' recSndCard. It also puts the button back into its cancel state for a new run.
    ''' </summary>
    Public Sub setRecInput(ByVal soundcard As Integer, ByVal input As Integer, ByVal inputName As String, ByVal targetLevel As Integer)
        mixer = New mymix
        recSndCard = soundcard
        recInpSel = input
        recInpName = inputName
        recTargetLevel = targetLevel
        wantsCancel = False
        Me.ButtonCancel.Enabled = True
        Me.ButtonCancel.Text = myResource.GetString("Cancel")
    End Sub

    Private Sub CheckBoxMuteLineIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMuteLineIn.CheckedChanged
        ' A disabled checkbox marks an earlier mixer failure, and -1 means no card has been set
        ' yet; in both cases the toggle is ignored.
        If CheckBoxMuteLineIn.Enabled = False Then Exit Sub
        Try
            If recSndCard = -1 Then Exit Sub
            If CheckBoxMuteLineIn.Checked Then
                mixer.setPlayMute(recSndCard, playIdx, 1)
            Else
                mixer.setPlayMute(recSndCard, playIdx, 0)
            End If
        Catch
            ' Any mixer exception switches the checkbox off for good, so later toggles do nothing.
            CheckBoxMuteLineIn.Enabled = False
        End Try
    End Sub

    Private Function get00(ByVal s As String) As String
        If s.Length = 1 Then
            get00 = "0" & s
        Else
            get00 = s
        End If
    End Function

    ''' <summary>
    ''' Formats whole minutes and zero-padded seconds, for example 125000 ms gives 125 s, which
    ''' becomes "2:05".
    ''' </summary>
    Private Function getTime(ByVal ms As Integer) As String
        Dim seconds As Double = ms / 1000
        getTime = Math.Floor(seconds / 60).ToString & ":" & get00(CStr(Math.Floor(seconds Mod 60)))
    End Function

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' change acording to state
        If Me.ButtonCancel.Text = myResource.GetString("close") Then
            If Not myDX9 Is Nothing Then
                myDX9.stopRecPlayBack()
            End If
            CheckBoxPlayRecording.Checked = False
            ' The form is hidden rather than disposed, and the fields and lists are cleared so the
            ' next recording starts fresh.
            Me.Hide()
            wantsCancel = False
            ProgressBarMDstatus.Value = 0
            Me.ButtonCancel.Text = myResource.GetString("Cancel")
            ListBoxStatus1.Items.Clear()
            ListBoxStatus2.Items.Clear()

            ' tell back to mainform to close recWindow
            myMainForm.recDone()
        Else
            ' Cancelling only sets the public flag; the button stays disabled until setRecInput
            ' enables it again.
            wantsCancel = True
            Me.ButtonCancel.Enabled = False
            Me.ButtonCancel.Text = myResource.GetString("wait")
        End If
    End Sub

    ''' <summary>
    ''' Every show or hide ends the recorder's notifications, and closing at application exit does
    ''' the same.
    ''' </summary>
    Private Sub FormProgress_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Dim a As Integer = 2
        If Not myDX9 Is Nothing Then
            myDX9.DoneNotifications()
        End If
    End Sub

    Public Sub checkVolBars(ByVal show As Boolean)
        VerticalProgressBarL.Visible = show
        VerticalProgressBarR.Visible = show
        LabelVolMax.Visible = show
        LabelOverWarning.Visible = show
        LabelRecVol.Visible = show
        LabelRecVolL.Visible = show
        LabelRecVolR.Visible = show
    End Sub

    ''' <summary>
    ''' When called off the UI thread, the method posts itself with the same arguments through
    ''' BeginInvoke and returns at once, so events are handled in posting order on the UI thread.
    ''' </summary>
    Public Sub ShowMDprogress(ByVal sender As Object, ByVal e As ClassLibraryMDevents.myTools.MDevent) Implements ClassLibraryMDevents.myTools.MainFormMessageInterface.ShowMDprogress
        'implements the set methods of the statemachine-----------------------------------------------------------------
        If Not Me.InvokeRequired Then
            If e.mdStatus = "DX9_setDevice" Then
                ' Only the first setDevice creates the recorder, starts the meter timer and clears
                ' the peak statistics; later ones reuse the recorder.
                If myDX9 Is Nothing Then
                    Dim isok As Boolean = False
                    myDX9 = New DirectXSoundRecorder(isok)
                    If Not isok Then
                        ListBoxStatus1.Items.Add(myResource.GetString("DX9initError"))
                        ButtonCancel_Click(sender, e)
                    End If
                    TimerVolumeCheck.Enabled = True
                    overCount = 0
                    maxvol = 0
                    LabelVolMax.Text = ""
                    LabelOverWarning.Visible = False
                End If
                myDX9.setDevice(e.i1)
                ' The format comes from the combo texts: "44100 Hz" gives 44100, and "16 bit
                ' stereo" is uppercased and stripped to "16" with 2 channels because "STEREO" is
                ' found past index 0. Any other wording makes Integer.Parse throw.
                Dim FreqStr As String = myFormCopy.ComboBoxRecSampleRate.Text.Replace(" Hz", "")
                Dim bitStr As String = myFormCopy.ComboBoxRecBits.Text.ToUpper().Replace(" BIT STEREO", "").Replace(" BIT MONO", "")
                Dim Channels As Integer
                If myFormCopy.ComboBoxRecBits.Text.ToUpper().IndexOf("STEREO") > 0 Then
                    Channels = 2
                Else
                    Channels = 1
                End If

                Dim sampleRate As Integer = Integer.Parse(FreqStr)
                Dim bitsPerSample As Integer = Integer.Parse(bitStr)

                myDX9.setInputFormat(bitsPerSample, Channels, sampleRate)


            End If

            ' These events act on myDX9 without a check, so they rely on a preceding
            ' "DX9_setDevice". The file name is s1 with ".wav" appended.
            If e.mdStatus = "DX9_createRiff" Then
                myDX9.CreateRIFF(e.s1 & ".wav")
            End If


            If e.mdStatus = "DX9_startRecord" Then myDX9.StartOrStopRecord(True)
            If e.mdStatus = "DX9_stopRecord" Then myDX9.StartOrStopRecord(False)

        Else
            Dim d As New ClassLibraryMDevents.myTools.ShowMDprogressHandler(AddressOf ShowMDprogress)
            Me.BeginInvoke(d, New Object() {sender, e})
        End If
    End Sub

    Public Sub setT1(ByVal sender As Object, ByVal e As ClassLibraryMDevents.myTools.MDevent) Implements ClassLibraryMDevents.myTools.MainFormMessageInterface.setT1
    End Sub

    ''' <summary>
    ''' When called on the UI thread this does nothing; from another thread it only reposts itself.
    ''' </summary>
    Public Sub recDone() Implements ClassLibraryMDevents.myTools.MainFormMessageInterface.recDone
        If Me.InvokeRequired Then
            Dim d As New ClassLibraryMDevents.myTools.setRecDoneHandler(AddressOf recDone)
            Me.BeginInvoke(d)
        End If
    End Sub

    Private Sub TimerVolumeCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerVolumeCheck.Tick
        ' Each tick shows the recorder's current peaks on the meters and then sets volRead once
        ' they have been read.
        VerticalProgressBarL.Value = myDX9.maxVolLeft
        VerticalProgressBarR.Value = myDX9.maxVolRight
        If (VerticalProgressBarL.Value >= 32767 * warningLevel) Or (VerticalProgressBarR.Value >= 32767 * warningLevel) Then
            overCount += 1
            LabelOverWarning.Text = "OVER" & " (" & overCount.ToString & ")"
            LabelOverWarning.Visible = True
        End If
        ' maxvol keeps the highest peak of either channel; for example, 24576 shows as 75%.
        If VerticalProgressBarL.Value >= maxvol Then
            maxvol = CType(VerticalProgressBarL.Value, Short)
            LabelVolMax.Text = CStr(Math.Round(maxvol / 32767 * 100)) & "%"
        End If
        If VerticalProgressBarR.Value >= maxvol Then
            maxvol = CType(VerticalProgressBarR.Value, Short)
            LabelVolMax.Text = CStr(Math.Round(maxvol / 32767 * 100)) & "%"
        End If
        myDX9.volRead = True
    End Sub

    Private Sub FormProgress_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
    End Sub

    Private Sub FormProgress_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The window is never really closed, only hidden by the close path, so the same instance
        ' can be reused. Application.Exit is let through (Mono asks hidden forms too), and the
        ' recorder's notification thread ends as on hiding, so it does not keep the program running.
        If e.CloseReason = CloseReason.ApplicationExitCall Then
            If Not myDX9 Is Nothing Then myDX9.DoneNotifications()
            Exit Sub
        End If
        ' The close is cancelled: in the finished state it runs the close path; otherwise the user
        ' is told to use the button.
        e.Cancel = True
        If Me.ButtonCancel.Text = myResource.GetString("close") Then
            ButtonCancel_Click(sender, e)
        Else
            MsgBox("Use the Cancel Button to close this window.", MsgBoxStyle.Information, "Please use the cancel command")
        End If
    End Sub

    Private Sub LabelVolMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelVolMax.Click
        ' Clicking the label restarts peak tracking from zero.
        maxvol = 0
        LabelVolMax.Text = "0%"
    End Sub

    Private Sub LabelOverWarning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelOverWarning.Click
        ' Clicking the warning clears the over count and hides it until the next over.
        overCount = 0
        LabelOverWarning.Text = ""
        LabelOverWarning.Visible = False
    End Sub

    Private Sub CheckBoxPlayRecording_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPlayRecording.CheckedChanged
        ' Playback of the recording is started or stopped only once a recorder exists.
        If Me.CheckBoxPlayRecording.Checked Then
            If Not myDX9 Is Nothing Then
                myDX9.startRecPlayBack()
            End If

        Else
            If Not myDX9 Is Nothing Then
                myDX9.stopRecPlayBack()
            End If


        End If
    End Sub

    Private Sub NumericUpDownRecLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownRecLevel.ValueChanged
        ' Maps the 0 to 100 percent control onto 0 to 65532, so 50 gives 32766. A mixer failure
        ' disables the control and marks Label2.
        Dim lev As Double = CType((NumericUpDownRecLevel.Value), Double) / 100 * 65532
        Dim ilev As Integer = CInt(lev)

        Try
            mixer.setRecInputLevel(recSndCard, recInpSel, ilev, 1)
        Catch
            NumericUpDownRecLevel.Enabled = False
            Label2.Text = "- ERR -"
        End Try

    End Sub
End Class
