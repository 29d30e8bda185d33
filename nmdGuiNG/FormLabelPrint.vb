''' <summary>
''' Builds a disc label from the shared MDaccess.TMD instance, lets the user edit the title and
''' track list in two text boxes, and draws or prints both into a fixed rectangle measured in
''' millimetres when printing. Reload copies the disc name and the formatted track lines into the
''' boxes, and every drawing routine reads the boxes, not the fields. sliderValue splits the space
''' rectangle into a title band and a song band. drawTitle stores its measured height in
''' titleHeight, and the song rectangle is computed from that value, so the title must be drawn
''' before the songs. The GotFocus and LostFocus handlers record which box is active, so the
''' toolbar's alignment buttons change the StringFormat and TextAlign of that box only.
''' </summary>
Public Class FormLabelPrint

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Filled by reloadContent and then copied into TextBox1; nothing in the drawing code reads
    ''' this field.
    ''' </summary>
    Private mdtitle As String

    ''' <summary>
    ''' Starting size for drawTitle and drawSongList. Those routines shrink new Font objects and
    ''' leave these fields unchanged; only the font dialog replaces titleFont.
    ''' </summary>
    Private titleFont As New Font(FontFamily.GenericSerif, 14, FontStyle.Italic)
    Private songFont As New Font(FontFamily.GenericSansSerif, 10, FontStyle.Regular)
    Private titleBrush As New SolidBrush(Color.Black)
    Private songBrush As New SolidBrush(Color.Black)

    Private mdsongs As String

    ''' <summary>
    ''' Each format is passed to both MeasureString and DrawString, so the fit test measures the
    ''' same alignment that is then drawn.
    ''' </summary>
    Private stringFormatTitle As New StringFormat()
    Private stringFormatSongs As New StringFormat()

    ''' <summary>
    ''' Fraction of the space rectangle's height reserved for the title. With the 51.5 tall space
    ''' rectangle, 0.2 gives a 10.3 title band.
    ''' </summary>
    Private sliderValue As Double = 0.2 'percentage (0..1)
    ''' <summary>
    ''' Used only on the non-print path of paintLabel, where the page unit is pixels. One label unit
    ''' then covers 4 pixels.
    ''' </summary>
    Private scaleF As Double = 4
    Private sliderMove As Boolean = False

    ''' <summary>
    ''' reloadContent does nothing until the Reload button has set this flag.
    ''' </summary>
    Private loaded As Boolean = False

    Private titleFocus As Boolean = False
    Private songFocus As Boolean = False

    ''' <summary>
    ''' Holds the height measured on the last successful drawTitle. If drawTitle returns early, the
    ''' previous value (at first -1) goes into the song rectangle.
    ''' </summary>
    Private titleHeight As Double = -1

    ''' <summary>
    ''' reloadContent and getSongLength query this shared instance with track numbers 1 to
    ''' getTrackCount.
    ''' </summary>
    Public md As MDaccess.TMD = MDaccess.TMD.Instance

    Public Function getSongNum(ByVal i As Integer) As String
        If CheckBoxInclNumber.Checked Then
            Return i.ToString() & ". "
        Else
            Return ""
        End If
    End Function


    ''' <summary>
    ''' Pads a one-character string to two. Callers pass a Math.Floor result that converts
    ''' implicitly to text, so 5 becomes "5" and then "05".
    ''' </summary>
    Private Function get00(ByVal s As String) As String
        If s.Length = 1 Then
            Return "0" & s
        End If
        Return s
    End Function

    Private Function getTime(ByVal milliseconds As Integer) As String
        ' For 65000 this gives 65 s, shown as "1:05".
        Dim sec As Double = milliseconds / 1000
        ' Minutes are not padded and not wrapped into hours: 3725000 ms gives 62 minutes and 5 s,
        ' shown as "62:05".
        Return Math.Floor(sec / 60).ToString() & ":" & get00(Math.Floor(sec Mod 60))
    End Function

    ''' <summary>
    ''' Returns a suffix such as " (1:05)" when the time checkbox is ticked; md supplies the length
    ''' in milliseconds.
    ''' </summary>
    Public Function getSongLength(ByVal i As Integer) As String
        If CheckBoxInclTime.Checked Then
            Return " (" & getTime(md.getTrackLength(i)) & ")"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Re-reads the disc and rebuilds the text for both boxes, replacing anything the user typed in
    ''' them.
    ''' </summary>
    Public Sub reloadContent()
        If Not loaded Then
            Exit Sub
        End If

        mdtitle = md.getDiscNameAutoUni()

        Dim trCnt As Integer = md.getTrackCount()
        mdsongs = ""
        If trCnt > 0 Then
            ' Every track except the last gets a separator. With three tracks and numbering on,
            ' the result is "1. A", "2. B", "3. C" on separate CRLF lines, or "1. A, 2. B, 3. C"
            ' when flow is checked. No tracks gives an empty string.
            For i As Integer = 1 To trCnt
                If i < trCnt Then
                    If Not CheckBoxFlow.Checked Then
                        mdsongs &= getSongNum(i) & md.getTrackNameAutoUni(i) & getSongLength(i) & vbCrLf
                    Else
                        mdsongs &= getSongNum(i) & md.getTrackNameAutoUni(i) & getSongLength(i) & ", "
                    End If
                Else
                    mdsongs &= getSongNum(i) & md.getTrackNameAutoUni(i) & getSongLength(i)
                End If
            Next
        Else
            mdsongs = ""
        End If

        ' The text boxes receive a copy of the text, which the user may edit. Drawing reads the boxes.
        TextBox1.Text = mdtitle
        TextBox2.Text = mdsongs

    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        If e.Button Is ToolBarButtonDiscTitle Then
            FontDialogTitle.FontMustExist = True
            FontDialogTitle.ShowColor = True
            FontDialogTitle.ScriptsOnly = True 'only "Western" ?
            FontDialogTitle.ShowEffects = False

            FontDialogTitle.Font = titleFont
            FontDialogTitle.Color = titleBrush.Color

            If FontDialogTitle.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                ' The dialog's chosen font becomes a new Font object. The brush instance is kept
                ' and only its colour changes.
                titleFont = New Font(FontDialogTitle.Font, FontDialogTitle.Font.Style)
                titleBrush.Color = FontDialogTitle.Color
            End If
        End If

        ' Runs on every toolbar click, so Reload, the font button, or any other button also clears
        ' the pushed look. Only an alignment click while a box has focus sets one again.
        ToolBarButton1left.Pushed = False
        ToolBarButton2center.Pushed = False
        ToolBarButton3right.Pushed = False
        If e.Button Is ToolBarButton1left Then
            ' The alignment goes to each box whose focus flag is set. If neither flag is set, the
            ' click changes nothing except clearing the buttons.
            If titleFocus Then
                stringFormatTitle.Alignment = StringAlignment.Near
                TextBox1.TextAlign = HorizontalAlignment.Left
                ToolBarButton1left.Pushed = True
            End If
            If songFocus Then
                stringFormatSongs.Alignment = StringAlignment.Near
                TextBox2.TextAlign = HorizontalAlignment.Left
                ToolBarButton1left.Pushed = True
            End If
        End If
        If e.Button Is ToolBarButton2center Then
            If titleFocus Then
                stringFormatTitle.Alignment = StringAlignment.Center
                TextBox1.TextAlign = HorizontalAlignment.Center
                ToolBarButton2center.Pushed = True
            End If
            If songFocus Then
                stringFormatSongs.Alignment = StringAlignment.Center
                TextBox2.TextAlign = HorizontalAlignment.Center
                ToolBarButton2center.Pushed = True
            End If
        End If
        If e.Button Is ToolBarButton3right Then
            If titleFocus Then
                TextBox1.TextAlign = HorizontalAlignment.Right
                stringFormatTitle.Alignment = StringAlignment.Far
                ToolBarButton3right.Pushed = True
            End If
            If songFocus Then
                TextBox2.TextAlign = HorizontalAlignment.Right
                stringFormatSongs.Alignment = StringAlignment.Far
                ToolBarButton3right.Pushed = True
            End If
        End If

        If e.Button Is ToolBarButtonReload Then
            ' Set before the call, because reloadContent exits while this flag is false.
            loaded = True
            reloadContent()
        End If


    End Sub

    Private Function getSliderRect(ByVal rSpace As RectangleF) As RectangleF
        ' Gives a 3 by 1.5 marker at the left edge of the band boundary. With top 9, height 51.5
        ' and slider 0.2, its top is 9 + 10.3 - 0.5 = 18.8.
        Dim r As New RectangleF(rSpace.Left, rSpace.Height * sliderValue + rSpace.Top - 0.5, 3, 1.5)
        Return r
    End Function

    Private Function getLabelRect() As RectangleF
        ' The label's outer rectangle in page units; in millimetres on paper, because the print
        ' paths set that page unit.
        Dim r As New RectangleF(5, 8.5, 35, 52.5)
        Return r
    End Function

    Private Function getSpaceRect() As RectangleF
        Dim r As RectangleF = getLabelRect()
        ' Insets the label by 0.5 on each side, giving (5.5, 9, 34, 51.5).
        Dim r2 As New RectangleF(r.Left + 0.5, r.Top + 0.5, r.Width - 1, r.Height - 1)
        Return r2
    End Function

    Private Sub drawSlider(ByVal r As RectangleF, ByVal g As Graphics)
        Dim outerRect As RectangleF = getSliderRect(r)
        ' Filling black and then this smaller white rectangle leaves a 0.5 wide black border.
        Dim innerRect As New RectangleF(outerRect.Left + 0.5, outerRect.Top + 0.5, outerRect.Width - 1, outerRect.Height - 1)
        g.FillRectangle(Brushes.Black, outerRect)
        g.FillRectangle(Brushes.White, innerRect)
    End Sub

    Private Sub drawTitle(ByVal r As RectangleF, ByVal g As Graphics)
        ' Shrinks the font in 0.1 pt steps until the text fits, or the size reaches 2, then draws
        ' it and stores the measured height in titleHeight. And binds tighter than Or, so the 2 pt
        ' floor ends the loop even when the text still overflows.
        Dim title As String = TextBox1.Text
        If title Is Nothing Then
            Exit Sub
        End If

        Dim fontToUse As Font = titleFont
        While True
            Dim chars As Integer
            Dim lines As Integer
            ' With a layout size given, chars counts the characters that fit. A count below the
            ' text length means the wrapped text overflowed the height even if the measured size
            ' looks small.
            Dim sizef As SizeF = g.MeasureString(title, fontToUse, New SizeF(r.Width, r.Height), stringFormatTitle, chars, lines)
            ' The comparisons are strict, so text that exactly fills the rectangle still shrinks
            ' one more step.
            If sizef.Width < r.Width And sizef.Height < r.Height And chars >= title.Length Or fontToUse.Size <= 2 Then
                g.DrawString(title, fontToUse, titleBrush, r, stringFormatTitle)
                titleHeight = sizef.Height
                Exit Sub
            End If
            ' Each pass builds a new font 0.1 pt smaller. Starting from 14 pt, that is about 120
            ' passes before the 2 pt floor.
            fontToUse = New Font(fontToUse.FontFamily, fontToUse.Size - 0.1F, titleFont.Style)
        End While
    End Sub

    ' Draw string to fit with given rectangle
    Private Sub drawSongList(ByVal r As RectangleF, ByVal g As Graphics)
        Dim songs As String = TextBox2.Text
        If songs Is Nothing Then
            Exit Sub
        End If

        Dim fontToUse As Font = songFont
        While True
            Dim chars As Integer
            Dim lines As Integer
            ' Uses the same fit test as drawTitle, including the 2 pt floor, but does not record
            ' the drawn height.
            Dim sizef As SizeF = g.MeasureString(songs, fontToUse, New SizeF(r.Width, r.Height), stringFormatSongs, chars, lines)
            If sizef.Width < r.Width And sizef.Height < r.Height And chars >= songs.Length Or fontToUse.Size <= 2 Then
                g.DrawString(songs, fontToUse, songBrush, r, stringFormatSongs)
                Exit Sub
            End If
            fontToUse = New Font(fontToUse.FontFamily, fontToUse.Size - 0.1F, songFont.Style)
        End While
    End Sub

    ''' <summary>
    ''' The print flag chooses millimetres or scaled pixels. The frame flag, when printing, chooses
    ''' between the picture with a white label and the text alone.
    ''' </summary>
    Private Sub paintLabel(ByVal g As Graphics, ByVal print As Boolean, ByVal frame As Boolean)

        If print Then
            g.PageUnit = GraphicsUnit.Millimeter
        Else
            g.PageUnit = GraphicsUnit.Pixel
            g.PageScale = scaleF
        End If

        Dim r As RectangleF
        r = getSpaceRect()

        Dim rTitle As RectangleF

        ' With the defaults this is 0.2 × 51.5 = 10.3.
        Dim heightTitle As Double = sliderValue * r.Height
        rTitle = New RectangleF(r.Left, r.Top, r.Width, heightTitle)

        Dim rSongs As RectangleF

        ' The picture and white label are drawn when printing with a frame, and always on screen.
        If frame Or Not print Then
            g.DrawImage(ImageListMD.Images(0), New RectangleF(0, 0, 71, 68), New RectangleF(0, 0, ImageListMD.Images(0).Width, ImageListMD.Images(0).Height), GraphicsUnit.Pixel)
            g.FillRectangle(Brushes.White, getLabelRect())
        End If

        ' Text is drawn when printing without a frame, and always on screen. Printing with a frame
        ' therefore gives the picture only.
        If Not frame Or Not print Then

            If print Then
                g.FillRectangle(New SolidBrush(ColorTranslator.FromHtml("#FEFEFE")), getLabelRect())
            End If

            drawTitle(rTitle, g)


            ' rTitle.Height equals heightTitle up to rounding, so these terms cancel. The songs
            ' start directly below the measured title, not at the slider boundary: with
            ' titleHeight 6 the top is 15 and the height is 45.5.
            rSongs = New RectangleF(r.Left, r.Top + heightTitle - rTitle.Height + titleHeight, r.Width, r.Height - heightTitle + rTitle.Height - titleHeight)

            drawSongList(rSongs, g)

        End If

    End Sub

    ''' <summary>
    ''' When the values are equal, both helpers return b.
    ''' </summary>
    Private Function max2(ByVal a As Double, ByVal b As Double) As Double
        If a > b Then
            Return a
        Else
            Return b
        End If
    End Function

    Private Function min2(ByVal a As Double, ByVal b As Double) As Double
        If a < b Then
            Return a
        Else
            Return b
        End If
    End Function

    Private Sub ButtonPrintLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPrintLabel.Click
        ' Print sends the page straight to the PrintDocument's default settings; no dialog is
        ' shown here.
        Dim printDoc As New System.Drawing.Printing.PrintDocument()
        printDoc.DocumentName = "MD Label (win nmd)"
        AddHandler printDoc.PrintPage, AddressOf printMDlabel2
        printDoc.Print()
    End Sub

    ''' <summary>
    ''' Handler for the placement guide page. It prints the title and the song list
    ''' text, with no disc picture.
    ''' </summary>
    Private Sub printMDlabel1(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Each handler prints a single page.
        ev.HasMorePages = False

        Dim g As Graphics = ev.Graphics

        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        g.SmoothingMode = Drawing2D.SmoothingMode.None

        ' Uses millimetres, so the same rectangle numbers as paintLabel apply on paper.
        g.PageUnit = GraphicsUnit.Millimeter

        Dim r As RectangleF
        r = getSpaceRect()

        Dim rTitle As RectangleF
        Dim rSongs As RectangleF

        Dim heightTitle As Double = sliderValue * r.Height
        rTitle = New RectangleF(r.Left, r.Top, r.Width, heightTitle)

        ' Must run before rSongs is built, because that rectangle reads titleHeight.
        drawTitle(rTitle, g)

        rSongs = New RectangleF(r.Left, r.Top + heightTitle - rTitle.Height + titleHeight, r.Width, r.Height - heightTitle + rTitle.Height - titleHeight)

        Dim songs As String = TextBox2.Text
        If songs Is Nothing Then
            Exit Sub
        End If

        Dim font As Font = songFont

        ' These flags stay on the shared format and affect later drawSongList calls.
        stringFormatSongs.FormatFlags = StringFormatFlags.NoClip Or StringFormatFlags.LineLimit

        ' Drawing at a point with a fixed 12 pt serif font means no wrapping, shrinking, songFont
        ' or alignment is applied to the song text here.
        g.DrawString(songs, New Font(FontFamily.GenericSerif, 12), Brushes.Black, rSongs.Left, rSongs.Top)

    End Sub

    Private Sub printMDlabel2(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ev.HasMorePages = False
        Dim g As Graphics = ev.Graphics
        ' Prints the text without the picture frame.
        paintLabel(g, True, False)
    End Sub

    Private Sub ButtonPrintBorders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPrintBorders.Click

        Dim printDoc As New System.Drawing.Printing.PrintDocument()
        printDoc.DocumentName = "MD Label (win nmd)"
        ' This button prints the page that printMDlabel1 draws.
        AddHandler printDoc.PrintPage, AddressOf printMDlabel1
        printDoc.Print()

    End Sub


    ''' <summary>
    ''' Enables the alignment and font buttons and shows this box's current alignment as the pushed
    ''' button.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ToolBarButtonDiscTitle.Enabled = True
        ToolBarButton1left.Pushed = False
        ToolBarButton2center.Pushed = False
        ToolBarButton3right.Pushed = False
        If stringFormatTitle.Alignment = StringAlignment.Near Then ToolBarButton1left.Pushed = True
        If stringFormatTitle.Alignment = StringAlignment.Center Then ToolBarButton2center.Pushed = True
        If stringFormatTitle.Alignment = StringAlignment.Far Then ToolBarButton3right.Pushed = True
        ToolBarButton1left.Enabled = True
        ToolBarButton2center.Enabled = True
        ToolBarButton3right.Enabled = True
        titleFocus = True
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        ToolBarButtonDiscTitle.Enabled = True
        ToolBarButton1left.Pushed = False
        ToolBarButton2center.Pushed = False
        ToolBarButton3right.Pushed = False
        If stringFormatSongs.Alignment = StringAlignment.Near Then ToolBarButton1left.Pushed = True
        If stringFormatSongs.Alignment = StringAlignment.Center Then ToolBarButton2center.Pushed = True
        If stringFormatSongs.Alignment = StringAlignment.Far Then ToolBarButton3right.Pushed = True
        ToolBarButton1left.Enabled = True
        ToolBarButton2center.Enabled = True
        ToolBarButton3right.Enabled = True
        songFocus = True
    End Sub

    ''' <summary>
    ''' Clears the state that GotFocus set, so the alignment buttons do nothing until a box gains
    ''' focus again.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        titleFocus = False
        ToolBarButton1left.Pushed = False
        ToolBarButton2center.Pushed = False
        ToolBarButton3right.Pushed = False
        ToolBarButton1left.Enabled = False
        ToolBarButton2center.Enabled = False
        ToolBarButton3right.Enabled = False
        ToolBarButtonDiscTitle.Enabled = False
    End Sub

    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        songFocus = False
        ToolBarButton1left.Pushed = False
        ToolBarButton2center.Pushed = False
        ToolBarButton3right.Pushed = False
        ToolBarButton1left.Enabled = False
        ToolBarButton2center.Enabled = False
        ToolBarButton3right.Enabled = False
        ToolBarButtonDiscTitle.Enabled = False
    End Sub

    ''' <summary>
    ''' Alt plus a letter sends a synthetic click to the toolbar handler. That handler never checks
    ''' Enabled, so Alt+F opens the font dialog even while the button is disabled. Alt+B matches no
    ''' branch and only clears the alignment buttons.
    ''' </summary>
    Private Sub FormLabelPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Is = Keys.G 'GetSongs
                If e.Alt Then
                    Dim evt As New System.Windows.Forms.ToolBarButtonClickEventArgs(Me.ToolBarButtonReload)
                    ToolBar1_ButtonClick(Me, evt)
                End If
            Case Is = Keys.B
                If e.Alt Then
                    Dim evt As New System.Windows.Forms.ToolBarButtonClickEventArgs(Me.ToolBarButtonBackground)
                    ToolBar1_ButtonClick(Me, evt)
                End If
            Case Is = Keys.F
                If e.Alt Then
                    Dim evt As New System.Windows.Forms.ToolBarButtonClickEventArgs(Me.ToolBarButtonDiscTitle)
                    ToolBar1_ButtonClick(Me, evt)
                End If
            Case Is = Keys.L
                If e.Alt Then
                    Dim evt As New System.Windows.Forms.ToolBarButtonClickEventArgs(Me.ToolBarButton1left)
                    ToolBar1_ButtonClick(Me, evt)
                End If
            Case Is = Keys.C
                If e.Alt Then
                    Dim evt As New System.Windows.Forms.ToolBarButtonClickEventArgs(Me.ToolBarButton2center)
                    ToolBar1_ButtonClick(Me, evt)
                End If
            Case Is = Keys.R
                If e.Alt Then
                    Dim evt As New System.Windows.Forms.ToolBarButtonClickEventArgs(Me.ToolBarButton3right)
                    ToolBar1_ButtonClick(Me, evt)
                End If
        End Select
    End Sub

End Class
