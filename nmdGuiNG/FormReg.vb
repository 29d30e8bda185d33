Option Explicit On 

Imports System.Collections
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Security

''' <summary>
''' Registration window that hosts a browser control for the activation and payment pages, watches
''' the loaded address on a timer, and writes an encrypted per-volume key to the registry once a
''' completed payment is detected; it also offers compatibility and title-encoding tests against the
''' main form.
''' </summary>
Public Class FormReg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by OnClosing before it calls Application.Exit, so the exit that closes this form again
    ''' does not run the exit branch a second time.
    ''' </summary>
    Dim running As Boolean = False
    ''' <summary>
    ''' Owning main form; it must be assigned before the timers tick or any button or menu item is
    ''' used, because nearly every handler reads errN, rAvail, stage or md from it.
    ''' </summary>
    Public mform As winNMD.FormMain
    ''' <summary>
    ''' Latches True once any polled address starts with the payment site's https prefix and never
    ''' resets, so the registration branch in Timer2_Tick needs the browser to have passed through
    ''' that site first.
    ''' </summary>
    Dim pl As Boolean = False

    '  Define the DLL function.
    Public Declare Function GetVolumeSerialNumber Lib "kernel32.dll" _
    Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, _
    ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, _
    ByRef lpVolumeSerialNumber As Long, ByVal lpMaximumComponentLength As _
    Integer, ByVal lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer _
    As String, ByVal nFileSystemNameSize As Integer) As Long

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Unlocks the test-mode button when the UI culture name contains "ZH" (for example "zh-CN"
    ''' upper-cases to "ZH-CN") or when Timer2_Tick has cleared mform.rAvail; the caption is left
    ''' alone if registration already set the thank-you text.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim acul As String = System.Threading.Thread.CurrentThread.CurrentUICulture.Name
        If acul.ToUpper.IndexOf("ZH") >= 0 Or mform.rAvail = False Then
            If Me.ButtonTest.Text <> winNMD.FormMain.myResource.GetString("thankyou") Then
                Me.ButtonTest.Text = "Continue in Test-Mode"
            End If
            Me.ButtonTest.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Timer1 is started here, so test mode can only unlock after this button has been pressed
    ''' once; a nonzero mform.errN shows the compatibility error instead and loads no page.
    ''' </summary>
    Private Sub ButtonPayPal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPayPal.Click
        If Not Me.Timer1.Enabled Then
            Me.Timer1.Enabled = True
            Me.Timer1.Start()
        End If
        If mform.errN > 0 Then
            Me.doError()
            Return
        End If
        PictureBox1.Visible = True
        ButtonPayPal.Enabled = False
        Me.Menu = Nothing
        Me.WindowState = FormWindowState.Maximized
        Dim acul As String = System.Threading.Thread.CurrentThread.CurrentUICulture.Name
        ' Checks run in the order DE, ZH, ES against the whole upper-cased culture name, so
        ' "de-AT" gets the German page and any name matching none of them gets the English one.
        If acul.ToUpper.IndexOf("DE") >= 0 Then
            myWeb.Navigate("http://www.nmd-product.example/aktivierung/aktivierung_de.htm")
        Else
            If acul.ToUpper.IndexOf("ZH") >= 0 Then
                myWeb.Navigate("http://www.nmd-product.example/aktivierung/aktivierung_ch.htm")

            Else
                If acul.ToUpper.IndexOf("ES") >= 0 Then
                    myWeb.Navigate("http://www.nmd-product.example/aktivierung/aktivierung_es.htm")
                Else
                    myWeb.Navigate("http://www.nmd-product.example/aktivierung/aktivierung_eng.htm")
                End If
            End If
        End If
    End Sub
    Private Sub myWeb_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles myWeb.Enter
    End Sub

    Private Sub myWeb_OnStatusBar(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_OnStatusBarEvent) Handles myWeb.OnStatusBar

    End Sub

    Private Sub myWeb_StatusTextChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_StatusTextChangeEvent) Handles myWeb.StatusTextChange
        LabelStatus.Text = e.text
    End Sub

    Private Sub myWeb_DownloadComplete(ByVal sender As Object, ByVal e As System.EventArgs) Handles myWeb.DownloadComplete
    End Sub

    Private Sub TextBoxURL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxURL.TextChanged
        PictureBox1.Visible = TextBoxURL.Text.StartsWith("https://")
    End Sub

    Private Sub ButtonTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTest.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' While ButtonTest is still disabled (neither test mode nor registration has unlocked it),
    ''' closing this window quits the whole application rather than just this form.
    ''' </summary>
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        If Me.ButtonTest.Enabled = False And Not running Then
            running = True
            Application.Exit()
        End If
    End Sub

    Private Sub FormReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myWeb.Width = TextBoxURL.Width

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Polls the browser's current document address and drives the whole activation flow from it,
    ''' because navigation events are not used to detect where the page has gone.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        TextBoxURL.Text = CStr(myWeb.Document.url)
        PictureBox1.Visible = TextBoxURL.Text.StartsWith("https://")
        LabelMDcheck.Text = mform.StatusBar1.Text
        If TextBoxURL.Text.StartsWith("https://www.paypal.com/") Then pl = True
        ' An address ending in "unavail.htm" clears mform.rAvail, which Timer1_Tick then sees and
        ' uses to enable test mode.
        If TextBoxURL.Text.EndsWith("unavail.htm") Then
            mform.rAvail = False
        End If
        ' Registration requires all of: the vendor site prefix, "thank_you.htm" found after index
        ' 0 once "?" is removed, mform.stage below 1 so it runs only once, and pl showing the
        ' payment site was visited.
        If (TextBoxURL.Text.StartsWith("http://www.nmd-product.example") And TextBoxURL.Text.Replace("?", "").IndexOf("thank_you.htm") > 0) And mform.stage < 1 And pl Then
            Dim str, loc As String
            ' The volume serial text becomes the key material; if the volume query fails it is "",
            ' so only "V1.2" is encrypted.
            loc = MenuItem16__Click()
            Dim ver As Version
            ver = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
            Dim reg As Microsoft.Win32.RegistryKey
            Dim crypt As GOST.myg

            str = "V1.2"
            ver = Nothing
            ' For a serial of 12345 the plaintext is "12345V1.2", and the same "V1.2" string is
            ' also passed as the second argument to enc.
            loc = loc + str

            ' Opens HKCU\Software with write access and creates or opens the two nested subkeys,
            ' so the value is written per user.
            reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True).CreateSubKey("Brarinex").CreateSubKey("Win NMD key")
            crypt = New GOST.myg

            With crypt
                loc = .enc(loc, str)
            End With

            reg.SetValue("key", loc)
            reg.Close()
            ' Raising stage to 1 stops the condition above from matching on later ticks, so the
            ' key is written once.
            mform.stage = 1

            Me.ButtonPayPal.Visible = False

            Me.ButtonTest.Text = winNMD.FormMain.myResource.GetString("thankyou")
            Me.ButtonTest.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Returns the serial number of the volume the executable runs from as a decimal string, or ""
    ''' when the API call returns 0.
    ''' </summary>
    Public Function MenuItem16__Click() As String


        ' Create a string to hold the root path. Make sure you include the 
        ' trailing backslash.
        Dim RootPath As String = Mid(Application.ExecutablePath, 1, InStr(Application.ExecutablePath, "\"))

        ' Create a string to hold the volume name.
        Dim VolumeName As String = ""
        Dim VolumeNameSize As Integer
        Dim SerialNum As Long

        ' Create other required variables for this call.
        Dim MaxComponentLength As Integer
        Dim FileSystemFlags As Integer

        ' Create a string to hold the name of the file system.
        Dim FileSystemName As String = ""
        Dim FileSystemNameSize As Integer

        ' Call the function.
        Dim lngVolumeID As Long = GetVolumeSerialNumber( _
        RootPath, VolumeName, _
        VolumeNameSize, _
        SerialNum, MaxComponentLength, _
        FileSystemFlags, FileSystemName, _
        FileSystemNameSize)
        ' Check for an error.
        If lngVolumeID = 0 Then
            Return ""
        Else
            ' Print the results.
            Return SerialNum.ToString()

        End If
    End Function

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Shows the same volume serial text that Timer2_Tick uses as key material.
        MsgBox("This page was loaded by using an secured SSL connection. (" + Me.MenuItem16__Click() + ")", MsgBoxStyle.Information, "Information")

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        MsgBox("Offline-Code: " + Me.MenuItem16__Click + "", MsgBoxStyle.Information, "Information")
    End Sub

    Private Sub MenuItemWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemWebsite.Click
        myWeb.Navigate("http://www.nmd-product.example/winnmd.htm")
    End Sub

    Private Sub MenuItemOnlineHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOnlineHelp.Click
        myWeb.Navigate("http://www.nmd-product.example/help/help.htm")
    End Sub

    Private Sub MenuItemActivation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemActivation.Click
        ' Re-enables the payment button that ButtonPayPal_Click disabled, then loads buy.htm from
        ' the program's startup folder.
        ButtonPayPal.Enabled = True
        myWeb.Navigate(Application.StartupPath & "\buy.htm")
    End Sub

    Private Sub MenuItemCompatiblity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCompatiblity.Click
        myWeb.Navigate("http://www.nmd-product.example/winnmd.htm#Compatibility")
    End Sub
    ''' <summary>
    ''' Maps a test result to the localized "ok" or "fail" text for the report in
    ''' MenuItemTestTitleFunction_Click.
    ''' </summary>
    Private Function getRes(ByVal r As Boolean) As String
        If r Then Return winNMD.FormMain.myResource.GetString("ok")
        Return winNMD.FormMain.myResource.GetString("fail")
    End Function

    Private Sub doError()
        ' Message combines the error number mform.errN with the registry interface report from
        ' getAPIstatus.
        MsgBox(winNMD.FormMain.myResource.GetString("compatibleFail1") & mform.errN & ")." & vbCrLf & winNMD.FormMain.myResource.GetString("compatibleFail2") & getAPIstatus, MsgBoxStyle.Critical, winNMD.FormMain.myResource.GetString("compatibleFailTitle"))

    End Sub
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If mform.errN > 0 Then
            doError()
            Return
        End If

        MsgBox(winNMD.FormMain.myResource.GetString("compatibleOK"), MsgBoxStyle.Information, winNMD.FormMain.myResource.GetString("compatibleOKtitle"))
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        Dim txt As String
        txt = winNMD.FormMain.myResource.GetString("testRec1") & vbCrLf _
                & winNMD.FormMain.myResource.GetString("testRec2") & vbCrLf _
                & winNMD.FormMain.myResource.GetString("testRec3") _
                & vbCrLf & vbCrLf & winNMD.FormMain.myResource.GetString("testRec4")


        ' Any answer other than Yes cancels before the compatibility check or any change is made.
        If MsgBox(txt, MsgBoxStyle.Question + MsgBoxStyle.YesNo, winNMD.FormMain.myResource.GetString("testRecTitle")) <> MsgBoxResult.Yes Then Return
        If mform.errN > 0 Then
            doError()
            Return
        End If

        ' Marks a random item on the main form and then runs its record-selection handler with
        ' this menu's sender and arguments.
        mform.markRandomOne()
        mform.MenuItemRecSelection_Click(sender, e)


    End Sub

    Private Sub MenuItemTestTitleFunction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemTestTitleFunction.Click
        Try
            ' Track 1's single-byte and double-byte names are saved because each check below
            ' overwrites them; they are restored only when all six checks return, since an
            ' exception jumps straight to the Catch.
            Dim oldName As String = mform.md.getTrackName(1)
            Dim oldNameDB As String = mform.md.getTrackNameDB(1)
            Dim res1, res2, res3, res4, res5, res6 As Boolean
            res1 = checkNameSB("Test Title 123") 'single byte string Section
            res2 = checkNameSB("ﾀﾅｶ ﾀﾛｳ") 'single byte Japanese String
            ' Full-width input is expected to come back as half-width katakana through the
            ' single-byte path.
            res3 = checkNameSBresult("タナカ　タロウ", "ﾀﾅｶ ﾀﾛｳ") 'Japanese to single Byte conversion
            res4 = checkNameDB("Test Title 123", "Ｔｅｓｔ　Ｔｉｔｌｅ　１２３") 'multi Byte
            res5 = checkNameDB("ﾀﾅｶ ﾀﾛｳ　。　タナカ　タロウ", "タナカ　タロウ　。　タナカ　タロウ")
            res6 = checkNameDB("勾", "勾") 'Chinese 勾
            mform.md.setTrackName(1, oldName)
            mform.md.setTrackNameDB(1, oldNameDB)

            ' Any single failure switches to the detailed report that lists each of the six
            ' results.
            If res1 And res2 And res3 And res4 And res5 And res6 Then
                MsgBox(winNMD.FormMain.myResource.GetString("renameResultOK"), MsgBoxStyle.Information, winNMD.FormMain.myResource.GetString("renameResultOKTitle"))
            Else
                MsgBox(winNMD.FormMain.myResource.GetString("renameResult") + vbCrLf + "ASCII (SB): " + getRes(res1) + vbCrLf + "ASCII (DB): " + getRes(res4) + vbCrLf + "Japanese Half-width Katakana (SB): " + getRes(res2) + vbCrLf + "Japanese Full-width Katakana (converted to half-width) (SB): " + getRes(res3) + vbCrLf + "Japanese Full and Half-width (converted to full-width)(DB): " + getRes(res5) + vbCrLf + "Selected Chinese Characters (DB): " + getRes(res6), MsgBoxStyle.Information, winNMD.FormMain.myResource.GetString("renameResultTitle"))
            End If

        Catch
            MsgBox(winNMD.FormMain.myResource.GetString("testRename"), MsgBoxStyle.Critical, winNMD.FormMain.myResource.GetString("testRenameTitle"))
        End Try
    End Sub

    ''' <summary>
    ''' Round trip through track 1's single-byte name: encode with getJisSingleByte, write, read
    ''' back, decode to Unicode, and pass only if the text is unchanged.
    ''' </summary>
    Private Function checkNameSB(ByVal newName As String) As Boolean
        Dim adjustedName As String
        mform.md.setTrackName(1, mform.getJisSingleByte(newName))
        adjustedName = winNMD.FormMain.ConvertFromJisToUni(mform.md.getTrackName(1))
        Return adjustedName = newName
    End Function

    ''' <summary>
    ''' Same round trip as checkNameSB, but compares against an expected result instead of the
    ''' input, for conversions that change the text.
    ''' </summary>
    Private Function checkNameSBresult(ByVal newName As String, ByVal checkName As String) As Boolean
        Dim adjustedName As String
        mform.md.setTrackName(1, mform.getJisSingleByte(newName))
        adjustedName = winNMD.FormMain.ConvertFromJisToUni(mform.md.getTrackName(1))
        Return adjustedName = checkName
    End Function

    ''' <summary>
    ''' Double-byte round trip using getJis and the DB name calls; for example, "Test Title 123"
    ''' passes only if it returns as its full-width form.
    ''' </summary>
    Private Function checkNameDB(ByVal newName As String, ByVal result As String) As Boolean
        Dim adjustedName As String
        mform.md.setTrackNameDB(1, mform.getJis(newName))
        adjustedName = winNMD.FormMain.ConvertFromJisToUni(mform.md.getTrackNameDB(1))
        Return adjustedName = result
    End Function


    ''' <summary>
    ''' Lists each named interface whose registry key is absent under HKEY_CLASSES_ROOT\Interface;
    ''' names and ids are pushed in matching order, 14 each, so popping one of each keeps every pair
    ''' together.
    ''' </summary>
    Private Function getAPIstatus() As String
        Dim names, ids As New Stack
        names.Push("IID_IOmgPcPlayerCallback")
        names.Push("IID_IOmgPCPlayList")
        names.Push("IID_IPmNetMD")
        names.Push("IID_IOmgPmMD")
        names.Push("IID_IOmgPmCallback")
        names.Push("IID_IOmgPDClass")
        names.Push("IID_IPDNetMD")
        names.Push("IID_IOmgPCPlayer")
        names.Push("IID_ILCmNetMD")
        names.Push("IID_IOmgPDObject")
        names.Push("IID_IOmgPDControl")
        names.Push("IID_IOmgPmTrackList")
        names.Push("IID_IOmgPmObject")
        names.Push("IID_IOmgPmFileManagement")

        ids.Push("{1462F77D-A513-4CC6-B115-033DC24FFF1C}")
        ids.Push("{0B332CBE-0E21-4406-BD1A-D82208F90DD0}")
        ids.Push("{62CC3969-56A3-49CC-A1DE-AB3B8A28DC16}")

        ids.Push("{ED8E397E-E2A9-4DF3-B4DA-931A8B7C86C7}")
        ids.Push("{9596E812-61D8-415A-8727-7D6531D7EF99}")
        ids.Push("{F2E7F27D-F733-410A-B2C0-7D1D536C5BC3}")
        ids.Push("{271FC829-DF65-4020-9087-2222AEF54490}")
        ids.Push("{69EA5B0E-1A56-4127-A727-6A3562756D1E}")
        ids.Push("{0A91BD9A-C81E-4372-9EA3-FFE83EF04823}")
        ids.Push("{57473D92-309B-4575-9A34-6DA04FD4BE9D}")
        ids.Push("{32FAF96F-51C1-49DA-8BC6-F2FC406C7124}")
        ids.Push("{2259ECDE-9091-4B7E-BB80-2929D869FDCA}")
        ids.Push("{BED5202E-7B13-4004-A8CE-909F03A1B2E5}")
        ids.Push("{D52D2B46-F32A-4DAE-AC19-59ECD371015C}")
        Dim Key As Microsoft.Win32.RegistryKey
        Dim res As String
        Dim iid As String
        Dim interfaceName As String

        res = vbCrLf
        Do While ids.Count > 0
            interfaceName = CStr(names.Pop)
            iid = CStr(ids.Pop)
            Try
                ' OpenSubKey returns Nothing for a missing id, so Key.Close throws and the Catch
                ' records that interface's name.
                Key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Interface", False).OpenSubKey(iid, False)
                Key.Close()
            Catch ex As Exception
                res = res + interfaceName + vbCrLf

            End Try
        Loop
        ' res still holding only its starting vbCrLf means nothing was appended, so every
        ' interface was found.
        If res.Length = vbCrLf.Length Then
            Return vbCrLf + vbCrLf + "All NetMD API Interfaces seem to be present."

        Else
            Return vbCrLf + "It was found that not all NetMD APIs are present. This means that some software is missing." + vbCrLf + "The NetMD drivers must be installed and also OpenMG or SonicStage needs to be installed." + vbCrLf + vbCrLf + "The following NetMD APIs seem not to be present:" + vbCrLf + res
        End If
    End Function
End Class
