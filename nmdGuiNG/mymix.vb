' Gives index-based access to sound card mixers through WaveLib, using card numbers, input
' numbers, levels and 0/1 flags. One Mixers object serves every method. Each per-card method first
' points that object's Recording or Playback mixer at the chosen card's DeviceId and only then
' reads or writes a line, so each call acts on the card passed in, not on the one used last.
' Recording inputs come from UserLines and playback lines from Lines. The two matching functions
' link a recording input to the playback line that has the same name.
Imports WaveLib

Public Class mymix
    ''' <summary>
    ''' Its Recording.DeviceId and Playback.DeviceId are overwritten at the start of each per-card
    ''' call, so no method depends on which card an earlier call selected.
    ''' </summary>
    Dim mMixers As New WaveLib.AudioMixer.Mixers
    Function getSoundCardCount() As Integer
        'get soundcard count 
        Return mMixers.Devices.Count
    End Function
    Function getSoundCardName(ByVal sndcard As Integer) As String

        Return mMixers.Devices.Item(sndcard).MixerName


    End Function
    Function getRecInputCount(ByVal sndcard As Integer) As Integer
        mMixers.Recording.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Recording.UserLines.Count
    End Function
    Function getRecInputName(ByVal sndcard As Integer, ByVal input As Integer)
        mMixers.Recording.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Recording.UserLines.Item(input).Name

    End Function

    ''' <summary>
    ''' level is written to Volume unchanged, so its valid range is whatever WaveLib accepts.
    ''' select10 is a flag: any nonzero value selects the input and 0 deselects it.
    ''' </summary>
    Sub setRecInputLevel(ByVal sndcard As Integer, ByVal input As Integer, ByVal level As Integer, ByVal select10 As Integer)
        mMixers.Recording.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        mMixers.Recording.UserLines.Item(input).Volume = level
        mMixers.Recording.UserLines.Item(input).Selected = (select10 <> 0)
    End Sub
    Function getRecInputLevel(ByVal sndcard As Integer, ByVal input As Integer) As Integer
        mMixers.Recording.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Recording.UserLines.Item(input).Volume

    End Function
    Function getRecIsSelected(ByVal sndcard As Integer, ByVal input As Integer) As Boolean
        mMixers.Recording.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Recording.UserLines.Item(input).Selected


    End Function
    Function getRecIsLevelSetAble(ByVal sndcard As Integer, ByVal input As Integer) As Boolean
        mMixers.Recording.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Recording.UserLines.Item(input).ContainsVolume
    End Function
    ''' <summary>
    ''' Channels is unsigned, so it is compared with 1UI. CompareTo is positive only for two or more
    ''' channels: 2 gives True and 1 gives False.
    ''' </summary>
    Function getRecIsStereo(ByVal sndcard As Integer, ByVal input As Integer) As Boolean
        mMixers.Recording.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Recording.UserLines.Item(input).Channels.CompareTo(1UI) > 0
    End Function
    Function getPlayIsMuteAble(ByVal sndcard As Integer, ByVal input As Integer) As Boolean
        mMixers.Playback.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Playback.Lines.Item(input).ContainsMute

    End Function
    Function getPlayIsMuted(ByVal sndcard As Integer, ByVal input As Integer) As Boolean

        mMixers.Playback.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Playback.Lines.Item(input).Mute

    End Function
    ''' <summary>
    ''' Any nonzero mute10 mutes the line and 0 unmutes it.
    ''' </summary>
    Sub setPlayMute(ByVal sndcard As Integer, ByVal input As Integer, ByVal mute10 As Integer)
        mMixers.Playback.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        mMixers.Playback.Lines.Item(input).Mute = (mute10 <> 0)
    End Sub
    Function getPlayInputCount(ByVal sndcard As Integer) As Integer
        mMixers.Playback.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Playback.Lines.Count
    End Function
    Function getPlayInputName(ByVal sndcard As Integer, ByVal input As Integer) As String
        mMixers.Playback.DeviceId = mMixers.Devices.Item(sndcard).DeviceId
        Return mMixers.Playback.Lines.Item(input).Name
    End Function
    ''' <summary>
    ''' Returns the index of the first playback line whose name matches recName, or -1 when none
    ''' does.
    ''' </summary>
    Function getPlayNumFromRecNameAndSndCard(ByVal sndcard As Integer, ByVal recName As String) As Integer
        Dim playName As String
        Dim i, maxnum As Integer


        ' The function name serves as the result. -1 remains when no name matches, but a card with
        ' no playback lines yields 0, not -1. Names are upper-cased so case is ignored, and a line
        ' whose name throws is skipped.
        maxnum = getPlayInputCount(sndcard)
        getPlayNumFromRecNameAndSndCard = -1
        If maxnum > 0 Then
            For i = 0 To maxnum - 1
                Try
                    playName = getPlayInputName(sndcard, i)
                    If playName.ToUpper() = recName.ToUpper() Then
                        getPlayNumFromRecNameAndSndCard = i
                        Exit For
                    End If
                Catch

                End Try
            Next
        Else
            getPlayNumFromRecNameAndSndCard = 0
        End If
    End Function
    ''' <summary>
    ''' Finds the playback line whose name matches recording input recInpNum on the same card.
    ''' Example: the recording input is "Line In" and the playback lines are "Master", "Wave", "LINE
    ''' IN"; the upper-cased names match at index 2, so the result is 2.
    ''' </summary>
    Public Function getPlayNumFromRecNum(ByVal sndcard As Integer, ByVal recInpNum As Integer) As Integer
        Dim i, maxnum As Integer
        Dim recName As String
        Try
            ' If the recording input's name cannot be read, for example because the index is out
            ' of range, the result is 0 and no search is made.
            recName = getRecInputName(sndcard, recInpNum)
        Catch
            Return 0
        End Try

        Dim playInputName As String
        ' Same search and result rules as getPlayNumFromRecNameAndSndCard: -1 when nothing
        ' matches, 0 when the card has no playback lines, and unreadable names are skipped.
        maxnum = getPlayInputCount(sndcard)
        getPlayNumFromRecNum = -1
        If maxnum > 0 Then
            For i = 0 To maxnum - 1
                Try
                    playInputName = getPlayInputName(sndcard, i)
                    If playInputName.ToUpper() = recName.ToUpper() Then
                        getPlayNumFromRecNum = i
                        Exit For
                    End If
                Catch

                End Try
            Next
        Else
            getPlayNumFromRecNum = 0
        End If
    End Function
End Class
