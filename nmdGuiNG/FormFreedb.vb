' Looks up a freedb entry for the disc chosen in ComboBoxDiscs and shows its titles. Changing the
' disc sends a cddb read request over HTTP and decodes the reply with the code page picked in
' ComboBoxCodePage. It then fills ListViewSonglist and TextBoxDiscTitle and copies the titles to
' the clipboard. Changing the code page reruns the same handler, so the entry is fetched and
' decoded again. ButtonOK is enabled once a track title has been parsed and is disabled on
' failure.
Option Explicit On 

Imports freedb_lib
Imports System.Net
Imports System.IO
Imports System.Text

Public Class FormFreedb
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Titles of the current entry, keyed by the list item's ToString text; replaced with an empty
    ''' collection on every lookup.
    ''' </summary>
    Dim titleList As New Collection()

    Private Sub ComboBoxDiscs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxDiscs.SelectedIndexChanged
        Try

            titleList = New Collection()

            'Albumiden als Cat und Discid
            Dim catDiscId(3) As String
            ' The combo text holds category, disc ID and the rest in that order; with a limit of
            ' 3, "rock 940a7d0c Artist / Album" yields "rock", "940a7d0c" and "Artist / Album".
            catDiscId = Split(ComboBoxDiscs.Text, " ", 3, CompareMethod.Text)

            Dim category As String
            Dim discid As String
            category = catDiscId(0)
            discid = catDiscId(1)

            Dim request As WebRequest = WebRequest.Create("http://freedb.freedb.org/~cddb/cddb.cgi?cmd=cddb+read+" & category & "+" & discid & "&hello=winnmd+notset+winnmd+1.2&proto=5")
            Dim response As WebResponse = request.GetResponse()

            ' A content type shorter than four characters makes Substring throw, which ends in the
            ' Catch below.
            If response.ContentType.Substring(0, 4) <> "text" Then
                MsgBox("Error. Result is not in text format.", MsgBoxStyle.Exclamation, "Access to freedb failed")
                ButtonOK.Enabled = False
                response.Close()
                Exit Sub
            End If

            Dim output, antwort As String
            output = ""


            Dim s As Stream = response.GetResponseStream()
            Dim sr As StreamReader
            'activate code page
            Select Case ComboBoxCodePage.SelectedIndex
                Case 1
                    sr = New StreamReader(s, System.Text.Encoding.GetEncoding(932))
                Case 2
                    sr = New StreamReader(s, System.Text.Encoding.GetEncoding(950))
                Case 3
                    sr = New StreamReader(s, System.Text.Encoding.GetEncoding(936))
                Case Else
                    sr = New StreamReader(s)
            End Select
            Dim i As Integer = 0, tnr As Integer = 0
            Dim pasteString As String = ""
            Dim lvItem As ListViewItem

            ListViewSonglist.Items.Clear()
            TextBoxDiscTitle.Text = ""
            ' The first reply line is the status line and is shown in LabelResult.
            antwort = sr.ReadLine
            LabelResult.Text = antwort

            Dim oldtitle, title As String
            oldtitle = ""
            ' Comparing a string to Nothing with = also matches an empty string, so the loop ends
            ' at end of stream or at the first blank line.
            Do Until antwort = Nothing
                output = output + antwort + vbNewLine
                antwort = sr.ReadLine
                i = i + 1
                ' i reaches 2 only when the third line is read, so the first two lines are never
                ' parsed.
                If i > 1 And Not antwort = Nothing Then
                    If antwort.IndexOf("TTITLE") >= 0 And antwort.IndexOf("=") > 0 Then
                        ButtonOK.Enabled = True
                        ' Consecutive lines with the same key continue one title and are appended
                        ' to its list item and the clipboard text. The title is all after the
                        ' first "=".
                        If antwort.Split("="c)(0) = oldtitle And Not lvItem Is Nothing Then
                            lvItem.Text = lvItem.Text & antwort.Substring(antwort.IndexOf("=") + 1)
                            pasteString = pasteString & antwort.Substring(antwort.IndexOf("=") + 1)
                        Else
                            ' Example: "TTITLE0=Intro" gives item "1: Intro"; a following
                            ' "TTITLE0=duction" takes the branch above and makes it "1:
                            ' Introduction".
                            tnr = tnr + 1
                            title = CStr(tnr) & ": " & antwort.Substring(antwort.IndexOf("=") + 1)
                            pasteString = pasteString & vbNewLine & antwort.Substring(antwort.IndexOf("=") + 1)
                            lvItem = ListViewSonglist.Items.Add(title)
                            titleList.Add(title, lvItem.ToString)
                        End If
                        oldtitle = antwort.Split("="c)(0)
                    End If
                    ' DTITLE pieces are appended without separators, like continued track titles.
                    If antwort.IndexOf("DTITLE=") >= 0 Then
                        pasteString = pasteString & vbNewLine & antwort.Substring(antwort.IndexOf("=") + 1)
                        TextBoxDiscTitle.Text = TextBoxDiscTitle.Text & antwort.Substring(antwort.IndexOf("=") + 1)
                    End If
                End If
            Loop
            response.Close()
            ' The second argument keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(pasteString, True)
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Exclamation, "Access to freedb failed")
            ButtonOK.Enabled = False
        End Try


    End Sub

    Private Sub ComboBoxEncoding_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TimerEncodingTest.Enabled = False
    End Sub

    Private Sub TimerEncodingTest_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEncodingTest.Tick

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FormFreedb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places both buttons 10 pixels below the disc title box.
        ButtonOK.Top = TextBoxDiscTitle.Top + TextBoxDiscTitle.Height + 10
        ButtonCancel.Top = TextBoxDiscTitle.Top + TextBoxDiscTitle.Height + 10
    End Sub

    Private Sub ComboBoxCodePage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCodePage.SelectedIndexChanged
        ' Reuses the disc handler so the current disc is fetched again with the new code page.
        ComboBoxDiscs_SelectedIndexChanged(sender, e)
    End Sub

    Dim enc As Integer = 0

End Class
