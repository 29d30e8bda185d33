' Implements the transport buttons of the main form: pressing rewind or fast-forward with the
' mouse starts md.rew or md.ff, and releasing calls md.pause. The Space key reaches the same
' handlers, and the flag ffRewPressed makes each press act once. It also holds test handlers that
' query the device or burn fixed WAV files to an audio CD, plus an empty Load handler.
Imports ClassLibraryMDevents.mdClasses
Imports System.Data.SqlClient
Imports MDaccess.myTools
Imports freedb

Namespace winNMD
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form
    Implements ClassLibraryMDevents.myTools.MainFormMessageInterface

#Region "fastforward, rew,..."

    Private Sub ButtonREW_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonREW.MouseDown
        md.rew()
        Trace.WriteLine("REW")
    End Sub

    Private Sub ButtonFF_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonFF.MouseDown
        md.ff()
        Trace.WriteLine("FF")
    End Sub

    Private Sub ButtonREW_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonREW.MouseUp
        md.pause()
        Trace.WriteLine("REW_stop")
    End Sub

    Private Sub ButtonFF_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonFF.MouseUp
        md.pause()
        Trace.WriteLine("FF_stop")
    End Sub

    Private Sub ButtonREW_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonREW.KeyDown
        ' The flag is shared by both buttons, so auto-repeated KeyDown events send no extra ff or
        ' rew calls, and Space on one button is ignored while the other is held.
        If ffRewPressed Then Return

        If e.KeyCode = Keys.Space Then
            ' The mouse handlers use neither argument, so passing e as sender and Nothing as the
            ' mouse data is harmless.
            ButtonREW_MouseDown(e, Nothing)
            ffRewPressed = True
        End If
    End Sub

    Private Sub ButtonFF_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonFF.KeyDown
        If ffRewPressed Then Return

        If e.KeyCode = Keys.Space Then
            ButtonFF_MouseDown(e, Nothing)
            ffRewPressed = True
        End If
    End Sub

    Private Sub ButtonREW_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonREW.KeyUp
        ' Without a matching press the key-up returns, so the device gets no pause call.
        If Not ffRewPressed Then Return

        If e.KeyCode = Keys.Space Then
            ButtonREW_MouseUp(e, Nothing)
            ffRewPressed = False
        End If
    End Sub

    Private Sub ButtonFF_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonFF.KeyUp
        If Not ffRewPressed Then Return

        If e.KeyCode = Keys.Space Then
            ButtonFF_MouseUp(e, Nothing)
            ffRewPressed = False
        End If
    End Sub


#End Region


    ''' <summary>
    ''' These handlers carry no Handles clause, so they run only when attached with AddHandler.
    ''' </summary>
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        md.test(3)
    End Sub

    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim state As Int32 = md.getState()
        MsgBox("State: " & state, MsgBoxStyle.Information, "usb")
    End Sub


    Private Sub Button1_Click_5(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Builds an audio disc from three WAV files at fixed paths, in the order they are added.
        Dim burner As New XPBurn.XPBurnCD
        burner.ActiveFormat = XPBurn.RecordType.Audio

        burner.initWAVrec()
        burner.AddWAVfile("c:\temp\Track01.wav", Nothing, 0, 0)
        burner.AddWAVfile("c:\temp\Track02.wav", Nothing, 0, 0)
        burner.AddWAVfile("c:\temp\Track03.wav", Nothing, 0, 0)
        burner.RecordAudioDisc(False, True, True)
    End Sub

#Region "extra functions"

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

#End Region


End Class
End Namespace
