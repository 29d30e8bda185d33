Partial Public Class FormCopy
    Inherits System.Windows.Forms.Form

    Private mixer As New mymix

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ComboBoxSoundcard_Enter(Me, EventArgs.Empty)
        ComboBoxRecBits_SelectedIndexChanged(Me, EventArgs.Empty)
        If TextBoxFolder.Text = "" Then ButtonStd_Click(Me, EventArgs.Empty)
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Function getSoundcard() As Integer
        If ComboBoxSoundcard.SelectedIndex < 0 Then Return 0
        Return ComboBoxSoundcard.SelectedIndex
    End Function

    ''' <summary>
    ''' The playback line that carries the chosen recording input, for muting it while recording.
    ''' </summary>
    Public Function getRecPlayBackValue() As Integer
        Return mixer.getPlayNumFromRecNum(getSoundcard(), ComboBoxSoundInput.SelectedIndex)
    End Function

    Private Sub ButtonRecStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecStart.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' The standard settings: the user's music folder and one file a track named by number and title.
    ''' </summary>
    Private Sub ButtonStd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStd.Click
        TextBoxFolder.Text = GetSpecialFolders.GetFolderPath(GetSpecialFolders.SpecialFolders.MyMusic)
        TextBoxFormat.Text = "%NN %T"
    End Sub

    ''' <summary>
    ''' Keeps the MCI settings text in step with the chosen bits, channels and rate, e.g. "16 Bit
    ''' Stereo" at "44100 Hz" gives alignment 4 and 176400 bytes per second.
    ''' </summary>
    Private Sub ComboBoxRecBits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRecBits.SelectedIndexChanged, ComboBoxRecSampleRate.SelectedIndexChanged
        Dim bits, rate As Integer
        If Not Integer.TryParse(ComboBoxRecBits.Text.ToUpper().Replace(" BIT STEREO", "").Replace(" BIT MONO", ""), bits) Then Exit Sub
        If Not Integer.TryParse(ComboBoxRecSampleRate.Text.Replace(" Hz", ""), rate) Then Exit Sub
        Dim channels As Integer = 1
        If ComboBoxRecBits.Text.ToUpper().IndexOf("STEREO") > 0 Then channels = 2
        Dim align As Integer = channels * bits \ 8
        TextBoxMCIsettings.Text = "bitspersample " & bits & " channels " & channels & " samplespersec " & rate & " alignment " & align & " bytespersec " & align * rate
    End Sub

    Private Sub ComboBoxSoundcard_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSoundcard.Enter
        Dim sel As Integer = getSoundcard()
        ComboBoxSoundcard.Items.Clear()
        Try
            For i As Integer = 0 To mixer.getSoundCardCount() - 1
                ComboBoxSoundcard.Items.Add(mixer.getSoundCardName(i))
            Next
        Catch
        End Try
        If sel < ComboBoxSoundcard.Items.Count Then ComboBoxSoundcard.SelectedIndex = sel
    End Sub

    Private Sub ComboBoxSoundcard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSoundcard.SelectedIndexChanged
        ComboBoxSoundInput_Enter(sender, e)
    End Sub

    ''' <summary>
    ''' Lists the recording inputs of the chosen card and keeps the chosen one, or picks the input
    ''' the mixer has selected.
    ''' </summary>
    Private Sub ComboBoxSoundInput_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSoundInput.Enter
        Dim sel As Integer = ComboBoxSoundInput.SelectedIndex
        ComboBoxSoundInput.Items.Clear()
        Try
            For i As Integer = 0 To mixer.getRecInputCount(getSoundcard()) - 1
                ComboBoxSoundInput.Items.Add(mixer.getRecInputName(getSoundcard(), i))
                If sel < 0 AndAlso mixer.getRecIsSelected(getSoundcard(), i) Then sel = i
            Next
        Catch
        End Try
        If sel < 0 And ComboBoxSoundInput.Items.Count > 0 Then sel = 0
        If sel < ComboBoxSoundInput.Items.Count Then ComboBoxSoundInput.SelectedIndex = sel
    End Sub

    ''' <summary>
    ''' Shows the input's level in percent of the mixer's range and whether it is stereo.
    ''' </summary>
    Private Sub ComboBoxSoundInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSoundInput.SelectedIndexChanged
        If ComboBoxSoundInput.SelectedIndex < 0 Then Exit Sub
        Try
            TrackBarSoundLevel.Enabled = mixer.getRecIsLevelSetAble(getSoundcard(), ComboBoxSoundInput.SelectedIndex)
            TrackBarSoundLevel.Value = Math.Min(TrackBarSoundLevel.Maximum, CInt(mixer.getRecInputLevel(getSoundcard(), ComboBoxSoundInput.SelectedIndex) / 65532 * 100))
            If mixer.getRecIsStereo(getSoundcard(), ComboBoxSoundInput.SelectedIndex) Then
                LabelStereo.Text = "Stereo"
            Else
                LabelStereo.Text = "Mono"
            End If
        Catch
            TrackBarSoundLevel.Enabled = False
            LabelStereo.Text = ""
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim folder As String = New winNMD.OpenDirectoryDialog().GetFolder()
        If folder <> "" Then TextBoxFolder.Text = folder
    End Sub
End Class
