Imports System.Threading

Namespace winNMD
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form
    Implements ClassLibraryMDevents.myTools.MainFormMessageInterface

    ''' <summary>
    ''' Records the selected tracks in the background with FormCopy's settings; the file names are
    ''' the target folder joined with the name pattern, e.g. "C:\Music\%NN %T".
    ''' </summary>
    Public Sub MenuItemRecSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If ListViewSongs.SelectedItems.Count = 0 Then Exit Sub
        If copyDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim toCopy As New Collection
        Dim total As Integer = 0
        For Each lvi As ListViewItem In ListViewSongs.Items
            If lvi.Selected Then
                toCopy.Add(Integer.Parse(lvi.Text))
                total += md.getTrackLength(Integer.Parse(lvi.Text))
            End If
        Next
        ' The name pattern's clean-up turns "/" into "_", so a folder given with "/" goes in with "\".
        Dim folder As String = copyDialog.TextBoxFolder.Text.Replace("/", "\")
        If Not folder.EndsWith("\") Then folder &= "\"
        myc = New ThreadMyCopy(md, toCopy, copyDialog.TabControlOutputFormat.SelectedIndex = 1, folder & copyDialog.TextBoxFormat.Text)
        myc.myMainForm = Me
        myc.myResource = myResource
        myc.progress = progress
        myc.myCopyDialog = copyDialog
        myc.album = TextBoxDiscName.Text
        myc.asOneSong = copyDialog.CheckBoxOneFile.Checked
        ' The trackbar is in percent, the mixer level in 0..65532 as FormProgress's level box maps it.
        progress.setRecInput(copyDialog.getSoundcard(), copyDialog.ComboBoxSoundInput.SelectedIndex, copyDialog.ComboBoxSoundInput.Text, CInt(copyDialog.TrackBarSoundLevel.Value / 100 * 65532))
        progress.NumericUpDownRecLevel.Value = copyDialog.TrackBarSoundLevel.Value
        progress.checkVolBars(copyDialog.RadioButtonDirectX.Checked)
        ' The recorder reports progress in ms, so the bar spans the selected tracks' total length.
        progress.ProgressBarMDstatus.Value = 0
        progress.ProgressBarMDstatus.Maximum = Math.Max(1, total)
        progress.Show()
        work = New Thread(AddressOf myc.MyThreadProc)
        work.Start()
    End Sub
End Class
End Namespace
