' A form that turns a song list into tab-separated text that can be copied. The caller passes in
' its disc-name text box and song list view through setVars. Every checkbox change rebuilds the
' text from scratch into TextBoxCopy, with one optional header row and one row per song. The two
' preset buttons set the checkboxes, and ButtonCopy puts the current text on the clipboard. Until
' setVars has been called, checkbox changes produce no text.
Partial Public Class FormCopySongList

    ''' <summary>
    ''' Both fields are Nothing until setVars assigns the caller's controls, and the checkbox
    ''' handler depends on that.
    ''' </summary>
    Private TextBoxDiscName As System.Windows.Forms.TextBox
    Private ListViewSongs As System.Windows.Forms.ListView

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Assigning the controls does not build any text by itself, so TextBoxCopy stays as it was
    ''' until a checkbox changes.
    ''' </summary>
    Sub setVars(ByVal TextBoxDiscName As System.Windows.Forms.TextBox, _
                ByVal ListViewSongs As System.Windows.Forms.ListView)
        Me.TextBoxDiscName = TextBoxDiscName
        Me.ListViewSongs = ListViewSongs
    End Sub

    Private Sub ButtonCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCopy.Click
        Dim textToClipb As String
        textToClipb = Me.TextBoxCopy.Text
        Clipboard.SetDataObject(textToClipb)
    End Sub

    ''' <summary>
    ''' Checks every column. Only checkboxes that actually change raise CheckedChanged, so if all
    ''' boxes are already checked, the text is not rebuilt.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.CheckBox0ColumnTitles.Checked = True
        Me.CheckBox1discTitle.Checked = True
        Me.CheckBox3nr.Checked = True
        Me.CheckBox4size.Checked = True
        Me.CheckBox5time.Checked = True
        Me.CheckBox6title.Checked = True
        Me.CheckBox7mode.Checked = True
        Me.CheckBox8tp.Checked = True
    End Sub

    ''' <summary>
    ''' Preset for the header row plus the number, time and name columns only.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.CheckBox0ColumnTitles.Checked = True
        Me.CheckBox1discTitle.Checked = False
        Me.CheckBox3nr.Checked = True
        Me.CheckBox4size.Checked = False
        Me.CheckBox5time.Checked = True
        Me.CheckBox6title.Checked = True
        Me.CheckBox7mode.Checked = False
        Me.CheckBox8tp.Checked = False


    End Sub

    ''' <summary>
    ''' One handler serves every checkbox. It rereads all the boxes and regenerates the whole text,
    ''' so the order in which boxes are clicked does not matter.
    ''' </summary>
    Sub CheckBox0ColumnTitles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3nr.CheckedChanged, CheckBox4size.CheckedChanged, CheckBox5time.CheckedChanged, CheckBox1discTitle.CheckedChanged, CheckBox0ColumnTitles.CheckedChanged, CheckBox6title.CheckedChanged, CheckBox6title.CheckedChanged, CheckBox7mode.CheckedChanged, CheckBox7mode.CheckedChanged, CheckBox8tp.CheckedChanged
        Dim discTitle As String
        Dim line As String = ""

        ' Exits while setVars has not yet supplied the controls.
        If TextBoxDiscName Is Nothing Then
            Exit Sub
        End If

        ' Header labels follow the same column order as the data rows below, so they line up.
        If Me.CheckBox0ColumnTitles.Checked = True Then

            If Me.CheckBox1discTitle.Checked = True Then
                line = "Disc" & vbTab
            End If
            If Me.CheckBox3nr.Checked = True Then
                line &= "Number" & vbTab
            End If
            If Me.CheckBox4size.Checked = True Then
                line &= "Filesize" & vbTab
            End If
            If Me.CheckBox5time.Checked = True Then
                line &= "Time" & vbTab
            End If
            If Me.CheckBox6title.Checked = True Then
                line &= "Name" & vbTab
            End If
            If Me.CheckBox7mode.Checked = True Then
                line &= "Mode" & vbTab
            End If
            If Me.CheckBox8tp.Checked = True Then
                line &= "TrackProtection" & vbTab
            End If
            ' Strips the trailing tab. For example, "Number<tab>Time<tab>" loses the tab at index
            ' 11 and becomes "Number<tab>Time". An empty line gives -1, so nothing is removed.
            If line.LastIndexOf(vbTab) > 0 Then
                line = line.Remove(line.LastIndexOf(vbTab), 1)
            End If
            line &= vbCrLf
        End If

        discTitle = TextBoxDiscName.Text

        ' Columns map to SubItems 0, 2, 3, 4, 5 and 6. SubItems(1) is never read.
        For Each item As ListViewItem In ListViewSongs.Items
            If Me.CheckBox1discTitle.Checked = True Then
                line = line & discTitle & vbTab
            End If
            If Me.CheckBox3nr.Checked = True Then
                line = line & item.SubItems(0).Text & vbTab
            End If
            If Me.CheckBox4size.Checked = True Then
                line = line & item.SubItems(2).Text & vbTab
            End If
            If Me.CheckBox5time.Checked = True Then
                line = line & item.SubItems(3).Text & vbTab
            End If
            If Me.CheckBox6title.Checked = True Then
                line = line & item.SubItems(4).Text & vbTab
            End If
            If Me.CheckBox7mode.Checked = True Then
                line = line & item.SubItems(5).Text & vbTab
            End If
            If Me.CheckBox8tp.Checked = True Then
                line = line & item.SubItems(6).Text & vbTab
            End If
            If line.LastIndexOf(vbTab) > 0 Then
                line = line.Remove(line.LastIndexOf(vbTab), 1)
            End If
            line &= vbCrLf
        Next
        Me.TextBoxCopy.Text = line
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Hiding rather than closing keeps the instance and its checkbox state for reuse.
        Me.Hide()
    End Sub
End Class
