Namespace winNMD
    Partial Public Class FormMain
        Inherits System.Windows.Forms.Form
        Implements ClassLibraryMDevents.myTools.MainFormMessageInterface

#Region " Vom Windows Form Designer generierter Code "

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormMain))
            Me.ButtonPlay = New System.Windows.Forms.Button()
            Me.ButtonStop = New System.Windows.Forms.Button()
            Me.ButtonPause = New System.Windows.Forms.Button()
            Me.ButtonBack = New System.Windows.Forms.Button()
            Me.ButtonNext = New System.Windows.Forms.Button()
            Me.TextBoxDiscName = New System.Windows.Forms.TextBox()
            Me.trackEdit = New System.Windows.Forms.TextBox()
            Me.ButtonFormat = New System.Windows.Forms.Button()
            Me.ListViewSongs = New System.Windows.Forms.ListView()
            Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
            Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
            Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
            Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
            Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
            Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
            Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
            Me.ContextMenuSongList = New System.Windows.Forms.ContextMenu()
            Me.MenuItem4 = New System.Windows.Forms.MenuItem()
            Me.MenuItem5 = New System.Windows.Forms.MenuItem()
            Me.MenuItem2 = New System.Windows.Forms.MenuItem()
            Me.MenuItem17 = New System.Windows.Forms.MenuItem()
            Me.MenuItem13 = New System.Windows.Forms.MenuItem()
            Me.MenuItem16 = New System.Windows.Forms.MenuItem()
            Me.MenuItemRenameClipboard = New System.Windows.Forms.MenuItem()
            Me.MenuItemFreeDB = New System.Windows.Forms.MenuItem()
            Me.MenuItem18 = New System.Windows.Forms.MenuItem()
            Me.MenuItemCheckin = New System.Windows.Forms.MenuItem()
            Me.MenuItemDelete = New System.Windows.Forms.MenuItem()
            Me.MenuItem1 = New System.Windows.Forms.MenuItem()
            Me.MenuItem20 = New System.Windows.Forms.MenuItem()
            Me.MenuItem21 = New System.Windows.Forms.MenuItem()
            Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
            Me.ButtonMini = New System.Windows.Forms.Button()
            Me.LabelDiscName = New System.Windows.Forms.Label()
            Me.StatusBar1 = New System.Windows.Forms.StatusBar()
            Me.ButtonInfo = New System.Windows.Forms.Button()
            Me.ContextMenuApp = New System.Windows.Forms.ContextMenu()
            Me.MenuItem10 = New System.Windows.Forms.MenuItem()
            Me.MenuItemTr1 = New System.Windows.Forms.MenuItem()
            Me.MenuItem11 = New System.Windows.Forms.MenuItem()
            Me.MenuItem14 = New System.Windows.Forms.MenuItem()
            Me.MenuItemRecPause = New System.Windows.Forms.MenuItem()
            Me.MenuItemRecUnPause = New System.Windows.Forms.MenuItem()
            Me.MenuItemRecStop = New System.Windows.Forms.MenuItem()
            Me.MenuItemFF = New System.Windows.Forms.MenuItem()
            Me.MenuItemRew = New System.Windows.Forms.MenuItem()
            Me.MenuItem15 = New System.Windows.Forms.MenuItem()
            Me.MenuItem19 = New System.Windows.Forms.MenuItem()
            Me.MenuItemTr2 = New System.Windows.Forms.MenuItem()
            Me.MenuItem3 = New System.Windows.Forms.MenuItem()
            Me.MenuItem6 = New System.Windows.Forms.MenuItem()
            Me.MenuItem7 = New System.Windows.Forms.MenuItem()
            Me.MenuItem8 = New System.Windows.Forms.MenuItem()
            Me.MenuItem9 = New System.Windows.Forms.MenuItem()
            Me.MenuItemEject = New System.Windows.Forms.MenuItem()
            Me.MenuItemPoweroff = New System.Windows.Forms.MenuItem()
            Me.MenuItem12 = New System.Windows.Forms.MenuItem()
            Me.MenuItemOMG = New System.Windows.Forms.MenuItem()
            Me.MenuItemTr3 = New System.Windows.Forms.MenuItem()
            Me.MenuItemClose = New System.Windows.Forms.MenuItem()
            Me.MenuItemTr4 = New System.Windows.Forms.MenuItem()
            Me.MenuItemShowWindow = New System.Windows.Forms.MenuItem()
            Me.MenuItemGo = New System.Windows.Forms.MenuItem()
            Me.MenuItemImport = New System.Windows.Forms.MenuItem()
            Me.OpenFileDialogOMG = New System.Windows.Forms.OpenFileDialog()
            Me.ButtonRecord = New System.Windows.Forms.Button()
            Me.ButtonReorderUp = New System.Windows.Forms.Button()
            Me.LabelInfo = New System.Windows.Forms.Label()
            Me.LabelInfoTime = New System.Windows.Forms.Label()
            Me.ButtonReorderDown = New System.Windows.Forms.Button()
            Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
            Me.OpenFileDialogSound = New System.Windows.Forms.OpenFileDialog()
            Me.LabelProtected = New System.Windows.Forms.Label()
            Me.TimerMemoryCleanup = New System.Windows.Forms.Timer(Me.components)
            Me.ComboBoxMultiByte = New System.Windows.Forms.ComboBox()
            Me.ButtonInvSel = New System.Windows.Forms.Button()
            Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
            Me.ButtonPrint = New System.Windows.Forms.Button()
            Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
            Me.ButtonREW = New System.Windows.Forms.Button()
            Me.ButtonFF = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'ButtonPlay
            '
            Me.ButtonPlay.AccessibleDescription = resources.GetString("ButtonPlay.AccessibleDescription")
            Me.ButtonPlay.AccessibleName = resources.GetString("ButtonPlay.AccessibleName")
            Me.ButtonPlay.Anchor = CType(resources.GetObject("ButtonPlay.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonPlay.BackgroundImage = CType(resources.GetObject("ButtonPlay.BackgroundImage"), System.Drawing.Image)
            Me.ButtonPlay.Dock = CType(resources.GetObject("ButtonPlay.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonPlay.Enabled = CType(resources.GetObject("ButtonPlay.Enabled"), Boolean)
            Me.ButtonPlay.FlatStyle = CType(resources.GetObject("ButtonPlay.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonPlay.Font = CType(resources.GetObject("ButtonPlay.Font"), System.Drawing.Font)
            Me.ButtonPlay.Image = CType(resources.GetObject("ButtonPlay.Image"), System.Drawing.Image)
            Me.ButtonPlay.ImageAlign = CType(resources.GetObject("ButtonPlay.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonPlay.ImageIndex = CType(resources.GetObject("ButtonPlay.ImageIndex"), Integer)
            Me.ButtonPlay.ImeMode = CType(resources.GetObject("ButtonPlay.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonPlay.Location = CType(resources.GetObject("ButtonPlay.Location"), System.Drawing.Point)
            Me.ButtonPlay.Name = "ButtonPlay"
            Me.ButtonPlay.RightToLeft = CType(resources.GetObject("ButtonPlay.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonPlay.Size = CType(resources.GetObject("ButtonPlay.Size"), System.Drawing.Size)
            Me.ButtonPlay.TabIndex = CType(resources.GetObject("ButtonPlay.TabIndex"), Integer)
            Me.ButtonPlay.Tag = ""
            Me.ButtonPlay.Text = resources.GetString("ButtonPlay.Text")
            Me.ButtonPlay.TextAlign = CType(resources.GetObject("ButtonPlay.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonPlay, resources.GetString("ButtonPlay.ToolTip"))
            Me.ButtonPlay.Visible = CType(resources.GetObject("ButtonPlay.Visible"), Boolean)
            '
            'ButtonStop
            '
            Me.ButtonStop.AccessibleDescription = resources.GetString("ButtonStop.AccessibleDescription")
            Me.ButtonStop.AccessibleName = resources.GetString("ButtonStop.AccessibleName")
            Me.ButtonStop.Anchor = CType(resources.GetObject("ButtonStop.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonStop.BackgroundImage = CType(resources.GetObject("ButtonStop.BackgroundImage"), System.Drawing.Image)
            Me.ButtonStop.Dock = CType(resources.GetObject("ButtonStop.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonStop.Enabled = CType(resources.GetObject("ButtonStop.Enabled"), Boolean)
            Me.ButtonStop.FlatStyle = CType(resources.GetObject("ButtonStop.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonStop.Font = CType(resources.GetObject("ButtonStop.Font"), System.Drawing.Font)
            Me.ButtonStop.Image = CType(resources.GetObject("ButtonStop.Image"), System.Drawing.Image)
            Me.ButtonStop.ImageAlign = CType(resources.GetObject("ButtonStop.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonStop.ImageIndex = CType(resources.GetObject("ButtonStop.ImageIndex"), Integer)
            Me.ButtonStop.ImeMode = CType(resources.GetObject("ButtonStop.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonStop.Location = CType(resources.GetObject("ButtonStop.Location"), System.Drawing.Point)
            Me.ButtonStop.Name = "ButtonStop"
            Me.ButtonStop.RightToLeft = CType(resources.GetObject("ButtonStop.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonStop.Size = CType(resources.GetObject("ButtonStop.Size"), System.Drawing.Size)
            Me.ButtonStop.TabIndex = CType(resources.GetObject("ButtonStop.TabIndex"), Integer)
            Me.ButtonStop.Tag = ""
            Me.ButtonStop.Text = resources.GetString("ButtonStop.Text")
            Me.ButtonStop.TextAlign = CType(resources.GetObject("ButtonStop.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonStop, resources.GetString("ButtonStop.ToolTip"))
            Me.ButtonStop.Visible = CType(resources.GetObject("ButtonStop.Visible"), Boolean)
            '
            'ButtonPause
            '
            Me.ButtonPause.AccessibleDescription = resources.GetString("ButtonPause.AccessibleDescription")
            Me.ButtonPause.AccessibleName = resources.GetString("ButtonPause.AccessibleName")
            Me.ButtonPause.Anchor = CType(resources.GetObject("ButtonPause.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonPause.BackgroundImage = CType(resources.GetObject("ButtonPause.BackgroundImage"), System.Drawing.Image)
            Me.ButtonPause.Dock = CType(resources.GetObject("ButtonPause.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonPause.Enabled = CType(resources.GetObject("ButtonPause.Enabled"), Boolean)
            Me.ButtonPause.FlatStyle = CType(resources.GetObject("ButtonPause.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonPause.Font = CType(resources.GetObject("ButtonPause.Font"), System.Drawing.Font)
            Me.ButtonPause.Image = CType(resources.GetObject("ButtonPause.Image"), System.Drawing.Image)
            Me.ButtonPause.ImageAlign = CType(resources.GetObject("ButtonPause.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonPause.ImageIndex = CType(resources.GetObject("ButtonPause.ImageIndex"), Integer)
            Me.ButtonPause.ImeMode = CType(resources.GetObject("ButtonPause.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonPause.Location = CType(resources.GetObject("ButtonPause.Location"), System.Drawing.Point)
            Me.ButtonPause.Name = "ButtonPause"
            Me.ButtonPause.RightToLeft = CType(resources.GetObject("ButtonPause.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonPause.Size = CType(resources.GetObject("ButtonPause.Size"), System.Drawing.Size)
            Me.ButtonPause.TabIndex = CType(resources.GetObject("ButtonPause.TabIndex"), Integer)
            Me.ButtonPause.Tag = ""
            Me.ButtonPause.Text = resources.GetString("ButtonPause.Text")
            Me.ButtonPause.TextAlign = CType(resources.GetObject("ButtonPause.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonPause, resources.GetString("ButtonPause.ToolTip"))
            Me.ButtonPause.Visible = CType(resources.GetObject("ButtonPause.Visible"), Boolean)
            '
            'ButtonBack
            '
            Me.ButtonBack.AccessibleDescription = resources.GetString("ButtonBack.AccessibleDescription")
            Me.ButtonBack.AccessibleName = resources.GetString("ButtonBack.AccessibleName")
            Me.ButtonBack.Anchor = CType(resources.GetObject("ButtonBack.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonBack.BackgroundImage = CType(resources.GetObject("ButtonBack.BackgroundImage"), System.Drawing.Image)
            Me.ButtonBack.Dock = CType(resources.GetObject("ButtonBack.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonBack.Enabled = CType(resources.GetObject("ButtonBack.Enabled"), Boolean)
            Me.ButtonBack.FlatStyle = CType(resources.GetObject("ButtonBack.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonBack.Font = CType(resources.GetObject("ButtonBack.Font"), System.Drawing.Font)
            Me.ButtonBack.Image = CType(resources.GetObject("ButtonBack.Image"), System.Drawing.Image)
            Me.ButtonBack.ImageAlign = CType(resources.GetObject("ButtonBack.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonBack.ImageIndex = CType(resources.GetObject("ButtonBack.ImageIndex"), Integer)
            Me.ButtonBack.ImeMode = CType(resources.GetObject("ButtonBack.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonBack.Location = CType(resources.GetObject("ButtonBack.Location"), System.Drawing.Point)
            Me.ButtonBack.Name = "ButtonBack"
            Me.ButtonBack.RightToLeft = CType(resources.GetObject("ButtonBack.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonBack.Size = CType(resources.GetObject("ButtonBack.Size"), System.Drawing.Size)
            Me.ButtonBack.TabIndex = CType(resources.GetObject("ButtonBack.TabIndex"), Integer)
            Me.ButtonBack.Tag = ""
            Me.ButtonBack.Text = resources.GetString("ButtonBack.Text")
            Me.ButtonBack.TextAlign = CType(resources.GetObject("ButtonBack.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonBack, resources.GetString("ButtonBack.ToolTip"))
            Me.ButtonBack.Visible = CType(resources.GetObject("ButtonBack.Visible"), Boolean)
            '
            'ButtonNext
            '
            Me.ButtonNext.AccessibleDescription = resources.GetString("ButtonNext.AccessibleDescription")
            Me.ButtonNext.AccessibleName = resources.GetString("ButtonNext.AccessibleName")
            Me.ButtonNext.Anchor = CType(resources.GetObject("ButtonNext.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonNext.BackgroundImage = CType(resources.GetObject("ButtonNext.BackgroundImage"), System.Drawing.Image)
            Me.ButtonNext.Dock = CType(resources.GetObject("ButtonNext.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonNext.Enabled = CType(resources.GetObject("ButtonNext.Enabled"), Boolean)
            Me.ButtonNext.FlatStyle = CType(resources.GetObject("ButtonNext.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonNext.Font = CType(resources.GetObject("ButtonNext.Font"), System.Drawing.Font)
            Me.ButtonNext.Image = CType(resources.GetObject("ButtonNext.Image"), System.Drawing.Image)
            Me.ButtonNext.ImageAlign = CType(resources.GetObject("ButtonNext.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonNext.ImageIndex = CType(resources.GetObject("ButtonNext.ImageIndex"), Integer)
            Me.ButtonNext.ImeMode = CType(resources.GetObject("ButtonNext.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonNext.Location = CType(resources.GetObject("ButtonNext.Location"), System.Drawing.Point)
            Me.ButtonNext.Name = "ButtonNext"
            Me.ButtonNext.RightToLeft = CType(resources.GetObject("ButtonNext.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonNext.Size = CType(resources.GetObject("ButtonNext.Size"), System.Drawing.Size)
            Me.ButtonNext.TabIndex = CType(resources.GetObject("ButtonNext.TabIndex"), Integer)
            Me.ButtonNext.Tag = ""
            Me.ButtonNext.Text = resources.GetString("ButtonNext.Text")
            Me.ButtonNext.TextAlign = CType(resources.GetObject("ButtonNext.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonNext, resources.GetString("ButtonNext.ToolTip"))
            Me.ButtonNext.Visible = CType(resources.GetObject("ButtonNext.Visible"), Boolean)
            '
            'TextBoxDiscName
            '
            Me.TextBoxDiscName.AccessibleDescription = resources.GetString("TextBoxDiscName.AccessibleDescription")
            Me.TextBoxDiscName.AccessibleName = resources.GetString("TextBoxDiscName.AccessibleName")
            Me.TextBoxDiscName.Anchor = CType(resources.GetObject("TextBoxDiscName.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.TextBoxDiscName.AutoSize = CType(resources.GetObject("TextBoxDiscName.AutoSize"), Boolean)
            Me.TextBoxDiscName.BackgroundImage = CType(resources.GetObject("TextBoxDiscName.BackgroundImage"), System.Drawing.Image)
            Me.TextBoxDiscName.Dock = CType(resources.GetObject("TextBoxDiscName.Dock"), System.Windows.Forms.DockStyle)
            Me.TextBoxDiscName.Enabled = CType(resources.GetObject("TextBoxDiscName.Enabled"), Boolean)
            Me.TextBoxDiscName.Font = CType(resources.GetObject("TextBoxDiscName.Font"), System.Drawing.Font)
            Me.TextBoxDiscName.ImeMode = CType(resources.GetObject("TextBoxDiscName.ImeMode"), System.Windows.Forms.ImeMode)
            Me.TextBoxDiscName.Location = CType(resources.GetObject("TextBoxDiscName.Location"), System.Drawing.Point)
            Me.TextBoxDiscName.MaxLength = CType(resources.GetObject("TextBoxDiscName.MaxLength"), Integer)
            Me.TextBoxDiscName.Multiline = CType(resources.GetObject("TextBoxDiscName.Multiline"), Boolean)
            Me.TextBoxDiscName.Name = "TextBoxDiscName"
            Me.TextBoxDiscName.PasswordChar = CType(resources.GetObject("TextBoxDiscName.PasswordChar"), Char)
            Me.TextBoxDiscName.RightToLeft = CType(resources.GetObject("TextBoxDiscName.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.TextBoxDiscName.ScrollBars = CType(resources.GetObject("TextBoxDiscName.ScrollBars"), System.Windows.Forms.ScrollBars)
            Me.TextBoxDiscName.Size = CType(resources.GetObject("TextBoxDiscName.Size"), System.Drawing.Size)
            Me.TextBoxDiscName.TabIndex = CType(resources.GetObject("TextBoxDiscName.TabIndex"), Integer)
            Me.TextBoxDiscName.Tag = ""
            Me.TextBoxDiscName.Text = resources.GetString("TextBoxDiscName.Text")
            Me.TextBoxDiscName.TextAlign = CType(resources.GetObject("TextBoxDiscName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ToolTipMain.SetToolTip(Me.TextBoxDiscName, resources.GetString("TextBoxDiscName.ToolTip"))
            Me.TextBoxDiscName.Visible = CType(resources.GetObject("TextBoxDiscName.Visible"), Boolean)
            Me.TextBoxDiscName.WordWrap = CType(resources.GetObject("TextBoxDiscName.WordWrap"), Boolean)
            '
            'trackEdit
            '
            Me.trackEdit.AccessibleDescription = resources.GetString("trackEdit.AccessibleDescription")
            Me.trackEdit.AccessibleName = resources.GetString("trackEdit.AccessibleName")
            Me.trackEdit.Anchor = CType(resources.GetObject("trackEdit.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.trackEdit.AutoSize = CType(resources.GetObject("trackEdit.AutoSize"), Boolean)
            Me.trackEdit.BackgroundImage = CType(resources.GetObject("trackEdit.BackgroundImage"), System.Drawing.Image)
            Me.trackEdit.Dock = CType(resources.GetObject("trackEdit.Dock"), System.Windows.Forms.DockStyle)
            Me.trackEdit.Enabled = CType(resources.GetObject("trackEdit.Enabled"), Boolean)
            Me.trackEdit.Font = CType(resources.GetObject("trackEdit.Font"), System.Drawing.Font)
            Me.trackEdit.ImeMode = CType(resources.GetObject("trackEdit.ImeMode"), System.Windows.Forms.ImeMode)
            Me.trackEdit.Location = CType(resources.GetObject("trackEdit.Location"), System.Drawing.Point)
            Me.trackEdit.MaxLength = CType(resources.GetObject("trackEdit.MaxLength"), Integer)
            Me.trackEdit.Multiline = CType(resources.GetObject("trackEdit.Multiline"), Boolean)
            Me.trackEdit.Name = "trackEdit"
            Me.trackEdit.PasswordChar = CType(resources.GetObject("trackEdit.PasswordChar"), Char)
            Me.trackEdit.RightToLeft = CType(resources.GetObject("trackEdit.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.trackEdit.ScrollBars = CType(resources.GetObject("trackEdit.ScrollBars"), System.Windows.Forms.ScrollBars)
            Me.trackEdit.Size = CType(resources.GetObject("trackEdit.Size"), System.Drawing.Size)
            Me.trackEdit.TabIndex = CType(resources.GetObject("trackEdit.TabIndex"), Integer)
            Me.trackEdit.Text = resources.GetString("trackEdit.Text")
            Me.trackEdit.TextAlign = CType(resources.GetObject("trackEdit.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ToolTipMain.SetToolTip(Me.trackEdit, resources.GetString("trackEdit.ToolTip"))
            Me.trackEdit.Visible = CType(resources.GetObject("trackEdit.Visible"), Boolean)
            Me.trackEdit.WordWrap = CType(resources.GetObject("trackEdit.WordWrap"), Boolean)
            '
            'ButtonFormat
            '
            Me.ButtonFormat.AccessibleDescription = resources.GetString("ButtonFormat.AccessibleDescription")
            Me.ButtonFormat.AccessibleName = resources.GetString("ButtonFormat.AccessibleName")
            Me.ButtonFormat.Anchor = CType(resources.GetObject("ButtonFormat.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonFormat.BackgroundImage = CType(resources.GetObject("ButtonFormat.BackgroundImage"), System.Drawing.Image)
            Me.ButtonFormat.Dock = CType(resources.GetObject("ButtonFormat.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonFormat.Enabled = CType(resources.GetObject("ButtonFormat.Enabled"), Boolean)
            Me.ButtonFormat.FlatStyle = CType(resources.GetObject("ButtonFormat.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonFormat.Font = CType(resources.GetObject("ButtonFormat.Font"), System.Drawing.Font)
            Me.ButtonFormat.Image = CType(resources.GetObject("ButtonFormat.Image"), System.Drawing.Image)
            Me.ButtonFormat.ImageAlign = CType(resources.GetObject("ButtonFormat.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonFormat.ImageIndex = CType(resources.GetObject("ButtonFormat.ImageIndex"), Integer)
            Me.ButtonFormat.ImeMode = CType(resources.GetObject("ButtonFormat.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonFormat.Location = CType(resources.GetObject("ButtonFormat.Location"), System.Drawing.Point)
            Me.ButtonFormat.Name = "ButtonFormat"
            Me.ButtonFormat.RightToLeft = CType(resources.GetObject("ButtonFormat.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonFormat.Size = CType(resources.GetObject("ButtonFormat.Size"), System.Drawing.Size)
            Me.ButtonFormat.TabIndex = CType(resources.GetObject("ButtonFormat.TabIndex"), Integer)
            Me.ButtonFormat.Tag = ""
            Me.ButtonFormat.Text = resources.GetString("ButtonFormat.Text")
            Me.ButtonFormat.TextAlign = CType(resources.GetObject("ButtonFormat.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonFormat, resources.GetString("ButtonFormat.ToolTip"))
            Me.ButtonFormat.Visible = CType(resources.GetObject("ButtonFormat.Visible"), Boolean)
            '
            'ListViewSongs
            '
            Me.ListViewSongs.AccessibleDescription = resources.GetString("ListViewSongs.AccessibleDescription")
            Me.ListViewSongs.AccessibleName = resources.GetString("ListViewSongs.AccessibleName")
            Me.ListViewSongs.Alignment = CType(resources.GetObject("ListViewSongs.Alignment"), System.Windows.Forms.ListViewAlignment)
            Me.ListViewSongs.Anchor = CType(resources.GetObject("ListViewSongs.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ListViewSongs.BackgroundImage = CType(resources.GetObject("ListViewSongs.BackgroundImage"), System.Drawing.Image)
            Me.ListViewSongs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader3, Me.ColumnHeader6, Me.ColumnHeader7})
            Me.ListViewSongs.ContextMenu = Me.ContextMenuSongList
            Me.ListViewSongs.Cursor = System.Windows.Forms.Cursors.Default
            Me.ListViewSongs.Dock = CType(resources.GetObject("ListViewSongs.Dock"), System.Windows.Forms.DockStyle)
            Me.ListViewSongs.Enabled = CType(resources.GetObject("ListViewSongs.Enabled"), Boolean)
            Me.ListViewSongs.Font = CType(resources.GetObject("ListViewSongs.Font"), System.Drawing.Font)
            Me.ListViewSongs.FullRowSelect = True
            Me.ListViewSongs.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            Me.ListViewSongs.HideSelection = False
            Me.ListViewSongs.ImeMode = CType(resources.GetObject("ListViewSongs.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ListViewSongs.LabelWrap = CType(resources.GetObject("ListViewSongs.LabelWrap"), Boolean)
            Me.ListViewSongs.Location = CType(resources.GetObject("ListViewSongs.Location"), System.Drawing.Point)
            Me.ListViewSongs.Name = "ListViewSongs"
            Me.ListViewSongs.RightToLeft = CType(resources.GetObject("ListViewSongs.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ListViewSongs.Size = CType(resources.GetObject("ListViewSongs.Size"), System.Drawing.Size)
            Me.ListViewSongs.TabIndex = CType(resources.GetObject("ListViewSongs.TabIndex"), Integer)
            Me.ListViewSongs.Tag = ""
            Me.ListViewSongs.Text = resources.GetString("ListViewSongs.Text")
            Me.ToolTipMain.SetToolTip(Me.ListViewSongs, resources.GetString("ListViewSongs.ToolTip"))
            Me.ListViewSongs.View = System.Windows.Forms.View.Details
            Me.ListViewSongs.Visible = CType(resources.GetObject("ListViewSongs.Visible"), Boolean)
            '
            'ColumnHeader1
            '
            Me.ColumnHeader1.Text = resources.GetString("ColumnHeader1.Text")
            Me.ColumnHeader1.TextAlign = CType(resources.GetObject("ColumnHeader1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ColumnHeader1.Width = CType(resources.GetObject("ColumnHeader1.Width"), Integer)
            '
            'ColumnHeader4
            '
            Me.ColumnHeader4.Text = resources.GetString("ColumnHeader4.Text")
            Me.ColumnHeader4.TextAlign = CType(resources.GetObject("ColumnHeader4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ColumnHeader4.Width = CType(resources.GetObject("ColumnHeader4.Width"), Integer)
            '
            'ColumnHeader2
            '
            Me.ColumnHeader2.Text = resources.GetString("ColumnHeader2.Text")
            Me.ColumnHeader2.TextAlign = CType(resources.GetObject("ColumnHeader2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ColumnHeader2.Width = CType(resources.GetObject("ColumnHeader2.Width"), Integer)
            '
            'ColumnHeader5
            '
            Me.ColumnHeader5.Text = resources.GetString("ColumnHeader5.Text")
            Me.ColumnHeader5.TextAlign = CType(resources.GetObject("ColumnHeader5.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ColumnHeader5.Width = CType(resources.GetObject("ColumnHeader5.Width"), Integer)
            '
            'ColumnHeader3
            '
            Me.ColumnHeader3.Text = resources.GetString("ColumnHeader3.Text")
            Me.ColumnHeader3.TextAlign = CType(resources.GetObject("ColumnHeader3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ColumnHeader3.Width = CType(resources.GetObject("ColumnHeader3.Width"), Integer)
            '
            'ColumnHeader6
            '
            Me.ColumnHeader6.Text = resources.GetString("ColumnHeader6.Text")
            Me.ColumnHeader6.TextAlign = CType(resources.GetObject("ColumnHeader6.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ColumnHeader6.Width = CType(resources.GetObject("ColumnHeader6.Width"), Integer)
            '
            'ColumnHeader7
            '
            Me.ColumnHeader7.Text = resources.GetString("ColumnHeader7.Text")
            Me.ColumnHeader7.TextAlign = CType(resources.GetObject("ColumnHeader7.TextAlign"), System.Windows.Forms.HorizontalAlignment)
            Me.ColumnHeader7.Width = CType(resources.GetObject("ColumnHeader7.Width"), Integer)
            '
            'ContextMenuSongList
            '
            Me.ContextMenuSongList.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem5, Me.MenuItem2, Me.MenuItem17, Me.MenuItem13, Me.MenuItem16, Me.MenuItemRenameClipboard, Me.MenuItemFreeDB, Me.MenuItem18, Me.MenuItemCheckin, Me.MenuItemDelete, Me.MenuItem1, Me.MenuItem20, Me.MenuItem21})
            Me.ContextMenuSongList.RightToLeft = CType(resources.GetObject("ContextMenuSongList.RightToLeft"), System.Windows.Forms.RightToLeft)
            '
            'MenuItem4
            '
            Me.MenuItem4.Enabled = CType(resources.GetObject("MenuItem4.Enabled"), Boolean)
            Me.MenuItem4.Index = 0
            Me.MenuItem4.Shortcut = CType(resources.GetObject("MenuItem4.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem4.ShowShortcut = CType(resources.GetObject("MenuItem4.ShowShortcut"), Boolean)
            Me.MenuItem4.Text = resources.GetString("MenuItem4.Text")
            Me.MenuItem4.Visible = CType(resources.GetObject("MenuItem4.Visible"), Boolean)
            '
            'MenuItem5
            '
            Me.MenuItem5.Enabled = CType(resources.GetObject("MenuItem5.Enabled"), Boolean)
            Me.MenuItem5.Index = 1
            Me.MenuItem5.Shortcut = CType(resources.GetObject("MenuItem5.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem5.ShowShortcut = CType(resources.GetObject("MenuItem5.ShowShortcut"), Boolean)
            Me.MenuItem5.Text = resources.GetString("MenuItem5.Text")
            Me.MenuItem5.Visible = CType(resources.GetObject("MenuItem5.Visible"), Boolean)
            '
            'MenuItem2
            '
            Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
            Me.MenuItem2.Index = 2
            Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
            Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
            Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
            '
            'MenuItem17
            '
            Me.MenuItem17.Enabled = CType(resources.GetObject("MenuItem17.Enabled"), Boolean)
            Me.MenuItem17.Index = 3
            Me.MenuItem17.Shortcut = CType(resources.GetObject("MenuItem17.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem17.ShowShortcut = CType(resources.GetObject("MenuItem17.ShowShortcut"), Boolean)
            Me.MenuItem17.Text = resources.GetString("MenuItem17.Text")
            Me.MenuItem17.Visible = CType(resources.GetObject("MenuItem17.Visible"), Boolean)
            '
            'MenuItem13
            '
            Me.MenuItem13.Enabled = CType(resources.GetObject("MenuItem13.Enabled"), Boolean)
            Me.MenuItem13.Index = 4
            Me.MenuItem13.Shortcut = CType(resources.GetObject("MenuItem13.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem13.ShowShortcut = CType(resources.GetObject("MenuItem13.ShowShortcut"), Boolean)
            Me.MenuItem13.Text = resources.GetString("MenuItem13.Text")
            Me.MenuItem13.Visible = CType(resources.GetObject("MenuItem13.Visible"), Boolean)
            '
            'MenuItem16
            '
            Me.MenuItem16.Enabled = CType(resources.GetObject("MenuItem16.Enabled"), Boolean)
            Me.MenuItem16.Index = 5
            Me.MenuItem16.Shortcut = CType(resources.GetObject("MenuItem16.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem16.ShowShortcut = CType(resources.GetObject("MenuItem16.ShowShortcut"), Boolean)
            Me.MenuItem16.Text = resources.GetString("MenuItem16.Text")
            Me.MenuItem16.Visible = CType(resources.GetObject("MenuItem16.Visible"), Boolean)
            '
            'MenuItemRenameClipboard
            '
            Me.MenuItemRenameClipboard.Enabled = CType(resources.GetObject("MenuItemRenameClipboard.Enabled"), Boolean)
            Me.MenuItemRenameClipboard.Index = 6
            Me.MenuItemRenameClipboard.Shortcut = CType(resources.GetObject("MenuItemRenameClipboard.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemRenameClipboard.ShowShortcut = CType(resources.GetObject("MenuItemRenameClipboard.ShowShortcut"), Boolean)
            Me.MenuItemRenameClipboard.Text = resources.GetString("MenuItemRenameClipboard.Text")
            Me.MenuItemRenameClipboard.Visible = CType(resources.GetObject("MenuItemRenameClipboard.Visible"), Boolean)
            '
            'MenuItemFreeDB
            '
            Me.MenuItemFreeDB.Enabled = CType(resources.GetObject("MenuItemFreeDB.Enabled"), Boolean)
            Me.MenuItemFreeDB.Index = 7
            Me.MenuItemFreeDB.Shortcut = CType(resources.GetObject("MenuItemFreeDB.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemFreeDB.ShowShortcut = CType(resources.GetObject("MenuItemFreeDB.ShowShortcut"), Boolean)
            Me.MenuItemFreeDB.Text = resources.GetString("MenuItemFreeDB.Text")
            Me.MenuItemFreeDB.Visible = CType(resources.GetObject("MenuItemFreeDB.Visible"), Boolean)
            '
            'MenuItem18
            '
            Me.MenuItem18.Enabled = CType(resources.GetObject("MenuItem18.Enabled"), Boolean)
            Me.MenuItem18.Index = 8
            Me.MenuItem18.Shortcut = CType(resources.GetObject("MenuItem18.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem18.ShowShortcut = CType(resources.GetObject("MenuItem18.ShowShortcut"), Boolean)
            Me.MenuItem18.Text = resources.GetString("MenuItem18.Text")
            Me.MenuItem18.Visible = CType(resources.GetObject("MenuItem18.Visible"), Boolean)
            '
            'MenuItemCheckin
            '
            Me.MenuItemCheckin.Enabled = CType(resources.GetObject("MenuItemCheckin.Enabled"), Boolean)
            Me.MenuItemCheckin.Index = 9
            Me.MenuItemCheckin.Shortcut = CType(resources.GetObject("MenuItemCheckin.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemCheckin.ShowShortcut = CType(resources.GetObject("MenuItemCheckin.ShowShortcut"), Boolean)
            Me.MenuItemCheckin.Text = resources.GetString("MenuItemCheckin.Text")
            Me.MenuItemCheckin.Visible = CType(resources.GetObject("MenuItemCheckin.Visible"), Boolean)
            '
            'MenuItemDelete
            '
            Me.MenuItemDelete.Enabled = CType(resources.GetObject("MenuItemDelete.Enabled"), Boolean)
            Me.MenuItemDelete.Index = 10
            Me.MenuItemDelete.Shortcut = CType(resources.GetObject("MenuItemDelete.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemDelete.ShowShortcut = CType(resources.GetObject("MenuItemDelete.ShowShortcut"), Boolean)
            Me.MenuItemDelete.Text = resources.GetString("MenuItemDelete.Text")
            Me.MenuItemDelete.Visible = CType(resources.GetObject("MenuItemDelete.Visible"), Boolean)
            '
            'MenuItem1
            '
            Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
            Me.MenuItem1.Index = 11
            Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
            Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
            Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
            '
            'MenuItem20
            '
            Me.MenuItem20.Enabled = CType(resources.GetObject("MenuItem20.Enabled"), Boolean)
            Me.MenuItem20.Index = 12
            Me.MenuItem20.Shortcut = CType(resources.GetObject("MenuItem20.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem20.ShowShortcut = CType(resources.GetObject("MenuItem20.ShowShortcut"), Boolean)
            Me.MenuItem20.Text = resources.GetString("MenuItem20.Text")
            Me.MenuItem20.Visible = CType(resources.GetObject("MenuItem20.Visible"), Boolean)
            '
            'MenuItem21
            '
            Me.MenuItem21.Enabled = CType(resources.GetObject("MenuItem21.Enabled"), Boolean)
            Me.MenuItem21.Index = 13
            Me.MenuItem21.Shortcut = CType(resources.GetObject("MenuItem21.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem21.ShowShortcut = CType(resources.GetObject("MenuItem21.ShowShortcut"), Boolean)
            Me.MenuItem21.Text = resources.GetString("MenuItem21.Text")
            Me.MenuItem21.Visible = CType(resources.GetObject("MenuItem21.Visible"), Boolean)
            '
            'Timer1
            '
            Me.Timer1.Enabled = True
            Me.Timer1.Interval = 1000
            '
            'ButtonMini
            '
            Me.ButtonMini.AccessibleDescription = resources.GetString("ButtonMini.AccessibleDescription")
            Me.ButtonMini.AccessibleName = resources.GetString("ButtonMini.AccessibleName")
            Me.ButtonMini.Anchor = CType(resources.GetObject("ButtonMini.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonMini.BackgroundImage = CType(resources.GetObject("ButtonMini.BackgroundImage"), System.Drawing.Image)
            Me.ButtonMini.Dock = CType(resources.GetObject("ButtonMini.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonMini.Enabled = CType(resources.GetObject("ButtonMini.Enabled"), Boolean)
            Me.ButtonMini.FlatStyle = CType(resources.GetObject("ButtonMini.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonMini.Font = CType(resources.GetObject("ButtonMini.Font"), System.Drawing.Font)
            Me.ButtonMini.Image = CType(resources.GetObject("ButtonMini.Image"), System.Drawing.Image)
            Me.ButtonMini.ImageAlign = CType(resources.GetObject("ButtonMini.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonMini.ImageIndex = CType(resources.GetObject("ButtonMini.ImageIndex"), Integer)
            Me.ButtonMini.ImeMode = CType(resources.GetObject("ButtonMini.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonMini.Location = CType(resources.GetObject("ButtonMini.Location"), System.Drawing.Point)
            Me.ButtonMini.Name = "ButtonMini"
            Me.ButtonMini.RightToLeft = CType(resources.GetObject("ButtonMini.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonMini.Size = CType(resources.GetObject("ButtonMini.Size"), System.Drawing.Size)
            Me.ButtonMini.TabIndex = CType(resources.GetObject("ButtonMini.TabIndex"), Integer)
            Me.ButtonMini.Tag = ""
            Me.ButtonMini.Text = resources.GetString("ButtonMini.Text")
            Me.ButtonMini.TextAlign = CType(resources.GetObject("ButtonMini.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonMini, resources.GetString("ButtonMini.ToolTip"))
            Me.ButtonMini.Visible = CType(resources.GetObject("ButtonMini.Visible"), Boolean)
            '
            'LabelDiscName
            '
            Me.LabelDiscName.AccessibleDescription = resources.GetString("LabelDiscName.AccessibleDescription")
            Me.LabelDiscName.AccessibleName = resources.GetString("LabelDiscName.AccessibleName")
            Me.LabelDiscName.Anchor = CType(resources.GetObject("LabelDiscName.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.LabelDiscName.AutoSize = CType(resources.GetObject("LabelDiscName.AutoSize"), Boolean)
            Me.LabelDiscName.Dock = CType(resources.GetObject("LabelDiscName.Dock"), System.Windows.Forms.DockStyle)
            Me.LabelDiscName.Enabled = CType(resources.GetObject("LabelDiscName.Enabled"), Boolean)
            Me.LabelDiscName.Font = CType(resources.GetObject("LabelDiscName.Font"), System.Drawing.Font)
            Me.LabelDiscName.Image = CType(resources.GetObject("LabelDiscName.Image"), System.Drawing.Image)
            Me.LabelDiscName.ImageAlign = CType(resources.GetObject("LabelDiscName.ImageAlign"), System.Drawing.ContentAlignment)
            Me.LabelDiscName.ImageIndex = CType(resources.GetObject("LabelDiscName.ImageIndex"), Integer)
            Me.LabelDiscName.ImeMode = CType(resources.GetObject("LabelDiscName.ImeMode"), System.Windows.Forms.ImeMode)
            Me.LabelDiscName.Location = CType(resources.GetObject("LabelDiscName.Location"), System.Drawing.Point)
            Me.LabelDiscName.Name = "LabelDiscName"
            Me.LabelDiscName.RightToLeft = CType(resources.GetObject("LabelDiscName.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.LabelDiscName.Size = CType(resources.GetObject("LabelDiscName.Size"), System.Drawing.Size)
            Me.LabelDiscName.TabIndex = CType(resources.GetObject("LabelDiscName.TabIndex"), Integer)
            Me.LabelDiscName.Text = resources.GetString("LabelDiscName.Text")
            Me.LabelDiscName.TextAlign = CType(resources.GetObject("LabelDiscName.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.LabelDiscName, resources.GetString("LabelDiscName.ToolTip"))
            Me.LabelDiscName.Visible = CType(resources.GetObject("LabelDiscName.Visible"), Boolean)
            '
            'StatusBar1
            '
            Me.StatusBar1.AccessibleDescription = resources.GetString("StatusBar1.AccessibleDescription")
            Me.StatusBar1.AccessibleName = resources.GetString("StatusBar1.AccessibleName")
            Me.StatusBar1.Anchor = CType(resources.GetObject("StatusBar1.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.StatusBar1.BackgroundImage = CType(resources.GetObject("StatusBar1.BackgroundImage"), System.Drawing.Image)
            Me.StatusBar1.Dock = CType(resources.GetObject("StatusBar1.Dock"), System.Windows.Forms.DockStyle)
            Me.StatusBar1.Enabled = CType(resources.GetObject("StatusBar1.Enabled"), Boolean)
            Me.StatusBar1.Font = CType(resources.GetObject("StatusBar1.Font"), System.Drawing.Font)
            Me.StatusBar1.ImeMode = CType(resources.GetObject("StatusBar1.ImeMode"), System.Windows.Forms.ImeMode)
            Me.StatusBar1.Location = CType(resources.GetObject("StatusBar1.Location"), System.Drawing.Point)
            Me.StatusBar1.Name = "StatusBar1"
            Me.StatusBar1.RightToLeft = CType(resources.GetObject("StatusBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.StatusBar1.Size = CType(resources.GetObject("StatusBar1.Size"), System.Drawing.Size)
            Me.StatusBar1.TabIndex = CType(resources.GetObject("StatusBar1.TabIndex"), Integer)
            Me.StatusBar1.Text = resources.GetString("StatusBar1.Text")
            Me.ToolTipMain.SetToolTip(Me.StatusBar1, resources.GetString("StatusBar1.ToolTip"))
            Me.StatusBar1.Visible = CType(resources.GetObject("StatusBar1.Visible"), Boolean)
            '
            'ButtonInfo
            '
            Me.ButtonInfo.AccessibleDescription = resources.GetString("ButtonInfo.AccessibleDescription")
            Me.ButtonInfo.AccessibleName = resources.GetString("ButtonInfo.AccessibleName")
            Me.ButtonInfo.Anchor = CType(resources.GetObject("ButtonInfo.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonInfo.BackgroundImage = CType(resources.GetObject("ButtonInfo.BackgroundImage"), System.Drawing.Image)
            Me.ButtonInfo.Dock = CType(resources.GetObject("ButtonInfo.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonInfo.Enabled = CType(resources.GetObject("ButtonInfo.Enabled"), Boolean)
            Me.ButtonInfo.FlatStyle = CType(resources.GetObject("ButtonInfo.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonInfo.Font = CType(resources.GetObject("ButtonInfo.Font"), System.Drawing.Font)
            Me.ButtonInfo.Image = CType(resources.GetObject("ButtonInfo.Image"), System.Drawing.Image)
            Me.ButtonInfo.ImageAlign = CType(resources.GetObject("ButtonInfo.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonInfo.ImageIndex = CType(resources.GetObject("ButtonInfo.ImageIndex"), Integer)
            Me.ButtonInfo.ImeMode = CType(resources.GetObject("ButtonInfo.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonInfo.Location = CType(resources.GetObject("ButtonInfo.Location"), System.Drawing.Point)
            Me.ButtonInfo.Name = "ButtonInfo"
            Me.ButtonInfo.RightToLeft = CType(resources.GetObject("ButtonInfo.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonInfo.Size = CType(resources.GetObject("ButtonInfo.Size"), System.Drawing.Size)
            Me.ButtonInfo.TabIndex = CType(resources.GetObject("ButtonInfo.TabIndex"), Integer)
            Me.ButtonInfo.Tag = ""
            Me.ButtonInfo.Text = resources.GetString("ButtonInfo.Text")
            Me.ButtonInfo.TextAlign = CType(resources.GetObject("ButtonInfo.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonInfo, resources.GetString("ButtonInfo.ToolTip"))
            Me.ButtonInfo.Visible = CType(resources.GetObject("ButtonInfo.Visible"), Boolean)
            '
            'ContextMenuApp
            '
            Me.ContextMenuApp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10, Me.MenuItemTr1, Me.MenuItem11, Me.MenuItemTr2, Me.MenuItem3, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItemEject, Me.MenuItemPoweroff, Me.MenuItem12, Me.MenuItemOMG, Me.MenuItemTr3, Me.MenuItemClose, Me.MenuItemTr4, Me.MenuItemShowWindow, Me.MenuItemGo, Me.MenuItemImport})
            Me.ContextMenuApp.RightToLeft = CType(resources.GetObject("ContextMenuApp.RightToLeft"), System.Windows.Forms.RightToLeft)
            '
            'MenuItem10
            '
            Me.MenuItem10.Enabled = CType(resources.GetObject("MenuItem10.Enabled"), Boolean)
            Me.MenuItem10.Index = 0
            Me.MenuItem10.Shortcut = CType(resources.GetObject("MenuItem10.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem10.ShowShortcut = CType(resources.GetObject("MenuItem10.ShowShortcut"), Boolean)
            Me.MenuItem10.Text = resources.GetString("MenuItem10.Text")
            Me.MenuItem10.Visible = CType(resources.GetObject("MenuItem10.Visible"), Boolean)
            '
            'MenuItemTr1
            '
            Me.MenuItemTr1.Enabled = CType(resources.GetObject("MenuItemTr1.Enabled"), Boolean)
            Me.MenuItemTr1.Index = 1
            Me.MenuItemTr1.Shortcut = CType(resources.GetObject("MenuItemTr1.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemTr1.ShowShortcut = CType(resources.GetObject("MenuItemTr1.ShowShortcut"), Boolean)
            Me.MenuItemTr1.Text = resources.GetString("MenuItemTr1.Text")
            Me.MenuItemTr1.Visible = CType(resources.GetObject("MenuItemTr1.Visible"), Boolean)
            '
            'MenuItem11
            '
            Me.MenuItem11.Enabled = CType(resources.GetObject("MenuItem11.Enabled"), Boolean)
            Me.MenuItem11.Index = 2
            Me.MenuItem11.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem14, Me.MenuItemRecPause, Me.MenuItemRecUnPause, Me.MenuItemRecStop, Me.MenuItemFF, Me.MenuItemRew, Me.MenuItem15, Me.MenuItem19})
            Me.MenuItem11.Shortcut = CType(resources.GetObject("MenuItem11.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem11.ShowShortcut = CType(resources.GetObject("MenuItem11.ShowShortcut"), Boolean)
            Me.MenuItem11.Text = resources.GetString("MenuItem11.Text")
            Me.MenuItem11.Visible = CType(resources.GetObject("MenuItem11.Visible"), Boolean)
            '
            'MenuItem14
            '
            Me.MenuItem14.Enabled = CType(resources.GetObject("MenuItem14.Enabled"), Boolean)
            Me.MenuItem14.Index = 0
            Me.MenuItem14.Shortcut = CType(resources.GetObject("MenuItem14.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem14.ShowShortcut = CType(resources.GetObject("MenuItem14.ShowShortcut"), Boolean)
            Me.MenuItem14.Text = resources.GetString("MenuItem14.Text")
            Me.MenuItem14.Visible = CType(resources.GetObject("MenuItem14.Visible"), Boolean)
            '
            'MenuItemRecPause
            '
            Me.MenuItemRecPause.Enabled = CType(resources.GetObject("MenuItemRecPause.Enabled"), Boolean)
            Me.MenuItemRecPause.Index = 1
            Me.MenuItemRecPause.Shortcut = CType(resources.GetObject("MenuItemRecPause.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemRecPause.ShowShortcut = CType(resources.GetObject("MenuItemRecPause.ShowShortcut"), Boolean)
            Me.MenuItemRecPause.Text = resources.GetString("MenuItemRecPause.Text")
            Me.MenuItemRecPause.Visible = CType(resources.GetObject("MenuItemRecPause.Visible"), Boolean)
            '
            'MenuItemRecUnPause
            '
            Me.MenuItemRecUnPause.Enabled = CType(resources.GetObject("MenuItemRecUnPause.Enabled"), Boolean)
            Me.MenuItemRecUnPause.Index = 2
            Me.MenuItemRecUnPause.Shortcut = CType(resources.GetObject("MenuItemRecUnPause.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemRecUnPause.ShowShortcut = CType(resources.GetObject("MenuItemRecUnPause.ShowShortcut"), Boolean)
            Me.MenuItemRecUnPause.Text = resources.GetString("MenuItemRecUnPause.Text")
            Me.MenuItemRecUnPause.Visible = CType(resources.GetObject("MenuItemRecUnPause.Visible"), Boolean)
            '
            'MenuItemRecStop
            '
            Me.MenuItemRecStop.Enabled = CType(resources.GetObject("MenuItemRecStop.Enabled"), Boolean)
            Me.MenuItemRecStop.Index = 3
            Me.MenuItemRecStop.Shortcut = CType(resources.GetObject("MenuItemRecStop.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemRecStop.ShowShortcut = CType(resources.GetObject("MenuItemRecStop.ShowShortcut"), Boolean)
            Me.MenuItemRecStop.Text = resources.GetString("MenuItemRecStop.Text")
            Me.MenuItemRecStop.Visible = CType(resources.GetObject("MenuItemRecStop.Visible"), Boolean)
            '
            'MenuItemFF
            '
            Me.MenuItemFF.Enabled = CType(resources.GetObject("MenuItemFF.Enabled"), Boolean)
            Me.MenuItemFF.Index = 4
            Me.MenuItemFF.Shortcut = CType(resources.GetObject("MenuItemFF.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemFF.ShowShortcut = CType(resources.GetObject("MenuItemFF.ShowShortcut"), Boolean)
            Me.MenuItemFF.Text = resources.GetString("MenuItemFF.Text")
            Me.MenuItemFF.Visible = CType(resources.GetObject("MenuItemFF.Visible"), Boolean)
            '
            'MenuItemRew
            '
            Me.MenuItemRew.Enabled = CType(resources.GetObject("MenuItemRew.Enabled"), Boolean)
            Me.MenuItemRew.Index = 5
            Me.MenuItemRew.Shortcut = CType(resources.GetObject("MenuItemRew.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemRew.ShowShortcut = CType(resources.GetObject("MenuItemRew.ShowShortcut"), Boolean)
            Me.MenuItemRew.Text = resources.GetString("MenuItemRew.Text")
            Me.MenuItemRew.Visible = CType(resources.GetObject("MenuItemRew.Visible"), Boolean)
            '
            'MenuItem15
            '
            Me.MenuItem15.Enabled = CType(resources.GetObject("MenuItem15.Enabled"), Boolean)
            Me.MenuItem15.Index = 6
            Me.MenuItem15.Shortcut = CType(resources.GetObject("MenuItem15.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem15.ShowShortcut = CType(resources.GetObject("MenuItem15.ShowShortcut"), Boolean)
            Me.MenuItem15.Text = resources.GetString("MenuItem15.Text")
            Me.MenuItem15.Visible = CType(resources.GetObject("MenuItem15.Visible"), Boolean)
            '
            'MenuItem19
            '
            Me.MenuItem19.Enabled = CType(resources.GetObject("MenuItem19.Enabled"), Boolean)
            Me.MenuItem19.Index = 7
            Me.MenuItem19.Shortcut = CType(resources.GetObject("MenuItem19.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem19.ShowShortcut = CType(resources.GetObject("MenuItem19.ShowShortcut"), Boolean)
            Me.MenuItem19.Text = resources.GetString("MenuItem19.Text")
            Me.MenuItem19.Visible = CType(resources.GetObject("MenuItem19.Visible"), Boolean)
            '
            'MenuItemTr2
            '
            Me.MenuItemTr2.Enabled = CType(resources.GetObject("MenuItemTr2.Enabled"), Boolean)
            Me.MenuItemTr2.Index = 3
            Me.MenuItemTr2.Shortcut = CType(resources.GetObject("MenuItemTr2.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemTr2.ShowShortcut = CType(resources.GetObject("MenuItemTr2.ShowShortcut"), Boolean)
            Me.MenuItemTr2.Text = resources.GetString("MenuItemTr2.Text")
            Me.MenuItemTr2.Visible = CType(resources.GetObject("MenuItemTr2.Visible"), Boolean)
            '
            'MenuItem3
            '
            Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
            Me.MenuItem3.Index = 4
            Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
            Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
            Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
            '
            'MenuItem6
            '
            Me.MenuItem6.Enabled = CType(resources.GetObject("MenuItem6.Enabled"), Boolean)
            Me.MenuItem6.Index = 5
            Me.MenuItem6.Shortcut = CType(resources.GetObject("MenuItem6.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem6.ShowShortcut = CType(resources.GetObject("MenuItem6.ShowShortcut"), Boolean)
            Me.MenuItem6.Text = resources.GetString("MenuItem6.Text")
            Me.MenuItem6.Visible = CType(resources.GetObject("MenuItem6.Visible"), Boolean)
            '
            'MenuItem7
            '
            Me.MenuItem7.Enabled = CType(resources.GetObject("MenuItem7.Enabled"), Boolean)
            Me.MenuItem7.Index = 6
            Me.MenuItem7.Shortcut = CType(resources.GetObject("MenuItem7.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem7.ShowShortcut = CType(resources.GetObject("MenuItem7.ShowShortcut"), Boolean)
            Me.MenuItem7.Text = resources.GetString("MenuItem7.Text")
            Me.MenuItem7.Visible = CType(resources.GetObject("MenuItem7.Visible"), Boolean)
            '
            'MenuItem8
            '
            Me.MenuItem8.Enabled = CType(resources.GetObject("MenuItem8.Enabled"), Boolean)
            Me.MenuItem8.Index = 7
            Me.MenuItem8.Shortcut = CType(resources.GetObject("MenuItem8.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem8.ShowShortcut = CType(resources.GetObject("MenuItem8.ShowShortcut"), Boolean)
            Me.MenuItem8.Text = resources.GetString("MenuItem8.Text")
            Me.MenuItem8.Visible = CType(resources.GetObject("MenuItem8.Visible"), Boolean)
            '
            'MenuItem9
            '
            Me.MenuItem9.Enabled = CType(resources.GetObject("MenuItem9.Enabled"), Boolean)
            Me.MenuItem9.Index = 8
            Me.MenuItem9.Shortcut = CType(resources.GetObject("MenuItem9.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem9.ShowShortcut = CType(resources.GetObject("MenuItem9.ShowShortcut"), Boolean)
            Me.MenuItem9.Text = resources.GetString("MenuItem9.Text")
            Me.MenuItem9.Visible = CType(resources.GetObject("MenuItem9.Visible"), Boolean)
            '
            'MenuItemEject
            '
            Me.MenuItemEject.Enabled = CType(resources.GetObject("MenuItemEject.Enabled"), Boolean)
            Me.MenuItemEject.Index = 9
            Me.MenuItemEject.Shortcut = CType(resources.GetObject("MenuItemEject.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemEject.ShowShortcut = CType(resources.GetObject("MenuItemEject.ShowShortcut"), Boolean)
            Me.MenuItemEject.Text = resources.GetString("MenuItemEject.Text")
            Me.MenuItemEject.Visible = CType(resources.GetObject("MenuItemEject.Visible"), Boolean)
            '
            'MenuItemPoweroff
            '
            Me.MenuItemPoweroff.Enabled = CType(resources.GetObject("MenuItemPoweroff.Enabled"), Boolean)
            Me.MenuItemPoweroff.Index = 10
            Me.MenuItemPoweroff.Shortcut = CType(resources.GetObject("MenuItemPoweroff.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemPoweroff.ShowShortcut = CType(resources.GetObject("MenuItemPoweroff.ShowShortcut"), Boolean)
            Me.MenuItemPoweroff.Text = resources.GetString("MenuItemPoweroff.Text")
            Me.MenuItemPoweroff.Visible = CType(resources.GetObject("MenuItemPoweroff.Visible"), Boolean)
            '
            'MenuItem12
            '
            Me.MenuItem12.Enabled = CType(resources.GetObject("MenuItem12.Enabled"), Boolean)
            Me.MenuItem12.Index = 11
            Me.MenuItem12.Shortcut = CType(resources.GetObject("MenuItem12.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItem12.ShowShortcut = CType(resources.GetObject("MenuItem12.ShowShortcut"), Boolean)
            Me.MenuItem12.Text = resources.GetString("MenuItem12.Text")
            Me.MenuItem12.Visible = CType(resources.GetObject("MenuItem12.Visible"), Boolean)
            '
            'MenuItemOMG
            '
            Me.MenuItemOMG.Enabled = CType(resources.GetObject("MenuItemOMG.Enabled"), Boolean)
            Me.MenuItemOMG.Index = 12
            Me.MenuItemOMG.Shortcut = CType(resources.GetObject("MenuItemOMG.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemOMG.ShowShortcut = CType(resources.GetObject("MenuItemOMG.ShowShortcut"), Boolean)
            Me.MenuItemOMG.Text = resources.GetString("MenuItemOMG.Text")
            Me.MenuItemOMG.Visible = CType(resources.GetObject("MenuItemOMG.Visible"), Boolean)
            '
            'MenuItemTr3
            '
            Me.MenuItemTr3.Enabled = CType(resources.GetObject("MenuItemTr3.Enabled"), Boolean)
            Me.MenuItemTr3.Index = 13
            Me.MenuItemTr3.Shortcut = CType(resources.GetObject("MenuItemTr3.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemTr3.ShowShortcut = CType(resources.GetObject("MenuItemTr3.ShowShortcut"), Boolean)
            Me.MenuItemTr3.Text = resources.GetString("MenuItemTr3.Text")
            Me.MenuItemTr3.Visible = CType(resources.GetObject("MenuItemTr3.Visible"), Boolean)
            '
            'MenuItemClose
            '
            Me.MenuItemClose.Enabled = CType(resources.GetObject("MenuItemClose.Enabled"), Boolean)
            Me.MenuItemClose.Index = 14
            Me.MenuItemClose.Shortcut = CType(resources.GetObject("MenuItemClose.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemClose.ShowShortcut = CType(resources.GetObject("MenuItemClose.ShowShortcut"), Boolean)
            Me.MenuItemClose.Text = resources.GetString("MenuItemClose.Text")
            Me.MenuItemClose.Visible = CType(resources.GetObject("MenuItemClose.Visible"), Boolean)
            '
            'MenuItemTr4
            '
            Me.MenuItemTr4.Enabled = CType(resources.GetObject("MenuItemTr4.Enabled"), Boolean)
            Me.MenuItemTr4.Index = 15
            Me.MenuItemTr4.Shortcut = CType(resources.GetObject("MenuItemTr4.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemTr4.ShowShortcut = CType(resources.GetObject("MenuItemTr4.ShowShortcut"), Boolean)
            Me.MenuItemTr4.Text = resources.GetString("MenuItemTr4.Text")
            Me.MenuItemTr4.Visible = CType(resources.GetObject("MenuItemTr4.Visible"), Boolean)
            '
            'MenuItemShowWindow
            '
            Me.MenuItemShowWindow.Enabled = CType(resources.GetObject("MenuItemShowWindow.Enabled"), Boolean)
            Me.MenuItemShowWindow.Index = 16
            Me.MenuItemShowWindow.Shortcut = CType(resources.GetObject("MenuItemShowWindow.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemShowWindow.ShowShortcut = CType(resources.GetObject("MenuItemShowWindow.ShowShortcut"), Boolean)
            Me.MenuItemShowWindow.Text = resources.GetString("MenuItemShowWindow.Text")
            Me.MenuItemShowWindow.Visible = CType(resources.GetObject("MenuItemShowWindow.Visible"), Boolean)
            '
            'MenuItemGo
            '
            Me.MenuItemGo.Enabled = CType(resources.GetObject("MenuItemGo.Enabled"), Boolean)
            Me.MenuItemGo.Index = 17
            Me.MenuItemGo.Shortcut = CType(resources.GetObject("MenuItemGo.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemGo.ShowShortcut = CType(resources.GetObject("MenuItemGo.ShowShortcut"), Boolean)
            Me.MenuItemGo.Text = resources.GetString("MenuItemGo.Text")
            Me.MenuItemGo.Visible = CType(resources.GetObject("MenuItemGo.Visible"), Boolean)
            '
            'MenuItemImport
            '
            Me.MenuItemImport.Enabled = CType(resources.GetObject("MenuItemImport.Enabled"), Boolean)
            Me.MenuItemImport.Index = 18
            Me.MenuItemImport.Shortcut = CType(resources.GetObject("MenuItemImport.Shortcut"), System.Windows.Forms.Shortcut)
            Me.MenuItemImport.ShowShortcut = CType(resources.GetObject("MenuItemImport.ShowShortcut"), Boolean)
            Me.MenuItemImport.Text = resources.GetString("MenuItemImport.Text")
            Me.MenuItemImport.Visible = CType(resources.GetObject("MenuItemImport.Visible"), Boolean)
            '
            'OpenFileDialogOMG
            '
            Me.OpenFileDialogOMG.DefaultExt = "*.omg"
            Me.OpenFileDialogOMG.Filter = resources.GetString("OpenFileDialogOMG.Filter")
            Me.OpenFileDialogOMG.Multiselect = True
            Me.OpenFileDialogOMG.RestoreDirectory = True
            Me.OpenFileDialogOMG.Title = resources.GetString("OpenFileDialogOMG.Title")
            '
            'ButtonRecord
            '
            Me.ButtonRecord.AccessibleDescription = resources.GetString("ButtonRecord.AccessibleDescription")
            Me.ButtonRecord.AccessibleName = resources.GetString("ButtonRecord.AccessibleName")
            Me.ButtonRecord.Anchor = CType(resources.GetObject("ButtonRecord.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonRecord.BackgroundImage = CType(resources.GetObject("ButtonRecord.BackgroundImage"), System.Drawing.Image)
            Me.ButtonRecord.Dock = CType(resources.GetObject("ButtonRecord.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonRecord.Enabled = CType(resources.GetObject("ButtonRecord.Enabled"), Boolean)
            Me.ButtonRecord.FlatStyle = CType(resources.GetObject("ButtonRecord.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonRecord.Font = CType(resources.GetObject("ButtonRecord.Font"), System.Drawing.Font)
            Me.ButtonRecord.Image = CType(resources.GetObject("ButtonRecord.Image"), System.Drawing.Image)
            Me.ButtonRecord.ImageAlign = CType(resources.GetObject("ButtonRecord.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonRecord.ImageIndex = CType(resources.GetObject("ButtonRecord.ImageIndex"), Integer)
            Me.ButtonRecord.ImeMode = CType(resources.GetObject("ButtonRecord.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonRecord.Location = CType(resources.GetObject("ButtonRecord.Location"), System.Drawing.Point)
            Me.ButtonRecord.Name = "ButtonRecord"
            Me.ButtonRecord.RightToLeft = CType(resources.GetObject("ButtonRecord.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonRecord.Size = CType(resources.GetObject("ButtonRecord.Size"), System.Drawing.Size)
            Me.ButtonRecord.TabIndex = CType(resources.GetObject("ButtonRecord.TabIndex"), Integer)
            Me.ButtonRecord.Tag = ""
            Me.ButtonRecord.Text = resources.GetString("ButtonRecord.Text")
            Me.ButtonRecord.TextAlign = CType(resources.GetObject("ButtonRecord.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonRecord, resources.GetString("ButtonRecord.ToolTip"))
            Me.ButtonRecord.Visible = CType(resources.GetObject("ButtonRecord.Visible"), Boolean)
            '
            'ButtonReorderUp
            '
            Me.ButtonReorderUp.AccessibleDescription = resources.GetString("ButtonReorderUp.AccessibleDescription")
            Me.ButtonReorderUp.AccessibleName = resources.GetString("ButtonReorderUp.AccessibleName")
            Me.ButtonReorderUp.Anchor = CType(resources.GetObject("ButtonReorderUp.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonReorderUp.BackgroundImage = CType(resources.GetObject("ButtonReorderUp.BackgroundImage"), System.Drawing.Image)
            Me.ButtonReorderUp.Dock = CType(resources.GetObject("ButtonReorderUp.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonReorderUp.Enabled = CType(resources.GetObject("ButtonReorderUp.Enabled"), Boolean)
            Me.ButtonReorderUp.FlatStyle = CType(resources.GetObject("ButtonReorderUp.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonReorderUp.Font = CType(resources.GetObject("ButtonReorderUp.Font"), System.Drawing.Font)
            Me.ButtonReorderUp.Image = CType(resources.GetObject("ButtonReorderUp.Image"), System.Drawing.Image)
            Me.ButtonReorderUp.ImageAlign = CType(resources.GetObject("ButtonReorderUp.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonReorderUp.ImageIndex = CType(resources.GetObject("ButtonReorderUp.ImageIndex"), Integer)
            Me.ButtonReorderUp.ImeMode = CType(resources.GetObject("ButtonReorderUp.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonReorderUp.Location = CType(resources.GetObject("ButtonReorderUp.Location"), System.Drawing.Point)
            Me.ButtonReorderUp.Name = "ButtonReorderUp"
            Me.ButtonReorderUp.RightToLeft = CType(resources.GetObject("ButtonReorderUp.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonReorderUp.Size = CType(resources.GetObject("ButtonReorderUp.Size"), System.Drawing.Size)
            Me.ButtonReorderUp.TabIndex = CType(resources.GetObject("ButtonReorderUp.TabIndex"), Integer)
            Me.ButtonReorderUp.Tag = ""
            Me.ButtonReorderUp.Text = resources.GetString("ButtonReorderUp.Text")
            Me.ButtonReorderUp.TextAlign = CType(resources.GetObject("ButtonReorderUp.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonReorderUp, resources.GetString("ButtonReorderUp.ToolTip"))
            Me.ButtonReorderUp.Visible = CType(resources.GetObject("ButtonReorderUp.Visible"), Boolean)
            '
            'LabelInfo
            '
            Me.LabelInfo.AccessibleDescription = resources.GetString("LabelInfo.AccessibleDescription")
            Me.LabelInfo.AccessibleName = resources.GetString("LabelInfo.AccessibleName")
            Me.LabelInfo.Anchor = CType(resources.GetObject("LabelInfo.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.LabelInfo.AutoSize = CType(resources.GetObject("LabelInfo.AutoSize"), Boolean)
            Me.LabelInfo.Dock = CType(resources.GetObject("LabelInfo.Dock"), System.Windows.Forms.DockStyle)
            Me.LabelInfo.Enabled = CType(resources.GetObject("LabelInfo.Enabled"), Boolean)
            Me.LabelInfo.Font = CType(resources.GetObject("LabelInfo.Font"), System.Drawing.Font)
            Me.LabelInfo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelInfo.Image = CType(resources.GetObject("LabelInfo.Image"), System.Drawing.Image)
            Me.LabelInfo.ImageAlign = CType(resources.GetObject("LabelInfo.ImageAlign"), System.Drawing.ContentAlignment)
            Me.LabelInfo.ImageIndex = CType(resources.GetObject("LabelInfo.ImageIndex"), Integer)
            Me.LabelInfo.ImeMode = CType(resources.GetObject("LabelInfo.ImeMode"), System.Windows.Forms.ImeMode)
            Me.LabelInfo.Location = CType(resources.GetObject("LabelInfo.Location"), System.Drawing.Point)
            Me.LabelInfo.Name = "LabelInfo"
            Me.LabelInfo.RightToLeft = CType(resources.GetObject("LabelInfo.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.LabelInfo.Size = CType(resources.GetObject("LabelInfo.Size"), System.Drawing.Size)
            Me.LabelInfo.TabIndex = CType(resources.GetObject("LabelInfo.TabIndex"), Integer)
            Me.LabelInfo.Text = resources.GetString("LabelInfo.Text")
            Me.LabelInfo.TextAlign = CType(resources.GetObject("LabelInfo.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.LabelInfo, resources.GetString("LabelInfo.ToolTip"))
            Me.LabelInfo.Visible = CType(resources.GetObject("LabelInfo.Visible"), Boolean)
            '
            'LabelInfoTime
            '
            Me.LabelInfoTime.AccessibleDescription = resources.GetString("LabelInfoTime.AccessibleDescription")
            Me.LabelInfoTime.AccessibleName = resources.GetString("LabelInfoTime.AccessibleName")
            Me.LabelInfoTime.Anchor = CType(resources.GetObject("LabelInfoTime.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.LabelInfoTime.AutoSize = CType(resources.GetObject("LabelInfoTime.AutoSize"), Boolean)
            Me.LabelInfoTime.Dock = CType(resources.GetObject("LabelInfoTime.Dock"), System.Windows.Forms.DockStyle)
            Me.LabelInfoTime.Enabled = CType(resources.GetObject("LabelInfoTime.Enabled"), Boolean)
            Me.LabelInfoTime.Font = CType(resources.GetObject("LabelInfoTime.Font"), System.Drawing.Font)
            Me.LabelInfoTime.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelInfoTime.Image = CType(resources.GetObject("LabelInfoTime.Image"), System.Drawing.Image)
            Me.LabelInfoTime.ImageAlign = CType(resources.GetObject("LabelInfoTime.ImageAlign"), System.Drawing.ContentAlignment)
            Me.LabelInfoTime.ImageIndex = CType(resources.GetObject("LabelInfoTime.ImageIndex"), Integer)
            Me.LabelInfoTime.ImeMode = CType(resources.GetObject("LabelInfoTime.ImeMode"), System.Windows.Forms.ImeMode)
            Me.LabelInfoTime.Location = CType(resources.GetObject("LabelInfoTime.Location"), System.Drawing.Point)
            Me.LabelInfoTime.Name = "LabelInfoTime"
            Me.LabelInfoTime.RightToLeft = CType(resources.GetObject("LabelInfoTime.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.LabelInfoTime.Size = CType(resources.GetObject("LabelInfoTime.Size"), System.Drawing.Size)
            Me.LabelInfoTime.TabIndex = CType(resources.GetObject("LabelInfoTime.TabIndex"), Integer)
            Me.LabelInfoTime.Text = resources.GetString("LabelInfoTime.Text")
            Me.LabelInfoTime.TextAlign = CType(resources.GetObject("LabelInfoTime.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.LabelInfoTime, resources.GetString("LabelInfoTime.ToolTip"))
            Me.LabelInfoTime.Visible = CType(resources.GetObject("LabelInfoTime.Visible"), Boolean)
            '
            'ButtonReorderDown
            '
            Me.ButtonReorderDown.AccessibleDescription = resources.GetString("ButtonReorderDown.AccessibleDescription")
            Me.ButtonReorderDown.AccessibleName = resources.GetString("ButtonReorderDown.AccessibleName")
            Me.ButtonReorderDown.Anchor = CType(resources.GetObject("ButtonReorderDown.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonReorderDown.BackgroundImage = CType(resources.GetObject("ButtonReorderDown.BackgroundImage"), System.Drawing.Image)
            Me.ButtonReorderDown.Dock = CType(resources.GetObject("ButtonReorderDown.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonReorderDown.Enabled = CType(resources.GetObject("ButtonReorderDown.Enabled"), Boolean)
            Me.ButtonReorderDown.FlatStyle = CType(resources.GetObject("ButtonReorderDown.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonReorderDown.Font = CType(resources.GetObject("ButtonReorderDown.Font"), System.Drawing.Font)
            Me.ButtonReorderDown.Image = CType(resources.GetObject("ButtonReorderDown.Image"), System.Drawing.Image)
            Me.ButtonReorderDown.ImageAlign = CType(resources.GetObject("ButtonReorderDown.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonReorderDown.ImageIndex = CType(resources.GetObject("ButtonReorderDown.ImageIndex"), Integer)
            Me.ButtonReorderDown.ImeMode = CType(resources.GetObject("ButtonReorderDown.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonReorderDown.Location = CType(resources.GetObject("ButtonReorderDown.Location"), System.Drawing.Point)
            Me.ButtonReorderDown.Name = "ButtonReorderDown"
            Me.ButtonReorderDown.RightToLeft = CType(resources.GetObject("ButtonReorderDown.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonReorderDown.Size = CType(resources.GetObject("ButtonReorderDown.Size"), System.Drawing.Size)
            Me.ButtonReorderDown.TabIndex = CType(resources.GetObject("ButtonReorderDown.TabIndex"), Integer)
            Me.ButtonReorderDown.Tag = ""
            Me.ButtonReorderDown.Text = resources.GetString("ButtonReorderDown.Text")
            Me.ButtonReorderDown.TextAlign = CType(resources.GetObject("ButtonReorderDown.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonReorderDown, resources.GetString("ButtonReorderDown.ToolTip"))
            Me.ButtonReorderDown.Visible = CType(resources.GetObject("ButtonReorderDown.Visible"), Boolean)
            '
            'NotifyIcon1
            '
            Me.NotifyIcon1.ContextMenu = Me.ContextMenuApp
            Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
            Me.NotifyIcon1.Text = resources.GetString("NotifyIcon1.Text")
            Me.NotifyIcon1.Visible = CType(resources.GetObject("NotifyIcon1.Visible"), Boolean)
            '
            'OpenFileDialogSound
            '
            Me.OpenFileDialogSound.Filter = resources.GetString("OpenFileDialogSound.Filter")
            Me.OpenFileDialogSound.Title = resources.GetString("OpenFileDialogSound.Title")
            '
            'LabelProtected
            '
            Me.LabelProtected.AccessibleDescription = resources.GetString("LabelProtected.AccessibleDescription")
            Me.LabelProtected.AccessibleName = resources.GetString("LabelProtected.AccessibleName")
            Me.LabelProtected.Anchor = CType(resources.GetObject("LabelProtected.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.LabelProtected.AutoSize = CType(resources.GetObject("LabelProtected.AutoSize"), Boolean)
            Me.LabelProtected.Dock = CType(resources.GetObject("LabelProtected.Dock"), System.Windows.Forms.DockStyle)
            Me.LabelProtected.Enabled = CType(resources.GetObject("LabelProtected.Enabled"), Boolean)
            Me.LabelProtected.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.LabelProtected.Font = CType(resources.GetObject("LabelProtected.Font"), System.Drawing.Font)
            Me.LabelProtected.Image = CType(resources.GetObject("LabelProtected.Image"), System.Drawing.Image)
            Me.LabelProtected.ImageAlign = CType(resources.GetObject("LabelProtected.ImageAlign"), System.Drawing.ContentAlignment)
            Me.LabelProtected.ImageIndex = CType(resources.GetObject("LabelProtected.ImageIndex"), Integer)
            Me.LabelProtected.ImeMode = CType(resources.GetObject("LabelProtected.ImeMode"), System.Windows.Forms.ImeMode)
            Me.LabelProtected.Location = CType(resources.GetObject("LabelProtected.Location"), System.Drawing.Point)
            Me.LabelProtected.Name = "LabelProtected"
            Me.LabelProtected.RightToLeft = CType(resources.GetObject("LabelProtected.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.LabelProtected.Size = CType(resources.GetObject("LabelProtected.Size"), System.Drawing.Size)
            Me.LabelProtected.TabIndex = CType(resources.GetObject("LabelProtected.TabIndex"), Integer)
            Me.LabelProtected.Text = resources.GetString("LabelProtected.Text")
            Me.LabelProtected.TextAlign = CType(resources.GetObject("LabelProtected.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.LabelProtected, resources.GetString("LabelProtected.ToolTip"))
            Me.LabelProtected.Visible = CType(resources.GetObject("LabelProtected.Visible"), Boolean)
            '
            'TimerMemoryCleanup
            '
            Me.TimerMemoryCleanup.Interval = 30000
            '
            'ComboBoxMultiByte
            '
            Me.ComboBoxMultiByte.AccessibleDescription = resources.GetString("ComboBoxMultiByte.AccessibleDescription")
            Me.ComboBoxMultiByte.AccessibleName = resources.GetString("ComboBoxMultiByte.AccessibleName")
            Me.ComboBoxMultiByte.Anchor = CType(resources.GetObject("ComboBoxMultiByte.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ComboBoxMultiByte.BackgroundImage = CType(resources.GetObject("ComboBoxMultiByte.BackgroundImage"), System.Drawing.Image)
            Me.ComboBoxMultiByte.Dock = CType(resources.GetObject("ComboBoxMultiByte.Dock"), System.Windows.Forms.DockStyle)
            Me.ComboBoxMultiByte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ComboBoxMultiByte.Enabled = CType(resources.GetObject("ComboBoxMultiByte.Enabled"), Boolean)
            Me.ComboBoxMultiByte.Font = CType(resources.GetObject("ComboBoxMultiByte.Font"), System.Drawing.Font)
            Me.ComboBoxMultiByte.ImeMode = CType(resources.GetObject("ComboBoxMultiByte.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ComboBoxMultiByte.IntegralHeight = CType(resources.GetObject("ComboBoxMultiByte.IntegralHeight"), Boolean)
            Me.ComboBoxMultiByte.ItemHeight = CType(resources.GetObject("ComboBoxMultiByte.ItemHeight"), Integer)
            Me.ComboBoxMultiByte.Items.AddRange(New Object() {resources.GetString("ComboBoxMultiByte.Items"), resources.GetString("ComboBoxMultiByte.Items1")})
            Me.ComboBoxMultiByte.Location = CType(resources.GetObject("ComboBoxMultiByte.Location"), System.Drawing.Point)
            Me.ComboBoxMultiByte.MaxDropDownItems = CType(resources.GetObject("ComboBoxMultiByte.MaxDropDownItems"), Integer)
            Me.ComboBoxMultiByte.MaxLength = CType(resources.GetObject("ComboBoxMultiByte.MaxLength"), Integer)
            Me.ComboBoxMultiByte.Name = "ComboBoxMultiByte"
            Me.ComboBoxMultiByte.RightToLeft = CType(resources.GetObject("ComboBoxMultiByte.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ComboBoxMultiByte.Size = CType(resources.GetObject("ComboBoxMultiByte.Size"), System.Drawing.Size)
            Me.ComboBoxMultiByte.TabIndex = CType(resources.GetObject("ComboBoxMultiByte.TabIndex"), Integer)
            Me.ComboBoxMultiByte.Tag = ""
            Me.ComboBoxMultiByte.Text = resources.GetString("ComboBoxMultiByte.Text")
            Me.ToolTipMain.SetToolTip(Me.ComboBoxMultiByte, resources.GetString("ComboBoxMultiByte.ToolTip"))
            Me.ComboBoxMultiByte.Visible = CType(resources.GetObject("ComboBoxMultiByte.Visible"), Boolean)
            '
            'ButtonInvSel
            '
            Me.ButtonInvSel.AccessibleDescription = resources.GetString("ButtonInvSel.AccessibleDescription")
            Me.ButtonInvSel.AccessibleName = resources.GetString("ButtonInvSel.AccessibleName")
            Me.ButtonInvSel.Anchor = CType(resources.GetObject("ButtonInvSel.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonInvSel.BackgroundImage = CType(resources.GetObject("ButtonInvSel.BackgroundImage"), System.Drawing.Image)
            Me.ButtonInvSel.Dock = CType(resources.GetObject("ButtonInvSel.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonInvSel.Enabled = CType(resources.GetObject("ButtonInvSel.Enabled"), Boolean)
            Me.ButtonInvSel.FlatStyle = CType(resources.GetObject("ButtonInvSel.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonInvSel.Font = CType(resources.GetObject("ButtonInvSel.Font"), System.Drawing.Font)
            Me.ButtonInvSel.Image = CType(resources.GetObject("ButtonInvSel.Image"), System.Drawing.Image)
            Me.ButtonInvSel.ImageAlign = CType(resources.GetObject("ButtonInvSel.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonInvSel.ImageIndex = CType(resources.GetObject("ButtonInvSel.ImageIndex"), Integer)
            Me.ButtonInvSel.ImeMode = CType(resources.GetObject("ButtonInvSel.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonInvSel.Location = CType(resources.GetObject("ButtonInvSel.Location"), System.Drawing.Point)
            Me.ButtonInvSel.Name = "ButtonInvSel"
            Me.ButtonInvSel.RightToLeft = CType(resources.GetObject("ButtonInvSel.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonInvSel.Size = CType(resources.GetObject("ButtonInvSel.Size"), System.Drawing.Size)
            Me.ButtonInvSel.TabIndex = CType(resources.GetObject("ButtonInvSel.TabIndex"), Integer)
            Me.ButtonInvSel.Tag = ""
            Me.ButtonInvSel.Text = resources.GetString("ButtonInvSel.Text")
            Me.ButtonInvSel.TextAlign = CType(resources.GetObject("ButtonInvSel.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonInvSel, resources.GetString("ButtonInvSel.ToolTip"))
            Me.ButtonInvSel.Visible = CType(resources.GetObject("ButtonInvSel.Visible"), Boolean)
            '
            'ImageList1
            '
            Me.ImageList1.ImageSize = CType(resources.GetObject("ImageList1.ImageSize"), System.Drawing.Size)
            Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
            '
            'ButtonPrint
            '
            Me.ButtonPrint.AccessibleDescription = resources.GetString("ButtonPrint.AccessibleDescription")
            Me.ButtonPrint.AccessibleName = resources.GetString("ButtonPrint.AccessibleName")
            Me.ButtonPrint.Anchor = CType(resources.GetObject("ButtonPrint.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonPrint.BackgroundImage = CType(resources.GetObject("ButtonPrint.BackgroundImage"), System.Drawing.Image)
            Me.ButtonPrint.Dock = CType(resources.GetObject("ButtonPrint.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonPrint.Enabled = CType(resources.GetObject("ButtonPrint.Enabled"), Boolean)
            Me.ButtonPrint.FlatStyle = CType(resources.GetObject("ButtonPrint.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonPrint.Font = CType(resources.GetObject("ButtonPrint.Font"), System.Drawing.Font)
            Me.ButtonPrint.Image = CType(resources.GetObject("ButtonPrint.Image"), System.Drawing.Image)
            Me.ButtonPrint.ImageAlign = CType(resources.GetObject("ButtonPrint.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonPrint.ImageIndex = CType(resources.GetObject("ButtonPrint.ImageIndex"), Integer)
            Me.ButtonPrint.ImageList = Me.ImageList1
            Me.ButtonPrint.ImeMode = CType(resources.GetObject("ButtonPrint.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonPrint.Location = CType(resources.GetObject("ButtonPrint.Location"), System.Drawing.Point)
            Me.ButtonPrint.Name = "ButtonPrint"
            Me.ButtonPrint.RightToLeft = CType(resources.GetObject("ButtonPrint.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonPrint.Size = CType(resources.GetObject("ButtonPrint.Size"), System.Drawing.Size)
            Me.ButtonPrint.TabIndex = CType(resources.GetObject("ButtonPrint.TabIndex"), Integer)
            Me.ButtonPrint.Text = resources.GetString("ButtonPrint.Text")
            Me.ButtonPrint.TextAlign = CType(resources.GetObject("ButtonPrint.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonPrint, resources.GetString("ButtonPrint.ToolTip"))
            Me.ButtonPrint.Visible = CType(resources.GetObject("ButtonPrint.Visible"), Boolean)
            '
            'ToolTipMain
            '
            Me.ToolTipMain.AutoPopDelay = 5000
            Me.ToolTipMain.InitialDelay = 2000
            Me.ToolTipMain.ReshowDelay = 100
            '
            'ButtonREW
            '
            Me.ButtonREW.AccessibleDescription = resources.GetString("ButtonREW.AccessibleDescription")
            Me.ButtonREW.AccessibleName = resources.GetString("ButtonREW.AccessibleName")
            Me.ButtonREW.Anchor = CType(resources.GetObject("ButtonREW.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonREW.BackgroundImage = CType(resources.GetObject("ButtonREW.BackgroundImage"), System.Drawing.Image)
            Me.ButtonREW.Dock = CType(resources.GetObject("ButtonREW.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonREW.Enabled = CType(resources.GetObject("ButtonREW.Enabled"), Boolean)
            Me.ButtonREW.FlatStyle = CType(resources.GetObject("ButtonREW.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonREW.Font = CType(resources.GetObject("ButtonREW.Font"), System.Drawing.Font)
            Me.ButtonREW.Image = CType(resources.GetObject("ButtonREW.Image"), System.Drawing.Image)
            Me.ButtonREW.ImageAlign = CType(resources.GetObject("ButtonREW.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonREW.ImageIndex = CType(resources.GetObject("ButtonREW.ImageIndex"), Integer)
            Me.ButtonREW.ImeMode = CType(resources.GetObject("ButtonREW.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonREW.Location = CType(resources.GetObject("ButtonREW.Location"), System.Drawing.Point)
            Me.ButtonREW.Name = "ButtonREW"
            Me.ButtonREW.RightToLeft = CType(resources.GetObject("ButtonREW.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonREW.Size = CType(resources.GetObject("ButtonREW.Size"), System.Drawing.Size)
            Me.ButtonREW.TabIndex = CType(resources.GetObject("ButtonREW.TabIndex"), Integer)
            Me.ButtonREW.Tag = ""
            Me.ButtonREW.Text = resources.GetString("ButtonREW.Text")
            Me.ButtonREW.TextAlign = CType(resources.GetObject("ButtonREW.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonREW, resources.GetString("ButtonREW.ToolTip"))
            Me.ButtonREW.Visible = CType(resources.GetObject("ButtonREW.Visible"), Boolean)
            '
            'ButtonFF
            '
            Me.ButtonFF.AccessibleDescription = resources.GetString("ButtonFF.AccessibleDescription")
            Me.ButtonFF.AccessibleName = resources.GetString("ButtonFF.AccessibleName")
            Me.ButtonFF.Anchor = CType(resources.GetObject("ButtonFF.Anchor"), System.Windows.Forms.AnchorStyles)
            Me.ButtonFF.BackgroundImage = CType(resources.GetObject("ButtonFF.BackgroundImage"), System.Drawing.Image)
            Me.ButtonFF.Dock = CType(resources.GetObject("ButtonFF.Dock"), System.Windows.Forms.DockStyle)
            Me.ButtonFF.Enabled = CType(resources.GetObject("ButtonFF.Enabled"), Boolean)
            Me.ButtonFF.FlatStyle = CType(resources.GetObject("ButtonFF.FlatStyle"), System.Windows.Forms.FlatStyle)
            Me.ButtonFF.Font = CType(resources.GetObject("ButtonFF.Font"), System.Drawing.Font)
            Me.ButtonFF.Image = CType(resources.GetObject("ButtonFF.Image"), System.Drawing.Image)
            Me.ButtonFF.ImageAlign = CType(resources.GetObject("ButtonFF.ImageAlign"), System.Drawing.ContentAlignment)
            Me.ButtonFF.ImageIndex = CType(resources.GetObject("ButtonFF.ImageIndex"), Integer)
            Me.ButtonFF.ImeMode = CType(resources.GetObject("ButtonFF.ImeMode"), System.Windows.Forms.ImeMode)
            Me.ButtonFF.Location = CType(resources.GetObject("ButtonFF.Location"), System.Drawing.Point)
            Me.ButtonFF.Name = "ButtonFF"
            Me.ButtonFF.RightToLeft = CType(resources.GetObject("ButtonFF.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.ButtonFF.Size = CType(resources.GetObject("ButtonFF.Size"), System.Drawing.Size)
            Me.ButtonFF.TabIndex = CType(resources.GetObject("ButtonFF.TabIndex"), Integer)
            Me.ButtonFF.Tag = ""
            Me.ButtonFF.Text = resources.GetString("ButtonFF.Text")
            Me.ButtonFF.TextAlign = CType(resources.GetObject("ButtonFF.TextAlign"), System.Drawing.ContentAlignment)
            Me.ToolTipMain.SetToolTip(Me.ButtonFF, resources.GetString("ButtonFF.ToolTip"))
            Me.ButtonFF.Visible = CType(resources.GetObject("ButtonFF.Visible"), Boolean)
            '
            'FormMain
            '
            Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
            Me.AccessibleName = resources.GetString("$this.AccessibleName")
            Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
            Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
            Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
            Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
            Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
            Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
            Me.ContextMenu = Me.ContextMenuApp
            Me.Controls.Add(Me.ButtonFF)
            Me.Controls.Add(Me.ButtonREW)
            Me.Controls.Add(Me.ButtonPrint)
            Me.Controls.Add(Me.ButtonInvSel)
            Me.Controls.Add(Me.ComboBoxMultiByte)
            Me.Controls.Add(Me.LabelProtected)
            Me.Controls.Add(Me.ButtonReorderDown)
            Me.Controls.Add(Me.ButtonMini)
            Me.Controls.Add(Me.ListViewSongs)
            Me.Controls.Add(Me.TextBoxDiscName)
            Me.Controls.Add(Me.ButtonNext)
            Me.Controls.Add(Me.ButtonBack)
            Me.Controls.Add(Me.ButtonPause)
            Me.Controls.Add(Me.ButtonStop)
            Me.Controls.Add(Me.ButtonPlay)
            Me.Controls.Add(Me.ButtonInfo)
            Me.Controls.Add(Me.ButtonFormat)
            Me.Controls.Add(Me.ButtonRecord)
            Me.Controls.Add(Me.LabelInfo)
            Me.Controls.Add(Me.ButtonReorderUp)
            Me.Controls.Add(Me.StatusBar1)
            Me.Controls.Add(Me.LabelDiscName)
            Me.Controls.Add(Me.LabelInfoTime)
            Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
            Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
            Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
            Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
            Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
            Me.Name = "FormMain"
            Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
            Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
            Me.Text = resources.GetString("$this.Text")
            Me.ToolTipMain.SetToolTip(Me, resources.GetString("$this.ToolTip"))
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace
