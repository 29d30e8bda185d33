Namespace winNMD
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form
    Implements ClassLibraryMDevents.myTools.MainFormMessageInterface

	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTipMain As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuSongList As System.Windows.Forms.ContextMenu
    Friend WithEvents ButtonPlay As System.Windows.Forms.Button
    Friend WithEvents TimerMemoryCleanup As System.Windows.Forms.Timer
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonPause As System.Windows.Forms.Button
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents MenuItemRenameClipboard As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPoweroff As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents MenuItemEject As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonFormat As System.Windows.Forms.Button
    Friend WithEvents ButtonMini As System.Windows.Forms.Button
    Friend WithEvents LabelDiscName As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ButtonInfo As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents trackEdit As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents ListViewSongs As System.Windows.Forms.ListView
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents TextBoxDiscName As System.Windows.Forms.TextBox
    Friend WithEvents ButtonInvSel As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonREW As System.Windows.Forms.Button
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialogOMG As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonRecord As System.Windows.Forms.Button
    Friend WithEvents ComboBoxMultiByte As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDelete As MenuItem
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents LabelInfoTime As System.Windows.Forms.Label
    Friend WithEvents MenuItemGo As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonReorderUp As System.Windows.Forms.Button
    Friend WithEvents ButtonReorderDown As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents MenuItemShowWindow As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As MenuItem
    Friend WithEvents MenuItemTr1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemTr3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemTr4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemTr2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOMG As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCheckin As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemImport As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialogSound As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItemFreeDB As System.Windows.Forms.MenuItem
    Friend WithEvents LabelProtected As System.Windows.Forms.Label
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRecPause As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRecUnPause As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRecStop As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemFF As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonStop As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuItem17 As MenuItem
    Friend WithEvents ButtonFF As System.Windows.Forms.Button
    Friend WithEvents ContextMenuApp As System.Windows.Forms.ContextMenu

    Private myc As FormMain.ThreadMyCopy
    Private work As System.Threading.Thread
    Private Const MUTEX_NAME As String = "win nmd std _ global"
    Private Const WM_COPYDATA As Integer = 74
    Public burn As FormCDburning = New FormCDburning()
    Public print As FormLabelPrint = New FormLabelPrint()
    Private WM_NCLBUTTONDOWN As Integer
    Private HTCAPTION As Integer
    Private miniMode As Boolean = False
    Private lastLeftClick As Boolean = False
    Public errN As Integer
    Public md As MDaccess.TMD = MDaccess.TMD.Instance
    Private progress As FormProgress = New FormProgress()
    Private info As FormInfo = New FormInfo()
    Private dontReadNow As Boolean = False
    Private discTitleChanged As Boolean = False
    Private freedbDialog As FormFreedb = New FormFreedb()
    Private copySongListForm As FormCopySongList = New FormCopySongList()
    Private checkoutModeForm As FormCheckoutMode = New FormCheckoutMode()
    Private oldheight As Integer
    Private oldwidth As Integer
    Private staticStatusText As String
    Public copyDialog As FormCopy = New FormCopy()
    Private curTrack As Integer = -1
    Private lasttracktime As Integer
    Private running As Boolean = False
    Private playTrack As Integer = -1
    Private trackCount As Integer = -1
    Private free As Double = -1
    Private capa As Double = -1
    Private testI As Integer = 0
    Private errorCounter As Integer = -1
    Public stage As Integer = -1
    Public rAvail As Boolean = True
    Public readingInThread As Boolean = False
    Public mdReloadThread As System.Threading.Thread
    Private frameOffsets As String = ""
    Private components As System.ComponentModel.IContainer
    Private useMultiByte As Boolean = False
    Private ffRewPressed As Boolean = False

    Public Declare Ansi Function GetVolumeSerialNumber Lib "kernel32.dll" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Long, ByVal lpMaximumComponentLength As Integer, ByVal lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Long
    Private Declare Ansi Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Ansi Function ReleaseCapture Lib "user32.dll" () As Boolean
    Private Declare Auto Function FindWindow Lib "user32" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    Private Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByRef lParam As FormMain.COPYDATASTRUCT) As IntPtr

    Public Shared myResource As System.Resources.ResourceManager = New System.Resources.ResourceManager("nmdGuiNG.ResourceLanguages", System.Reflection.Assembly.GetEntryAssembly())

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New FormMain())
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Trace.Listeners.Clear()
        Trace.Listeners.Add(New TextWriterTraceListener(Console.Out))
        Trace.WriteLine("Win NMD started at: " & CStr(DateTime.Now))
        ClassLibraryMDevents.myTools.singleton.messageListener1 = Me
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
