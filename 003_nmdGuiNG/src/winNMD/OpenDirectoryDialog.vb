Namespace winNMD
Public Class OpenDirectoryDialog
    Inherits System.Windows.Forms.Design.FolderNameEditor
    ''' <summary>
    ''' FolderBrowser is nested as protected inside FolderNameEditor, so this class inherits the
    ''' editor only to reach it.
    ''' </summary>
    Private folderDialog As System.Windows.Forms.Design.FolderNameEditor.FolderBrowser = New System.Windows.Forms.Design.FolderNameEditor.FolderBrowser
    ' Constructor
    Public Sub New()
        Initialize()
    End Sub ' New

    ' Shows the dialog and returns the folder the user selected.
    ' @return DirectoryPath
    Public Function GetFolder() As String
        Dim result As System.Windows.Forms.DialogResult = folderDialog.ShowDialog()
        Return folderDialog.DirectoryPath
    End Function ' GetFolder

    ' Protected function that performs dialog initialization. This should be called instead of calling InitializeDialog.
    Protected Sub Initialize()
        ' The editor's own setup runs first; the start location is set afterwards, so browsing
        ' begins at My Computer.
        MyBase.InitializeDialog(folderDialog)
        folderDialog.StartLocation = System.Windows.Forms.Design.FolderNameEditor.FolderBrowserFolder.MyComputer
    End Sub 'Initialize
End Class ' OpenDirectoryDialog
End Namespace
