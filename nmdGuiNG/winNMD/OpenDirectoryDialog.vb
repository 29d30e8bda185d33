Namespace winNMD
Public Class OpenDirectoryDialog
    ''' <summary>
    ''' Mono's FolderNameEditor.FolderBrowser cannot be shown, so the folder is chosen with the
    ''' folder dialog of Windows Forms.
    ''' </summary>
    Private folderDialog As New System.Windows.Forms.FolderBrowserDialog
    ' Constructor
    Public Sub New()
        Initialize()
    End Sub ' New

    ' Shows the dialog and returns the folder the user selected.
    ' @return DirectoryPath
    Public Function GetFolder() As String
        Dim result As System.Windows.Forms.DialogResult = folderDialog.ShowDialog()
        Return folderDialog.SelectedPath
    End Function ' GetFolder

    ' Protected function that performs dialog initialization: browsing begins at My Computer.
    Protected Sub Initialize()
        folderDialog.RootFolder = Environment.SpecialFolder.MyComputer
    End Sub 'Initialize
End Class ' OpenDirectoryDialog
End Namespace
