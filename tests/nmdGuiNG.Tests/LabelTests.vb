Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports nmdGuiNG.winNMD

' Label printing (FormLabelPrint, from ButtonPrint) and the song list (FormCopySongList, from
' MenuItem16), on a disc in the deck stand-in. Printing goes to the default printer: the CUPS
' PDF queue that .ci/run sets up, which writes each job to ~/PDF.
Public Class LabelTests
    Implements IDisposable

    ''' <summary>
    ''' An empty temp file, overwritten in the constructor with a three-track disc.
    ''' </summary>
    Private ReadOnly disc As String = Path.GetTempFileName()
    Private ReadOnly deckBefore As String = Environment.GetEnvironmentVariable("NETMD_DISC")
    Private ReadOnly main As FormMain

    Public Sub New()
        ProgramStrings.Hook()
        ' Tab-separated disc file; the third field of each track gives the times the tests expect,
        ' e.g. 65000 shows as 1:05, 119600 as 1:59 and 8000 as 0:08, and Coda's "P" shows as "§"
        ' in the TrackProtection column.
        File.WriteAllText(disc, "disc" & vbTab & "175200000" & vbTab & "-" & vbTab & "Summer Mix" & vbTab & vbLf &
            "track" & vbTab & "SP" & vbTab & "65000" & vbTab & "-" & vbTab & "Morning Walk" & vbTab & vbLf &
            "track" & vbTab & "LP2" & vbTab & "119600" & vbTab & "-" & vbTab & "Evening Rain" & vbTab & vbLf &
            "track" & vbTab & "SP" & vbTab & "8000" & vbTab & "P" & vbTab & "Coda" & vbTab & vbLf)
        Environment.SetEnvironmentVariable("NETMD_DISC", disc)
        ' The disc is read through TMD.Instance after NETMD_DISC is set and before FormMain is
        ' built.
        MDaccess.TMD.Instance.initNetMD()
        main = New FormMain()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
        File.Delete(disc)
        Environment.SetEnvironmentVariable("NETMD_DISC", deckBefore)
    End Sub

    <Fact>
    Public Sub GetSongsFillsTheBoxesWithNumbersTimesAndFlowAsChecked()
        OnLabelForm(
            Sub(f)
                ' By default the reload joins the numbered, timed titles with ", ".
                Press(f, f.ToolBarButtonReload)
                Assert.Equal("Summer Mix", f.TextBox1.Text)
                Assert.Equal("1. Morning Walk (1:05), 2. Evening Rain (1:59), 3. Coda (0:08)", f.TextBox2.Text)

                ' Without flow, each song gets its own line, separated by CRLF.
                f.CheckBoxFlow.Checked = False
                Press(f, f.ToolBarButtonReload)
                Assert.Equal("1. Morning Walk (1:05)" & vbCrLf & "2. Evening Rain (1:59)" & vbCrLf & "3. Coda (0:08)", f.TextBox2.Text)

                f.CheckBoxInclNumber.Checked = False
                f.CheckBoxInclTime.Checked = False
                Press(f, f.ToolBarButtonReload)
                Assert.Equal("Morning Walk" & vbCrLf & "Evening Rain" & vbCrLf & "Coda", f.TextBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AlignmentGoesToTheFocusedBoxAndTheFontDialogSetsTheTitleFont()
        OnLabelForm(
            Sub(f)
                ' Alignment applies to the focused box, and the pushed button follows focus:
                ' TextBox2 still shows left, and focusing TextBox1 again shows its right.
                f.TextBox1.Focus()
                Press(f, f.ToolBarButton3right)
                Assert.Equal(HorizontalAlignment.Right, f.TextBox1.TextAlign)
                Assert.True(f.ToolBarButton3right.Pushed)

                f.TextBox2.Focus()
                Assert.True(f.ToolBarButton1left.Pushed)
                Assert.False(f.ToolBarButton3right.Pushed)
                Press(f, f.ToolBarButton2center)
                Assert.Equal(HorizontalAlignment.Center, f.TextBox2.TextAlign)
                Assert.Equal(HorizontalAlignment.Right, f.TextBox1.TextAlign)

                f.TextBox1.Focus()
                Assert.True(f.ToolBarButton3right.Pushed)
                ' Family and size are picked by their position in Lists, which is the order of the
                ' dialog's controls.
                OnModal(Sub() Press(f, f.ToolBarButtonDiscTitle), AddressOf IsFontDialog,
                    Sub(d)
                        Pick(d, 2, "DejaVu Sans Mono")
                        Pick(d, 0, "20")
                        ClickOn(d, "OK")
                    End Sub)
                Dim shown As String = Nothing
                ' Opening the dialog a second time shows the font chosen before, which proves it
                ' was kept for the title box.
                OnModal(Sub() Press(f, f.ToolBarButtonDiscTitle), AddressOf IsFontDialog,
                    Sub(d)
                        shown = Lists(d)(2).Text & " " & Lists(d)(0).Text
                        ClickOn(d, "Cancel")
                    End Sub)
                Assert.Equal("DejaVu Sans Mono 20", shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintingTheBordersAndTheLabelEachEndsAsAPdfWithTheEditedSongs()
        OnLabelForm(
            Sub(f)
                f.CheckBoxFlow.Checked = False
                Press(f, f.ToolBarButtonReload)
                ' The edit comes after the reload, so the prints must use the edited text rather
                ' than reread the disc.
                f.TextBox2.Text = f.TextBox2.Text.Replace("Coda", "Coda (live)")

                Dim borders As String = Printed(Sub() f.ButtonPrintBorders.PerformClick())
                Assert.Contains("1. Morning Walk (1:05)", borders)
                Assert.Contains("2. Evening Rain (1:59)", borders)
                Assert.Contains("3. Coda (live) (0:08)", borders)

                ' Whitespace is removed on both sides because the flowed label may wrap and space
                ' the line differently in the PDF text.
                Dim label As String = Squeezed(Printed(Sub() f.ButtonPrintLabel.PerformClick()))
                Assert.Contains(Squeezed("1. Morning Walk (1:05) 2. Evening Rain (1:59) 3. Coda (live) (0:08)"), label)
            End Sub)
    End Sub

    <Fact>
    Public Sub SongListPreviewFollowsColumnsAndPresetsCopiesAndReopens()
        ' The main list must be filled before MenuItem16 opens the song list.
        List()
        main.MenuItem16.PerformClick()
        ' Single fails unless exactly one song list window is open.
        Dim f As FormCopySongList = Application.OpenForms.OfType(Of FormCopySongList)().Single()
        Assert.True(f.Visible)
        Assert.Equal("1" & vbTab & "1:05" & vbTab & "Morning Walk" & vbCrLf &
                     "2" & vbTab & "1:59" & vbTab & "Evening Rain" & vbCrLf &
                     "3" & vbTab & "0:08" & vbTab & "Coda" & vbCrLf, f.TextBoxCopy.Text)

        f.CheckBox6title.Checked = False
        ' Button1 shows every column with its titles; each data row ends in a tab, and the final
        ' "" makes String.Join end the text with CRLF.
        f.Button1.PerformClick()
        Dim all As String() = {
            "Disc" & vbTab & "Number" & vbTab & "Filesize" & vbTab & "Time" & vbTab & "Name" & vbTab & "Mode" & vbTab & "TrackProtection",
            "Summer Mix" & vbTab & "1" & vbTab & "2317" & vbTab & "1:05" & vbTab & "Morning Walk" & vbTab & "SP, 292" & vbTab,
            "Summer Mix" & vbTab & "2" & vbTab & "1927" & vbTab & "1:59" & vbTab & "Evening Rain" & vbTab & "LP2, 132" & vbTab,
            "Summer Mix" & vbTab & "3" & vbTab & "285" & vbTab & "0:08" & vbTab & "Coda" & vbTab & "SP, 292" & vbTab & "§", ""}
        Assert.Equal(String.Join(vbCrLf, all), f.TextBoxCopy.Text)

        ' Listed in the same order as the header fields, so checkbox i controls field i.
        Dim columns As CheckBox() = {f.CheckBox1discTitle, f.CheckBox3nr, f.CheckBox4size, f.CheckBox5time, f.CheckBox6title, f.CheckBox7mode, f.CheckBox8tp}
        For i As Integer = 0 To columns.Length - 1
            columns(i).Checked = False
            Dim without As Integer = i
            ' Expected text with field i removed, e.g. i = 0 drops "Disc" and "Summer Mix" from
            ' each row; the empty last row stays empty.
            Dim expected As IEnumerable(Of String) = all.Select(Function(row) If(row = "", row, String.Join(vbTab, row.Split(CChar(vbTab)).Where(Function(c, j) j <> without))))
            Assert.Equal(String.Join(vbCrLf, expected), f.TextBoxCopy.Text)
            columns(i).Checked = True
        Next
        f.CheckBox0ColumnTitles.Checked = False
        ' Clearing the titles checkbox drops only the header row.
        Assert.Equal(String.Join(vbCrLf, all.Skip(1)), f.TextBoxCopy.Text)

        f.Button2.PerformClick()
        Dim preset As String = "Number" & vbTab & "Time" & vbTab & "Name" & vbCrLf &
            "1" & vbTab & "1:05" & vbTab & "Morning Walk" & vbCrLf &
            "2" & vbTab & "1:59" & vbTab & "Evening Rain" & vbCrLf &
            "3" & vbTab & "0:08" & vbTab & "Coda" & vbCrLf
        Assert.Equal(preset, f.TextBoxCopy.Text)

        f.ButtonCopy.PerformClick()
        Assert.Equal(preset, Clipboard.GetText())

        ' Close only hides the window, so MenuItem16 shows the same instance again with the preset
        ' still in place.
        f.ButtonClose.PerformClick()
        Assert.False(f.Visible)
        main.MenuItem16.PerformClick()
        Assert.True(f.Visible)
        Assert.Equal(preset, f.TextBoxCopy.Text)
        f.Close()
    End Sub

    ' Lists the disc in the main window as the connect job does.
    Private Sub List()
        ' Connects nothing; it calls the private reloadMD that fills the main list from the disc.
        GetType(FormMain).GetMethod("reloadMD", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, Nothing)
    End Sub

    Private Sub Handler(name As String)
        ' Calls a private event handler of FormMain by name, with main as the sender.
        GetType(FormMain).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {main, EventArgs.Empty})
    End Sub

    ' ButtonPrint: its notice is answered, then body runs on the modal label form, which is closed after.
    Private Sub OnLabelForm(body As Action(Of FormLabelPrint))
        ' The predicate matches only main.print, so the label form is recognised by identity and
        ' not by its title.
        OnModal(Sub() Handler("ButtonPrint_Click"), Function(d) d Is main.print, Sub(d) body(DirectCast(d, FormLabelPrint)))
    End Sub

    Private Shared Sub Press(f As FormLabelPrint, button As ToolBarButton)
        ' ToolBarButton has no PerformClick, so the toolbar's protected OnButtonClick is raised by
        ' reflection.
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.ToolBar1, {New ToolBarButtonClickEventArgs(button)})
    End Sub

    Private Shared Function IsFontDialog(d As Form) As Boolean
        ' A window titled "Font" counts as the font dialog only if it has three list boxes.
        Return d.Text = "Font" AndAlso Lists(d).Length = 3
    End Function

    ' The font dialog's lists: size, style, family.
    Private Shared Function Lists(d As Form) As ListBox()
        Return d.Controls.OfType(Of ListBox)().ToArray()
    End Function

    Private Shared Sub Pick(d As Form, list As Integer, item As String)
        Dim l As ListBox = Lists(d)(list)
        ' FindStringExact gives -1 when the entry is missing, e.g. a font that is not installed,
        ' and the assertion then fails.
        l.SelectedIndex = l.FindStringExact(item)
        Assert.NotEqual(-1, l.SelectedIndex)
    End Sub

    Private Shared Sub ClickOn(d As Form, text As String)
        ' Single throws if no button, or more than one, has this text.
        d.Controls.OfType(Of Button)().Single(Function(b) b.Text = text).PerformClick()
    End Sub

    ' The text of the PDF that the default printer writes for the print that print makes.
    Private Shared Function Printed(print As Action) As String
        Dim dir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' PDFs already present are recorded so only a file from this print is read.
        Dim before As String() = If(Directory.Exists(dir), Directory.GetFiles(dir, "*.pdf"), New String() {})
        print()
        Dim sizes As New Dictionary(Of String, Long)
        ' Polls up to 300 times at 100 ms, about 30 seconds; a new PDF counts as complete once its
        ' size is nonzero and unchanged between two polls.
        For tries As Integer = 1 To 300
            Threading.Thread.Sleep(100)
            If Not Directory.Exists(dir) Then Continue For
            For Each pdf As String In Directory.GetFiles(dir, "*.pdf").Except(before)
                Dim size As Long = New FileInfo(pdf).Length
                Dim last As Long
                If sizes.TryGetValue(pdf, last) AndAlso last = size AndAlso size > 0 Then
                    ' pdftotext writes the text to standard output because of "-"; if it exits
                    ' with an error the loop keeps polling.
                    Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim text As String = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    If p.ExitCode = 0 Then Return text
                End If
                ' Recorded for comparison on the next poll.
                sizes(pdf) = size
            Next
        Next
        Throw New TimeoutException("The default printer wrote no PDF to " & dir & ".")
    End Function

    Private Shared Function Squeezed(s As String) As String
        ' Removes every whitespace character, e.g. "1. Coda" becomes "1.Coda".
        Return String.Concat(s.Where(Function(c) Not Char.IsWhiteSpace(c)))
    End Function

End Class
