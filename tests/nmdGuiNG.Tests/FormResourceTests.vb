''' <summary>
''' Checks that the program's windows build with usable layouts and defaults. Each test builds a
''' form inside Using, and AssertLaidOut walks its control tree recursively: every control must have
''' a positive size and a non-negative position, and every button or tab page must have text. The
''' dialog theory loads each form by name from FormMain's assembly, so a name that resolves to no
''' type fails when the form is created. The main-window test also parses the copy dialog's defaults
''' as integers once " Hz" or the bit suffix is removed. In its title checks, an IndexOf result of
''' -1 or 0 both count as no "(" after the first character.
''' </summary>
Public Class FormResourceTests

    Public Sub New()
        ProgramStrings.Hook()
    End Sub

    Private Shared Sub AssertLaidOut(ByVal parent As Control)
        For Each c As Control In parent.Controls
            Assert.True(c.Width > 0 AndAlso c.Height > 0, parent.Name & "/" & c.Name & " has no size")
            Assert.True(c.Left >= 0 AndAlso c.Top >= 0, parent.Name & "/" & c.Name & " lies outside")
            If TypeOf c Is ButtonBase OrElse TypeOf c Is TabPage Then
                Assert.False(String.IsNullOrEmpty(c.Text), parent.Name & "/" & c.Name & " has no text")
            End If
            AssertLaidOut(c)
        Next
    End Sub

    <Theory>
    <InlineData("FormCDburning")>
    <InlineData("FormCheckoutMode")>
    <InlineData("FormCopy")>
    <InlineData("FormCopySongList")>
    <InlineData("FormFreedb")>
    <InlineData("FormLabelPrint")>
    <InlineData("FormProgress")>
    <InlineData("FormReg")>
    Public Sub DialogOpensWithItsLayoutAndTexts(ByVal name As String)
        Using f As Form = CType(Activator.CreateInstance(GetType(nmdGuiNG.winNMD.FormMain).Assembly.GetType("nmdGuiNG." & name)), Form)
            Assert.True(f.ClientSize.Width > 0 AndAlso f.ClientSize.Height > 0)
            Assert.True(f.Enabled)
            AssertLaidOut(f)
        End Using
    End Sub

    <Fact>
    Public Sub FormMainStartsDisconnectedWithSettingsTheRecorderCanParse()
        Using f As New nmdGuiNG.winNMD.FormMain()
            AssertLaidOut(f)
            ' Timer1 connects the deck only while ButtonPlay is disabled.
            Assert.False(Find(Of Button)(f, "ButtonPlay").Enabled)
            Dim songs As ListView = Find(Of ListView)(f, "ListViewSongs")
            Assert.Equal(View.Details, songs.View)
            Assert.Equal(7, songs.Columns.Count)
            Assert.True(songs.Columns(4).Width > 100)

            Dim c As nmdGuiNG.FormCopy = f.copyDialog
            Integer.Parse(Find(Of ComboBox)(c, "ComboBoxMP3bitRate").Text)
            Integer.Parse(Find(Of ComboBox)(c, "ComboBoxMP3maxBitRate").Text)
            Integer.Parse(Find(Of ComboBox)(c, "ComboBoxRecSampleRate").Text.Replace(" Hz", ""))
            Integer.Parse(Find(Of ComboBox)(c, "ComboBoxReSampleRate").Text.Replace(" Hz", ""))
            Integer.Parse(Find(Of TextBox)(c, "TextBoxPsyModel").Text)
            Integer.Parse(Find(Of TextBox)(c, "TextBoxVBRqual").Text)
            Dim bits As String = Find(Of ComboBox)(c, "ComboBoxRecBits").Text.ToUpper()
            Integer.Parse(bits.Replace(" BIT STEREO", "").Replace(" BIT MONO", ""))
            Assert.True(bits.IndexOf("STEREO") > 0)

            ' Timer1 appends the unregistered mark only while the title has no "(" after its first
            ' character, so the mark itself must bring one.
            Dim r As New Resources.ResourceManager("nmdGuiNG.ResourceLanguages", GetType(nmdGuiNG.winNMD.FormMain).Assembly)
            Assert.True(f.Text.Replace("(c)", "").IndexOf("(") <= 0)
            Assert.True((f.Text & r.GetString("copy")).Replace("(c)", "").IndexOf("(") > 0)
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationDialogOffersNoWayOnAtFirst()
        Using f As New nmdGuiNG.FormReg()
            Assert.False(Find(Of Button)(f, "ButtonTest").Enabled)
        End Using
    End Sub
End Class
