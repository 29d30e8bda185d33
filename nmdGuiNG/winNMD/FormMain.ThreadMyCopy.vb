' Names, tags and describes tracks copied from an MD device, using the device object, track
' collection, MP3 flag and format string that the constructor stores. getFileName expands a
' file-name template, calling getTime, ensureLength, getKBIT and getMode on values read from md
' and then replacing characters that Windows forbids in file names. getTrackName and
' getTrackArtist split one stored title into song and artist. addTag appends an ID3v1 block to the
' .mp3 file, so it belongs after the audio is written.
Imports ClassLibraryMDevents.mdClasses
Imports System.Data.SqlClient
Imports MDaccess.myTools
Imports freedb
Namespace winNMD
Partial Public Class FormMain
    Partial Public Class ThreadMyCopy

        Private mixer As Object = New mymix()
        Public form As FormMain

        ''' <summary>
        ''' Builds a run of i NUL characters, or an empty string when i is zero or negative; the tag
        ''' writer appends it to pad fixed-width fields.
        ''' </summary>
        Private Function getChars(ByVal i As Int32) As String
            Dim result As String = ""
            While i > 0
                result += Chr(0)
                i = i - 1
            End While
            getChars = result
        End Function

        Private Sub addTag(ByVal fileName As String, ByVal trackName As String, ByVal trackArtist As String, ByVal album As String, ByVal trackN As Integer)
            ' Opens in append mode with code page 1252, one byte per character, so the tag follows
            ' the audio and its widths are byte counts: 3 + 30 + 30 + 30 + 4 + 29 + 1 + 1 = 128
            ' bytes, the ID3v1 block size.
            Dim sw As New System.IO.StreamWriter(fileName + ".mp3", True, System.Text.Encoding.GetEncoding(1252))
            Dim c As Char
            Dim tmp As String = "TAG     "
            sw.Write(tmp.ToCharArray(0, 3))
            trackName = trackName.Trim
            trackArtist = trackArtist.Trim
            album = album.Trim

            ' Appending 35 NULs and then taking 30 characters pads short values and cuts long
            ' ones, so a 12-character title gets 18 trailing NULs.
            trackName += getChars(35)
            trackArtist += getChars(35)
            album += getChars(30)
            sw.Write(trackName.ToCharArray(0, 30))
            sw.Write(trackArtist.ToCharArray(0, 30))
            sw.Write(album.ToCharArray(0, 30))
            tmp = "        "
            sw.Write(tmp.ToCharArray(0, 4))
            tmp = "recorded from MD"
            tmp += getChars(35)
            sw.Write(tmp.ToCharArray(0, 29))
            ' The 16-character comment padded to 29 ends in a NUL, which ID3v1.1 needs before the
            ' track byte; Mod 255 keeps the number in one byte, so 12 stays 12 and 256 becomes 1.
            ' The last zero fills the genre byte.
            c = Chr(trackN Mod 255)
            sw.Write(c)
            c = Chr(0)
            sw.Write(c)
            sw.Close()
        End Sub


        ''' <summary>
        ''' Only stores its arguments; nothing is read from the device here.
        ''' </summary>
        Public Sub New(ByVal mdL As MDaccess.TMD, ByVal toCopyL As Collection, ByVal createMP3 As Boolean, ByVal formatL As String)
            mp3 = createMP3
            toCopy = toCopyL
            md = mdL
            format = formatL
        End Sub


        ''' <summary>
        ''' Divides size in bytes by length in milliseconds into kbit/s, and kbitP is ten times
        ''' that. A 1,000,000-byte track of 27,397 ms gives 8000 / 27.397 = 292. A zero length makes
        ''' the quotient infinite, and the Integer conversion throws.
        ''' </summary>
        Private Function getKBIT(ByVal size As Integer, ByVal length As Integer) As String
            Dim kbit As Integer
            Dim kbitP As Integer
            Dim mode As String = "?"

            kbit = size * 8 / 1000 / (length / 1000)
            kbitP = size * 8 / 1000 / (length / 1000) * 10
            ' The 73 case and the 1461 to 1469 kbitP band are scaled by 192/212, so 73 becomes 66
            ' and 146 becomes 132; other rates come back unchanged.
            Select Case kbit
                Case 73
                    mode = "LP4"
                    kbit = kbit * 192 / 212
                Case 292
                    mode = "SP"
            End Select
            If kbitP <= 1460 And kbitP > 1400 Then
                mode = "MONO"
            End If
            If kbitP > 1460 And kbitP < 1470 Then
                mode = "SP2"
                kbit = kbit * 192 / 212
            End If
            getKBIT = kbit.ToString()
        End Function


        ''' <summary>
        ''' Gives minutes and zero-padded seconds, so 185500 ms is 185.5 s and gives "3:05".
        ''' </summary>
        Private Function getTime(ByVal ms As Integer) As String
            Dim seconds As Double
            seconds = ms / 1000
            getTime = Math.Floor(seconds / 60).ToString & ":" & get00(CStr(Math.Floor(seconds Mod 60)))
        End Function

        ''' <summary>
        ''' Codec 13 is matched against 292 and 146 kbit/s, any other codec against 132 and 66; a
        ''' rate that matches none gives "SP?" or "LP?".
        ''' </summary>
        Function getMode(ByVal kbit As Integer, ByVal codec As Integer) As String
            If codec = 13 Then
                If kbit = 292 Then
                    getMode = "SP"
                ElseIf kbit = 146 Then
                    getMode = "MONO"
                Else
                    getMode = "SP?"
                End If
            Else
                If kbit = 132 Then
                    getMode = "LP2"
                ElseIf kbit = 66 Then
                    getMode = "LP4"
                Else
                    getMode = "LP?"
                End If
            End If
        End Function


        ''' <summary>
        ''' Left-pads until the length reaches l and leaves longer strings as they are, so ("7", 3,
        ''' "0") gives "007" and ("1234", 3, "0") gives "1234".
        ''' </summary>
        Private Function ensureLength(ByVal s As String, ByVal l As Integer, ByVal fill As String) As String
            While s.Length < l
                s = fill + s
            End While
            ensureLength = s
        End Function

        ''' <summary>
        ''' After "&gt;&gt;" is folded to "&gt;", the name splits at the first "&gt;" or at a single
        ''' "-". The song is the text before a "&gt;" and after a "-", so "Song&gt;Artist" and
        ''' "Artist-Song" give "Song". A separator at position 0 does not split the name.
        ''' </summary>
        Function getTrackName(ByVal track As Integer) As String
            Dim name As String
            Dim artist As String

            name = ConvertFromJisToUni(md.getTrackName(track))
            ' Folding first keeps "Song>>Artist" from leaving a leading ">" on the artist.
            name = name.Replace(">>", ">")

            If name.IndexOf(">") > 0 Then

                artist = name.Substring(name.IndexOf(">") + 1)
                name = name.Substring(0, name.IndexOf(">"))
            ElseIf name.LastIndexOf("-") > 0 And name.IndexOf("-") = name.LastIndexOf("-") Then
                Dim fullName As String = name
                name = name.Substring(name.IndexOf("-") + 1)
                artist = fullName.Substring(0, fullName.IndexOf("-"))
            Else
                artist = ""
            End If
            getTrackName = name
        End Function
        ''' <summary>
        ''' Uses the same split as getTrackName but returns the other part, the artist, or "" when
        ''' there is none.
        ''' </summary>
        Function getTrackArtist(ByVal track As Integer) As String
            Dim name As String
            Dim artist As String

            name = ConvertFromJisToUni(md.getTrackName(track))
            name = name.Replace(">>", ">")

            If name.IndexOf(">") > 0 Then
                artist = name.Substring(name.IndexOf(">") + 1)
                name = name.Substring(0, name.IndexOf(">"))
            ElseIf name.LastIndexOf("-") > 0 And name.IndexOf("-") = name.LastIndexOf("-") Then
                Dim fullName As String = name
                name = name.Substring(name.IndexOf("-") + 1)
                artist = fullName.Substring(0, fullName.IndexOf("-"))
            Else
                artist = ""
            End If

            getTrackArtist = artist
        End Function


        ''' <summary>
        ''' Pads to two characters, so "" gives "00" and "5" gives "05"; longer strings are
        ''' unchanged.
        ''' </summary>
        Public Function get00(ByVal s As String) As String
            If s.Length < 1 Then
                s = "0"
            End If

            If s.Length < 2 Then
                s = "0" & s
            End If
            get00 = s
        End Function


        ''' <summary>
        ''' Keeps the text after the last backslash; a backslash only at position 0 is not counted,
        ''' so "\a.wav" comes back whole.
        ''' </summary>
        Public Function stripPathName(ByVal filename As String) As String

            If filename.LastIndexOf("\") > 0 Then
                stripPathName = filename.Substring(filename.LastIndexOf("\") + 1)
            Else
                stripPathName = filename
            End If

        End Function


        Private Function getFileName(ByVal fileName As String, ByVal track As Integer, ByVal lasttrack As Integer) As String

            ' One pass when a marker or forbidden character stands after position 0; markers
            ' brought in by a track name or album stay as they are.
            If fileName.IndexOf("%TT") > 0 Or fileName.IndexOf("%T") > 0 Or fileName.IndexOf("%LT") > 0 Or fileName.IndexOf("%N") > 0 Or fileName.IndexOf("%NN") > 0 Or fileName.IndexOf("%NNN") > 0 Or fileName.IndexOf("%BIT") > 0 Or fileName.IndexOf("%MODE") > 0 Or fileName.IndexOf("%D") > 0 _
                  Or fileName.IndexOf("/") > 0 Or fileName.IndexOf("*") > 0 Or fileName.IndexOf("?") > 0 _
                  Or fileName.IndexOf("""") > 0 Or fileName.IndexOf("<") > 0 Or fileName.IndexOf(">") > 0 Then
                ' This tests for "TT" without the percent sign, so any "TT" after position 0 costs
                ' a length read even when only "%TT" is replaced; 185500 ms becomes "3m05s".
                If fileName.IndexOf("TT") > 0 Then
                    Dim time As String = getTime(md.getTrackLength(track))
                    time = time.Replace(":", "m") & "s"
                    fileName = fileName.Replace("%TT", time)
                End If
                ' Longer markers go first, or "%N" would turn "%NNN" for track 7 into "7NN"
                ' instead of "007"; "%TT" is likewise handled before "%T".
                fileName = fileName.Replace("%NNN", ensureLength(track.ToString(), 3, "0"))
                fileName = fileName.Replace("%NN", ensureLength(track.ToString(), 2, "0"))
                fileName = fileName.Replace("%N", track.ToString())
                fileName = fileName.Replace("%LT", lasttrack.ToString)
                fileName = fileName.Replace("%D", album)
                ' Index 1 selects the name from getTrackNameDB. Backslash and colon in the name
                ' become "_" here because the passes below leave them alone, so the template's own
                ' folders and drive letter survive.
                If myMainForm.ComboBoxMultiByte.SelectedIndex = 1 Then
                    fileName = fileName.Replace("%T", ConvertFromJisToUni(md.getTrackNameDB(track)).Replace("\", "_").Replace(":", "_"))
                Else
                    fileName = fileName.Replace("%T", ConvertFromJisToUni(md.getTrackName(track)).Replace("\", "_").Replace(":", "_"))
                End If
                If fileName.IndexOf("%BIT") > 0 Then
                    fileName = fileName.Replace("%BIT", getKBIT(md.getTrackSize(track), md.getTrackLength(track)))
                End If
                If fileName.IndexOf("%MODE") > 0 Then
                    Dim codec As Integer
                    Dim kbit As Integer

                    ' The bit rate is divided by 1000, so 292000 with codec 13 gives "SP".
                    kbit = md.getTrackBitRate(track) / 1000
                    codec = md.getTrackCodec(track)
                    fileName = fileName.Replace("%MODE", getMode(kbit, codec))
                End If
                ' "|" is replaced too, but on its own it does not start this pass.
                fileName = fileName.Replace("/", "_")
                fileName = fileName.Replace(">", "_")
                fileName = fileName.Replace("<", "_")
                fileName = fileName.Replace("*", "_")
                fileName = fileName.Replace("?", "_")
                fileName = fileName.Replace("""", "_")
                fileName = fileName.Replace("|", "_")
            End If

            getFileName = fileName

        End Function

    End Class

End Class
End Namespace
