' Resolves per-user shell folder paths by name or by enum value. A shared constructor copies every
' value under the current user's Explorer "Shell Folders" registry key into one shared name/value
' collection, once, before the class is first used. Both GetFolderPath overloads then answer only
' from that snapshot, so registry changes made later are not seen. The enum overload only turns
' its value into a registry value name and passes it to the string overload.
Imports Microsoft.Win32
Public Module specialFolders
    Public Class GetSpecialFolders

#Region "GetFolderPath() Method"

#Region "Variables"
        ''' <summary>
        ''' Snapshot of the registry key, mapping value name to path. The shared constructor fills
        ''' it once and it is only read after that. Lookups ignore letter case, which is the
        ''' NameValueCollection default.
        ''' </summary>
        Private Shared folders As New Specialized.NameValueCollection
#End Region

        ''' <summary>
        ''' Runs once, before the first access to any shared member. The "" default given to
        ''' GetValue is what gets stored if a listed value cannot be read. The key is closed after
        ''' the loop because the collection already holds the values.
        ''' </summary>
        Shared Sub New()
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\")

            Dim folder As String
            For Each folder In key.GetValueNames
                folders.Add(folder, key.GetValue(folder, ""))
            Next
            key.Close()
        End Sub


#Region "Enum"

        ''' <summary>
        ''' The numbers are only identities for the Select Case in GetFolderPath; nothing else in
        ''' the class reads them.
        ''' </summary>
        Public Enum SpecialFolders As Integer
            AppData = 0
            Cookies = 1
            Desktop = 2
            Favorites = 3
            NetHood = 4
            Personal = 5
            MyPictures = 6
            PrintHood = 7
            Recent = 8
            SendTo = 9
            StartMenu = 10
            Templates = 11

            Programs = 12
            Startup = 13
            LocalSettings = 14
            LocalAppData = 15
            Cache = 16
            History = 17
            Fonts = 18
            MyMusic = 19
            AdministrativeTools = 20
            CDBurning = 21
            MyVideo = 22
        End Enum

#End Region

#Region "GetFolderPath() Method"
        ''' <summary>
        ''' The Catch turns any exception raised by the lookup into an empty string.
        ''' </summary>
        Public Shared Function GetFolderPath(ByVal folderName As String) As String
            Try
                Return folders(folderName)
            Catch
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Maps each member to the value name found under Shell Folders, for example MyPictures to
        ''' "My Pictures" and LocalAppData to "Local AppData", then delegates to the string
        ''' overload. A number outside the enum falls to Case Else.
        ''' </summary>
        Public Shared Function GetFolderPath(ByVal folder As SpecialFolders) As String
            Dim key As String = ""
            Select Case folder
                Case SpecialFolders.AdministrativeTools : key = "Administrative Tools"
                Case SpecialFolders.AppData : key = "AppData"
                Case SpecialFolders.Cache : key = "Cache"
                Case SpecialFolders.CDBurning : key = "CD Burning"
                Case SpecialFolders.Cookies : key = "Cookies"
                Case SpecialFolders.Desktop : key = "Desktop"
                Case SpecialFolders.Favorites : key = "Favorites"
                Case SpecialFolders.Fonts : key = "Fonts"
                Case SpecialFolders.History : key = "History"
                Case SpecialFolders.LocalAppData : key = "Local AppData"
                Case SpecialFolders.LocalSettings : key = "Local Settings"
                Case SpecialFolders.MyMusic : key = "My Music"
                Case SpecialFolders.MyPictures : key = "My Pictures"
                Case SpecialFolders.MyVideo : key = "My Video"
                Case SpecialFolders.NetHood : key = "NetHood"
                Case SpecialFolders.Personal : key = "Personal"
                Case SpecialFolders.PrintHood : key = "PrintHood"
                Case SpecialFolders.Programs : key = "Programs"
                Case SpecialFolders.Recent : key = "Recent"
                Case SpecialFolders.SendTo : key = "SendTo"
                Case SpecialFolders.StartMenu : key = "Start Menu"
                Case SpecialFolders.Templates : key = "Templates"
                Case SpecialFolders.Startup : key = "Startup"
                Case Else
                    key = ""
            End Select

            Return GetFolderPath(key)
        End Function
#End Region

#End Region

    End Class
End Module
