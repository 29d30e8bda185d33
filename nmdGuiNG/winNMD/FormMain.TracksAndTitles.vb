' Shows and edits a NetMD disc's title and track list, and converts names between the form's
' Unicode text and the byte form the device calls take. reloadMD clears the list and starts
' readMDtracks on a worker thread. That thread hands each finished row to addTrackItem, and setT1
' fills in the disc title; both marshal onto the UI thread. Names read from the device pass
' through ConvertFromJisToUni. Names written go through getJis (two-byte mode) or
' getJisSingleByte, depending on ComboBoxMultiByte index 1. The form fields curTrack, trackCount,
' free, capa and staticStatusText link the track editor, the status bar and the reload path.
Imports System.Threading.Thread
Imports System.Threading
Imports MDaccess
Imports ClassLibraryMDevents.myTools
Imports System.Text
Imports Microsoft.Win32

Namespace winNMD
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Function getLanguage() As String
        Dim cultures As System.Globalization.CultureInfo() = System.Globalization.CultureInfo.GetCultures(System.Globalization.CultureTypes.InstalledWin32Cultures)
        Return System.Threading.Thread.CurrentThread.CurrentUICulture.Name
    End Function
    ''' <summary>
    ''' Picks the label from the track's codec and its rounded kbit value. For example, codec 13
    ''' with kbit 292 gives "SP", and codec 13 with 146 gives "MONO". Any other codec with 66 gives
    ''' "LP4". A value that matches nothing ends in "?".
    ''' </summary>
    Public Function getMode(ByVal kbit As Integer, ByVal codec As Integer) As String
        If codec = 13 Then
            If kbit = 292 Then
                Return "SP"
            ElseIf kbit = 146 Then
                Return "MONO"
            Else
                Return "SP?"
            End If
        Else
            If kbit = 132 Then
                Return "LP2"
            ElseIf kbit = 66 Then
                Return "LP4"
            Else
                Return "LP?"
            End If
        End If
    End Function

    ' Setzt Titel fuer einzelne Scheiben
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The Finally re-reads the title from the device, so the box always shows what was
        ' actually stored, whether or not the write failed.
        Try
            If ComboBoxMultiByte.SelectedIndex = 1 Then
                md.setDiscNameDB(getJis(TextBoxDiscName.Text))
            Else
                md.setDiscName(getJisSingleByte(TextBoxDiscName.Text))
            End If
        Catch
            MsgBox("Disc title could not be set. Please check length and format of name.", MsgBoxStyle.Exclamation, "Error")
        Finally
            TextBoxDiscName.Text = md.getDiscNameAutoUni()
        End Try
    End Sub

    Private Sub ButtonPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlay.Click
        md.play()
    End Sub

    ''' <summary>
    ''' Counts characters, not bytes: the disc title plus every track name in column 4. It returns
    ''' the sum as text for the status bar.
    ''' </summary>
    Private Function getNamesLength() As String
        Dim res As Integer = 0
        res = res + TextBoxDiscName.Text.Length

        Dim tInd As Integer
        For tInd = 0 To ListViewSongs.Items.Count - 1
            Dim tIte As ListViewItem = ListViewSongs.Items(tInd)
            res = res + tIte.SubItems(4).Text.Length
        Next

        Return res.ToString
    End Function

    ''' <summary>
    ''' ButtonPlay.Enabled acts as the "connected" flag, so a second call does nothing. If
    ''' closeNetMD throws, the method returns before any control changes, leaving the UI in its
    ''' connected state.
    ''' </summary>
    Private Sub disableControls()
        If ButtonPlay.Enabled = True Then
            Try
                md.closeNetMD()
            Catch
                Exit Sub
            End Try

            ButtonPlay.Enabled = False
            ComboBoxMultiByte.Enabled = False
            ButtonStop.Enabled = False
            ButtonPause.Enabled = False
            ButtonBack.Enabled = False
            ButtonNext.Enabled = False
            ButtonREW.Enabled = False
            ButtonFF.Enabled = False
            MenuItem3.Enabled = False
            MenuItem6.Enabled = False
            MenuItem7.Enabled = False
            MenuItem8.Enabled = False
            MenuItem9.Enabled = False
            MenuItemPoweroff.Enabled = False
            MenuItemEject.Enabled = False
            MenuItemOMG.Enabled = False
            ButtonFormat.Enabled = False
            ButtonInvSel.Enabled = False

            TextBoxDiscName.Text = ""
            TextBoxDiscName.Enabled = False
            ListViewSongs.Items.Clear()
            MenuItemGo.MenuItems.Clear()
            ListViewSongs.Enabled = False
            ' Setting curTrack to -1 marks "no track being edited". trackEdit_Leave and the key
            ' handlers test this value.
            curTrack = -1
            trackEdit.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Mirrors disableControls, using the same ButtonPlay flag. The list and the Go menu are not
    ''' refilled here; reloadMD fills them before it calls this method.
    ''' </summary>
    Private Sub enableControls()
        If ButtonPlay.Enabled = False Then
            ButtonPlay.Enabled = True
            ComboBoxMultiByte.Enabled = True
            ButtonStop.Enabled = True
            ButtonPause.Enabled = True
            ButtonBack.Enabled = True
            ButtonNext.Enabled = True
            ButtonREW.Enabled = True
            ButtonFF.Enabled = True
            ButtonFormat.Enabled = True
            ButtonInvSel.Enabled = True
            MenuItem3.Enabled = True
            MenuItem6.Enabled = True
            MenuItem7.Enabled = True
            MenuItem8.Enabled = True
            MenuItem9.Enabled = True
            MenuItemEject.Enabled = True
            MenuItemPoweroff.Enabled = True
            MenuItemOMG.Enabled = True
            TextBoxDiscName.Enabled = True
            ListViewSongs.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Returns True whenever the list has rows, even if a row was already selected. In that case
    ''' the random index is drawn but not used.
    ''' </summary>
    Public Function markRandomOne() As Boolean
        Dim res As Boolean = False
        res = (ListViewSongs.Items.Count > 0)
        If res Then
            Dim generator As New Random
            Dim randomIndex As Integer = generator.Next(ListViewSongs.Items.Count)
            If ListViewSongs.SelectedItems.Count <= 0 Then
                ListViewSongs.Items(randomIndex).Selected = True
            End If
        End If
        Return res
    End Function

    ''' <summary>
    ''' trackIgnore is a 1-based track number, and text replaces that track's stored name in the
    ''' count. For example, with title length 5, names of 10, 8 and 12 characters, and track 2 being
    ''' edited as 6 characters, the result is 5+6+10+12 = 33. A trackIgnore of -1 matches no row, so
    ''' text is added on top of all names.
    ''' </summary>
    Private Function getNamesLengthEx(ByVal text As String, ByVal trackIgnore As Integer) As String
        Dim res As Integer = 0
        res = res + TextBoxDiscName.Text.Length
        res = res + text.Length
        Dim tInd As Integer
        For tInd = 0 To ListViewSongs.Items.Count - 1
            Dim tIte As ListViewItem = ListViewSongs.Items(tInd)
            If tInd + 1 = trackIgnore Then
                'skip
            Else
                res = res + tIte.SubItems(4).Text.Length
            End If
        Next
        Return res.ToString
    End Function
    ''' <summary>
    ''' Index+1 is the track number because addTrackItem appends the menu entries in track order,
    ''' after reloadMD has cleared the menu.
    ''' </summary>
    Private Sub MyMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim clickedItem As System.Windows.Forms.MenuItem = sender
        md.go(clickedItem.Index + 1)
        md.play()
    End Sub
    ''' <summary>
    ''' Re-reads a device name with its code units taken as bytes. Each char is encoded with the
    ''' input code page (1252 by default), and the bytes are decoded with code page 932. This way a
    ''' two-byte sequence held as two chars becomes one Unicode character. The code pages come from
    ''' the registry values that checkCodepage keeps valid, with 1252 and 932 as fallbacks.
    ''' </summary>
    Public Shared Function ConvertFromJisToUni(ByVal t As String) As String
        Dim regSoft As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True).CreateSubKey("Brarinex").CreateSubKey("Win NMD")
        Dim cpIn As Integer
        Dim cpOut As Integer
        Try
            cpIn = CInt(regSoft.GetValue("cpSys1252", 1252))
            cpOut = CInt(regSoft.GetValue("cpSys932", 932))
        Catch
            cpIn = 1252
            cpOut = 932
        End Try
        Dim s_in As Encoding = Encoding.GetEncoding(cpIn)
        Dim s_out As Encoding = Encoding.GetEncoding(cpOut)
        ' バイトシーケンスへの変換
        Dim b As Byte() = s_in.GetBytes(t)
        ' シーケンスの変換
        ConvertFromJisToUni = s_out.GetString(b)
        regSoft.Close()
    End Function
    ''' <summary>
    ''' The inverse of ConvertFromJisToUni, with the two encodings swapped. Text is encoded with
    ''' code page 932, and each resulting byte becomes one char through code page 1252. So one
    ''' Japanese character taking two bytes comes out as two chars, ready for the device's two-byte
    ''' name calls.
    ''' </summary>
    Public Function getJis(ByVal t As String) As String
        Dim regSoft As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True).CreateSubKey("Brarinex").CreateSubKey("Win NMD")
        Dim cpIn As Integer
        Dim cpOut As Integer
        Try
            cpIn = CInt(regSoft.GetValue("cpSys1252", 1252))
            cpOut = CInt(regSoft.GetValue("cpSys932", 932))
        Catch
            cpIn = 1252
            cpOut = 932
        End Try
        Dim s_in As Encoding = Encoding.GetEncoding(cpOut)
        Dim s_out As Encoding = Encoding.GetEncoding(cpIn)
        ' バイトシーケンスへの変換
        Dim b As Byte() = s_in.GetBytes(t)
        ' シーケンスの変換
        getJis = s_out.GetString(b)
        regSoft.Close()
    End Function
    ''' <summary>
    ''' Works in two passes over a copy of the input. The first pass turns each full-width katakana
    ''' in ToChar into the half-width character at the same index in FromChar. The second pass swaps
    ''' each half-width character for a single char code. Any exception returns the input unchanged.
    ''' </summary>
    Public Function getJisSingleByte(ByVal torg As String) As String
        Dim t As String
        t = torg
        Try
            Dim FromChar As String = "ｦｧｨｩｪｫｬｭｮｯｰｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜﾝ"
            Dim ToChar As String = "ヲァィゥェォャュョッーアイウエオカキクケコサシスセソタチツテトナニヌネノハヒフヘホマミムメモヤユヨラリルレロワン"

            Dim i As Integer
            For i = 0 To FromChar.Length - 1
                Dim beFore As Object = FromChar.Substring(i, 1)
                Dim after As Object = ToChar.Substring(i, 1)
                ' Both strings must stay the same length and in the same order. Index i pairs a
                ' full-width character with its half-width partner.
                t = t.Replace(after, beFore)
            Next

            For i = 0 To t.Length - 1
                Dim cw As Object = t.Substring(i, 1)
                Dim j, k As Integer
                For j = 0 To FromChar.Length - 1
                    Dim cw2 As String = FromChar.Substring(j, 1)
                    ' Each half-width character at index j becomes Chr(166 + j), built from the
                    ' ANSI code page. j = 0 (ｦ) gives Chr(166), and the last entry ﾝ (j = 55)
                    ' gives Chr(221).
                    If String.Compare(cw, cw2, True, System.Globalization.CultureInfo.CreateSpecificCulture("ja-JP")) = 0 Then
                        ' The replacement is one char for one char, so the string length stays the
                        ' same and index i stays valid for the rest of the loop.
                        t = t.Substring(0, i) & Chr(145 + j + 21) & t.Substring(i + 1)
                        Exit For
                    End If
                Next
            Next
        Catch
            t = torg
        End Try

        getJisSingleByte = t
    End Function


    ''' <summary>
    ''' readingInThread stops re-entry. DoEvents in the wait loop can run a second click or a Leave
    ''' handler that would start another reload.
    ''' </summary>
    Private Sub reloadMD()
        If readingInThread = True Then
            Exit Sub
        End If
        Trace.WriteLine("reload...")
        Try
            capa = md.getMediaCapacity
            free = md.getBytesAvail
            StatusBar1.Text = myResource.GetString("getnames")
            Dim e As New MDevent
            e.s1 = md.getDiscNameAutoUni
            setT1(Nothing, e)
            ListViewSongs.Items.Clear()
            MenuItemGo.MenuItems.Clear()
            readingInThread = True

            ' Copied into a field before the thread starts, so that readMDtracks does not read a
            ' UI control from the worker thread.
            useMultiByte = (ComboBoxMultiByte.SelectedIndex = 1)

            Me.mdReloadThread = New Thread(AddressOf readMDtracks)
            mdReloadThread.Start()
            ' The UI thread must keep pumping messages while the worker runs. addTrackItem uses
            ' Invoke, which blocks until the UI thread processes the call. A plain Join here would
            ' leave both threads waiting on each other.
            While mdReloadThread.IsAlive
                Application.DoEvents()
            End While
            ' Sizes are bytes rounded to whole megabytes. For example, free = 52428800 shows as
            ' 50.
            staticStatusText = CStr(trackCount) & " " & myResource.GetString("tracks") & ", " & Math.Round(free / 1024 / 1024, 0) & " " & myResource.GetString("mbfree") & ", " & Math.Round(capa / 1024 / 1024, 0) & " " & myResource.GetString("status") & " " & getNamesLength() & ""
            If md.isWriteProtected Then staticStatusText = staticStatusText & " (" & myResource.GetString("writeprotect") & ")" : LabelProtected.Text = myResource.GetString("writeprotect") Else LabelProtected.Text = ""
            StatusBar1.Text = staticStatusText
            enableControls()
        Finally
            ' Cleared in Finally so that a failed device read does not block every later reload.
            readingInThread = False
        End Try
    End Sub

    'schnelles umschalten des mediums
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dontReadNow = True Then Exit Sub
        Trace.WriteLine("try reload")

        reloadMD()
    End Sub

    ''' <summary>
    ''' Writes only when discTitleChanged is set, and the Finally always reloads the stored title
    ''' into the box.
    ''' </summary>
    Private Sub TextBoxDiscName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxDiscName.Leave
        Try
            If discTitleChanged Then
                If ComboBoxMultiByte.SelectedIndex = 1 Then
                    md.setDiscNameDB(getJis(TextBoxDiscName.Text))
                Else
                    md.setDiscName(getJisSingleByte(TextBoxDiscName.Text))
                End If
            End If
        Catch
            MsgBox(myResource.GetString("error4"), MsgBoxStyle.Exclamation, myResource.GetString("error4title"))
        Finally
            TextBoxDiscName.Text = md.getDiscNameAutoUni
        End Try
    End Sub


    Private Sub trackEditKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles trackEdit.KeyPress
        ' Enter commits through the same path as leaving the editor. Escape below discards the
        ' edit by re-reading the stored name from the device.
        If e.KeyChar = Chr(Keys.Enter) Then trackEdit_Leave(Nothing, Nothing)
        If e.KeyChar = Chr(Keys.Escape) Then
            Try : If ComboBoxMultiByte.SelectedIndex = 1 Then
                    ListViewSongs.Items(curTrack - 1).SubItems(4).Text = ConvertFromJisToUni(md.getTrackNameDB(curTrack))
                Else
                    ListViewSongs.Items(curTrack - 1).SubItems(4).Text = ConvertFromJisToUni(md.getTrackName(curTrack))
                End If
                ListViewSongs.Items(curTrack - 1).Selected = True
                ListViewSongs.Items(curTrack - 1).Focused = True
            Finally
                trackEdit.Visible = False
                trackEdit.Text = ""
                ListViewSongs.Focus()
                curTrack = -1
            End Try
        End If
    End Sub

    Private Sub trackEditKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trackEdit.KeyDown
        Dim t As Integer
        ' curTrack is saved first because trackEdit_Leave resets it to -1.
        t = curTrack
        If e.KeyCode = Keys.Up Then
            trackEdit_Leave(Nothing, Nothing)
            ' t is 1-based, so row t-1 is the current row and t-2 is the row above. Up moves only
            ' when t is at least 2. Down moves only when a row t+1 exists.
            If t - 1 - 1 >= 0 Then
                ListViewSongs.Items(t - 1).Selected = False
                ListViewSongs.Items(t - 1 - 1).Selected = True
                ListViewSongs.Items(t - 1 - 1).EnsureVisible()
                ' With the new row selected, the list's double-click handler is called directly to
                ' carry the edit on to that row.
                ListViewSongs_DoubleClick(sender, Nothing)
            Else
                ListViewSongs.Focus()
            End If
        End If
        If e.KeyCode = Keys.Down Then
            trackEdit_Leave(Nothing, Nothing)
            If t + 1 <= ListViewSongs.Items.Count Then
                ListViewSongs.Items(t - 1).Selected = False
                ListViewSongs.Items(t - 1 + 1).Selected = True
                ListViewSongs.Items(t - 1 + 1).EnsureVisible()
                ListViewSongs_DoubleClick(sender, Nothing)
            Else
                ListViewSongs.Focus()
            End If
        End If
    End Sub

    Private Sub trackEditKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trackEdit.KeyUp
        'ignoriert die aktuelle zeile bei der anzeige:
        staticStatusText = CStr(trackCount) & " " & myResource.GetString("tracks") & ", " & Math.Round(free / 1024 / 1024, 0) & " " & myResource.GetString("mbfree") & ", " & Math.Round(capa / 1024 / 1024, 0) & " " & myResource.GetString("status") & " " & getNamesLengthEx(trackEdit.Text, curTrack) & ""
        Timer1_Tick(Nothing, Nothing)
    End Sub
    Private Sub trackEdit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackEdit.Leave
        ' Both tests make a second call harmless. After Enter commits, the editor is hidden and
        ' curTrack is -1, so the Leave event that follows does nothing.
        If trackEdit.Visible And curTrack > 0 Then
            If trackEdit.Text = ListViewSongs.Items(curTrack - 1).SubItems(4).Text Then
                'nix tun =)
            Else
                ListViewSongs.Items(curTrack - 1).SubItems(4).Text = trackEdit.Text
                Try
                    If ComboBoxMultiByte.SelectedIndex = 1 Then
                        md.setTrackNameDB(curTrack, getJis(trackEdit.Text))
                    Else
                        md.setTrackName(curTrack, getJisSingleByte(trackEdit.Text))
                    End If
                Catch
                    ' On failure the editor stays visible, and curTrack keeps its value because of
                    ' the Exit Sub. The user can then correct the text or press Escape. The row
                    ' shows the name still stored on the device.
                    MsgBox("Song title could not be set. Please check length and format of name. Press ESC to cancel.", MsgBoxStyle.Exclamation, "Error")
                    trackEdit.Focus()
                    If ComboBoxMultiByte.SelectedIndex = 1 Then
                        ListViewSongs.Items(curTrack - 1).SubItems(4).Text = ConvertFromJisToUni(md.getTrackNameDB(curTrack))
                    Else
                        ListViewSongs.Items(curTrack - 1).SubItems(4).Text = ConvertFromJisToUni(md.getTrackName(curTrack))
                    End If
                    Exit Sub
                End Try
                ' After a successful write, the row is re-read from the device so it shows the
                ' name as actually stored, not as typed.
                buildTitleMenu()
                If ComboBoxMultiByte.SelectedIndex = 1 Then
                    ListViewSongs.Items(curTrack - 1).SubItems(4).Text = ConvertFromJisToUni(md.getTrackNameDB(curTrack))
                Else
                    ListViewSongs.Items(curTrack - 1).SubItems(4).Text = ConvertFromJisToUni(md.getTrackName(curTrack))
                End If
            End If
            curTrack = -1
            trackEdit.Visible = False

            staticStatusText = CStr(trackCount) & " " & myResource.GetString("tracks") & ", " & Math.Round(free / 1024 / 1024, 0) & " " & myResource.GetString("mbfree") & ", " & Math.Round(capa / 1024 / 1024, 0) & " " & myResource.GetString("status") & " " & getNamesLength() & ""
            Timer1_Tick(Nothing, Nothing)
        End If
    End Sub

    Private Sub ButtonFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFormat.Click
        Try
            ' An exception from the write check is treated like a failed check, and the format is
            ' not started.
            If checkWriteNotOK() Then
                Exit Sub
            End If
        Catch
            Exit Sub
        End Try
        If MsgBox(myResource.GetString("formatDisc"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, myResource.GetString("formatDiscTitle")) = MsgBoxResult.Yes Then
            md.format()
            ' Reloads through the button handler, so the dontReadNow test still applies.
            Button12_Click(Nothing, Nothing)
        End If
    End Sub

    Private Function get00(ByVal s As String) As String
        ' Pads only a single character. For example, "7" becomes "07", while "" and "123" are
        ' returned as they are.
        If s.Length = 1 Then get00 = "0" & s Else get00 = s
    End Function

    ''' <summary>
    ''' Each code page is tested by building its Encoding. If either one cannot be built, both are
    ''' reset to 1252 and 932. The values are always written back, so missing entries get created.
    ''' Any registry failure is swallowed.
    ''' </summary>
    Private Sub checkCodepage()
        'checks the codepage-registry-entry and fixes them if corrupt
        Try
            Dim regSoft As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True).CreateSubKey("Brarinex").CreateSubKey("Win NMD")
            Dim cpIn As Integer
            Dim cpOut As Integer
            Try
                cpIn = CInt(regSoft.GetValue("cpSys1252", 1252))
                cpOut = CInt(regSoft.GetValue("cpSys932", 932))
            Catch
                cpIn = 1252
                cpOut = 932
            End Try
            Try
                Dim s_in As Encoding = Encoding.GetEncoding(cpIn)
                Dim s_out As Encoding = Encoding.GetEncoding(cpOut)
            Catch
                regSoft.SetValue("cpSys1252", 1252)
                regSoft.SetValue("cpSys932", 932)
                cpIn = 1252
                cpOut = 932
            End Try
            regSoft.SetValue("cpSys1252", cpIn)
            regSoft.SetValue("cpSys932", cpOut)
            regSoft.Close()

        Catch
        End Try
    End Sub

    Public Sub setT1(ByVal sender As Object, ByVal e As MDevent) Implements MainFormMessageInterface.setT1
        ' Called from the worker context as well. On another thread it re-enters itself through
        ' Invoke with the same sender and event.
        If Me.InvokeRequired = False Then
            TextBoxDiscName.Text = e.s1
        Else
            Dim d As New setT1Handler(AddressOf Me.setT1)
            Dim args(1) As Object
            args(0) = sender
            args(1) = e
            Me.Invoke(d, args)
        End If
    End Sub

    ''' <summary>
    ''' Runs on mdReloadThread and reads the device through TMD.Instance rather than the form's md.
    ''' Each track property that fails gets its own fallback: name "- err -", size and length -1,
    ''' mode "- err -", protection 0. One bad track therefore still yields a row. An exception
    ''' outside these blocks, such as from getTrackCount, ends the loop silently with only some rows
    ''' added.
    ''' </summary>
    Public Sub readMDtracks()
        Dim localMD As TMD = TMD.Instance
        Trace.WriteLine("readMDtracks")

        Try
            trackCount = localMD.getTrackCount
            Dim tI As Integer
            For tI = 1 To trackCount
                Dim trackName As String
                Try
                    If useMultiByte Then
                        trackName = ConvertFromJisToUni(localMD.getTrackNameDB(tI))
                    Else
                        trackName = ConvertFromJisToUni(localMD.getTrackName(tI))
                    End If
                Catch 'copy-protected
                    trackName = "- err -"
                End Try

                Dim trackSize As Integer
                Try
                    trackSize = localMD.getTrackSize(tI)
                Catch
                    trackSize = -1
                End Try
                Dim trackLength As Integer
                Try
                    trackLength = localMD.getTrackLength(tI)
                Catch
                    trackLength = -1
                End Try

                ' The column order matters: 0 number, 1 blank, 2 size in KiB, 3 time, 4 name, 5
                ' mode and kbit, 6 protection mark. Other methods here read columns 3 and 4 by
                ' index.
                Dim trackItem As New ListViewItem(tI.ToString)
                trackItem.SubItems.Add("")
                trackItem.SubItems.Add((Math.Round(trackSize / 1024)).ToString)
                trackItem.SubItems.Add(getTime(trackLength))
                trackItem.SubItems.Add(trackName)

                Dim trackCodec As Integer
                Dim kbit As Integer
                Dim mdtype As String
                Try
                    ' The bit rate is divided to kbit and rounded by CInt. For example, 292000
                    ' gives 292, which with codec 13 shows as "SP, 292".
                    kbit = CInt(localMD.getTrackBitRate(tI) / 1000)
                    trackCodec = localMD.getTrackCodec(tI)
                    mdtype = getMode(kbit, trackCodec)
                    trackItem.SubItems.Add(mdtype & ", " & kbit.ToString)
                Catch
                    trackItem.SubItems.Add("- err -")
                End Try

                Dim trackProtect As Integer
                Try
                    trackProtect = localMD.getTrackProtection(tI)
                Catch
                    trackProtect = 0
                End Try

                ' Only the value 1 shows the mark. Any other value, including the fallback 0,
                ' leaves the column blank.
                If trackProtect = 1 Then
                    trackItem.SubItems.Add("§")
                Else
                    trackItem.SubItems.Add("")
                End If
                addTrackItem(Me, trackItem)
            Next
        Catch
        End Try
    End Sub

    'wird von mdReloadThread aufgerufen, nun in den ListControls
    'anzeigen und sicher sein, dass es auch im richtigen thread geschieht!
    Public Sub addTrackItem(ByVal sender As Object, ByVal trackItem As ListViewItem)
        ' Besides the row, it adds a matching Go-menu entry such as "3: name (time)". It also
        ' updates the progress percentage; for example, 3 of 8 tracks gives CInt(37.5) = 38.
        If Me.InvokeRequired = False Then
            ListViewSongs.Items.Add(trackItem)
            MenuItemGo.MenuItems.Add(trackItem.Text & ": " & trackItem.SubItems(4).Text & " (" & trackItem.SubItems(3).Text & ")", New System.EventHandler(AddressOf MyMenuItem_Click))
            Dim doneP As Integer = CInt(ListViewSongs.Items.Count / trackCount * 100)
            StatusBar1.Text = myResource.GetString("getnames") & " " & CStr(doneP) & "%"
        Else
            Dim d As New addTrackInfoHandler(AddressOf Me.addTrackItem)
            Dim args(1) As Object
            args(0) = sender
            args(1) = trackItem
            Me.Invoke(d, args)
        End If
    End Sub

End Class
End Namespace
