''' <summary>
''' Builds a fixed-size info dialog in code, with a version label above a language label and an OK
''' button. Enter and Escape both press OK, which closes the dialog with an OK result. The label
''' texts are not set here, and the dialog opens centred on its parent.
''' </summary>
Public Class FormInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelLang As New Label
    Friend WithEvents labelVersion As New Label
    Friend WithEvents ButtonOK As New Button

    Public Sub New()
        MyBase.New()
        Text = "Info"
        ClientSize = New Size(300, 110)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        labelVersion.SetBounds(12, 12, 276, 20)
        LabelLang.SetBounds(12, 40, 276, 20)
        ButtonOK.SetBounds(213, 75, 75, 25)
        ButtonOK.Text = "OK"
        ButtonOK.DialogResult = DialogResult.OK
        AcceptButton = ButtonOK
        CancelButton = ButtonOK
        Controls.AddRange(New Control() {labelVersion, LabelLang, ButtonOK})
    End Sub
End Class
