Option Explicit On 
Option Strict On
Partial Public Class FormReg
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormReg))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonPayPal = New System.Windows.Forms.Button
        Me.ButtonTest = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.myWeb = New AxSHDocVw.AxWebBrowser
        Me.LabelStatus = New System.Windows.Forms.Label
        Me.TextBoxURL = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.LabelMDcheck = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItemTestTitleFunction = New System.Windows.Forms.MenuItem
        Me.MenuItemHelpMenu = New System.Windows.Forms.MenuItem
        Me.MenuItemActivation = New System.Windows.Forms.MenuItem
        Me.MenuItemCompatiblity = New System.Windows.Forms.MenuItem
        Me.MenuItemWebsite = New System.Windows.Forms.MenuItem
        Me.MenuItemOnlineHelp = New System.Windows.Forms.MenuItem
        CType(Me.myWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'ButtonPayPal
        '
        Me.ButtonPayPal.AccessibleDescription = resources.GetString("ButtonPayPal.AccessibleDescription")
        Me.ButtonPayPal.AccessibleName = resources.GetString("ButtonPayPal.AccessibleName")
        Me.ButtonPayPal.Anchor = CType(resources.GetObject("ButtonPayPal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonPayPal.BackgroundImage = CType(resources.GetObject("ButtonPayPal.BackgroundImage"), System.Drawing.Image)
        Me.ButtonPayPal.Dock = CType(resources.GetObject("ButtonPayPal.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonPayPal.Enabled = CType(resources.GetObject("ButtonPayPal.Enabled"), Boolean)
        Me.ButtonPayPal.FlatStyle = CType(resources.GetObject("ButtonPayPal.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonPayPal.Font = CType(resources.GetObject("ButtonPayPal.Font"), System.Drawing.Font)
        Me.ButtonPayPal.Image = CType(resources.GetObject("ButtonPayPal.Image"), System.Drawing.Image)
        Me.ButtonPayPal.ImageAlign = CType(resources.GetObject("ButtonPayPal.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonPayPal.ImageIndex = CType(resources.GetObject("ButtonPayPal.ImageIndex"), Integer)
        Me.ButtonPayPal.ImeMode = CType(resources.GetObject("ButtonPayPal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonPayPal.Location = CType(resources.GetObject("ButtonPayPal.Location"), System.Drawing.Point)
        Me.ButtonPayPal.Name = "ButtonPayPal"
        Me.ButtonPayPal.RightToLeft = CType(resources.GetObject("ButtonPayPal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonPayPal.Size = CType(resources.GetObject("ButtonPayPal.Size"), System.Drawing.Size)
        Me.ButtonPayPal.TabIndex = CType(resources.GetObject("ButtonPayPal.TabIndex"), Integer)
        Me.ButtonPayPal.Text = resources.GetString("ButtonPayPal.Text")
        Me.ButtonPayPal.TextAlign = CType(resources.GetObject("ButtonPayPal.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonPayPal.Visible = CType(resources.GetObject("ButtonPayPal.Visible"), Boolean)
        '
        'ButtonTest
        '
        Me.ButtonTest.AccessibleDescription = resources.GetString("ButtonTest.AccessibleDescription")
        Me.ButtonTest.AccessibleName = resources.GetString("ButtonTest.AccessibleName")
        Me.ButtonTest.Anchor = CType(resources.GetObject("ButtonTest.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonTest.BackgroundImage = CType(resources.GetObject("ButtonTest.BackgroundImage"), System.Drawing.Image)
        Me.ButtonTest.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonTest.Dock = CType(resources.GetObject("ButtonTest.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonTest.Enabled = CType(resources.GetObject("ButtonTest.Enabled"), Boolean)
        Me.ButtonTest.FlatStyle = CType(resources.GetObject("ButtonTest.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonTest.Font = CType(resources.GetObject("ButtonTest.Font"), System.Drawing.Font)
        Me.ButtonTest.Image = CType(resources.GetObject("ButtonTest.Image"), System.Drawing.Image)
        Me.ButtonTest.ImageAlign = CType(resources.GetObject("ButtonTest.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonTest.ImageIndex = CType(resources.GetObject("ButtonTest.ImageIndex"), Integer)
        Me.ButtonTest.ImeMode = CType(resources.GetObject("ButtonTest.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonTest.Location = CType(resources.GetObject("ButtonTest.Location"), System.Drawing.Point)
        Me.ButtonTest.Name = "ButtonTest"
        Me.ButtonTest.RightToLeft = CType(resources.GetObject("ButtonTest.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonTest.Size = CType(resources.GetObject("ButtonTest.Size"), System.Drawing.Size)
        Me.ButtonTest.TabIndex = CType(resources.GetObject("ButtonTest.TabIndex"), Integer)
        Me.ButtonTest.Text = resources.GetString("ButtonTest.Text")
        Me.ButtonTest.TextAlign = CType(resources.GetObject("ButtonTest.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonTest.Visible = CType(resources.GetObject("ButtonTest.Visible"), Boolean)
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'myWeb
        '
        Me.myWeb.AccessibleDescription = resources.GetString("myWeb.AccessibleDescription")
        Me.myWeb.AccessibleName = resources.GetString("myWeb.AccessibleName")
        Me.myWeb.Anchor = CType(resources.GetObject("myWeb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.myWeb.BackgroundImage = CType(resources.GetObject("myWeb.BackgroundImage"), System.Drawing.Image)
        Me.myWeb.Dock = CType(resources.GetObject("myWeb.Dock"), System.Windows.Forms.DockStyle)
        Me.myWeb.Enabled = CType(resources.GetObject("myWeb.Enabled"), Boolean)
        Me.myWeb.Font = CType(resources.GetObject("myWeb.Font"), System.Drawing.Font)
        Me.myWeb.ImeMode = CType(resources.GetObject("myWeb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.myWeb.Location = CType(resources.GetObject("myWeb.Location"), System.Drawing.Point)
        Me.myWeb.OcxState = CType(resources.GetObject("myWeb.OcxState"), System.Windows.Forms.AxHost.State)
        Me.myWeb.RightToLeft = CType(resources.GetObject("myWeb.RightToLeft"), Boolean)
        Me.myWeb.Size = CType(resources.GetObject("myWeb.Size"), System.Drawing.Size)
        Me.myWeb.TabIndex = CType(resources.GetObject("myWeb.TabIndex"), Integer)
        Me.myWeb.Text = resources.GetString("myWeb.Text")
        Me.myWeb.Visible = CType(resources.GetObject("myWeb.Visible"), Boolean)
        '
        'LabelStatus
        '
        Me.LabelStatus.AccessibleDescription = resources.GetString("LabelStatus.AccessibleDescription")
        Me.LabelStatus.AccessibleName = resources.GetString("LabelStatus.AccessibleName")
        Me.LabelStatus.Anchor = CType(resources.GetObject("LabelStatus.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelStatus.AutoSize = CType(resources.GetObject("LabelStatus.AutoSize"), Boolean)
        Me.LabelStatus.Dock = CType(resources.GetObject("LabelStatus.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelStatus.Enabled = CType(resources.GetObject("LabelStatus.Enabled"), Boolean)
        Me.LabelStatus.Font = CType(resources.GetObject("LabelStatus.Font"), System.Drawing.Font)
        Me.LabelStatus.Image = CType(resources.GetObject("LabelStatus.Image"), System.Drawing.Image)
        Me.LabelStatus.ImageAlign = CType(resources.GetObject("LabelStatus.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelStatus.ImageIndex = CType(resources.GetObject("LabelStatus.ImageIndex"), Integer)
        Me.LabelStatus.ImeMode = CType(resources.GetObject("LabelStatus.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelStatus.Location = CType(resources.GetObject("LabelStatus.Location"), System.Drawing.Point)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.RightToLeft = CType(resources.GetObject("LabelStatus.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelStatus.Size = CType(resources.GetObject("LabelStatus.Size"), System.Drawing.Size)
        Me.LabelStatus.TabIndex = CType(resources.GetObject("LabelStatus.TabIndex"), Integer)
        Me.LabelStatus.Text = resources.GetString("LabelStatus.Text")
        Me.LabelStatus.TextAlign = CType(resources.GetObject("LabelStatus.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelStatus.Visible = CType(resources.GetObject("LabelStatus.Visible"), Boolean)
        '
        'TextBoxURL
        '
        Me.TextBoxURL.AccessibleDescription = resources.GetString("TextBoxURL.AccessibleDescription")
        Me.TextBoxURL.AccessibleName = resources.GetString("TextBoxURL.AccessibleName")
        Me.TextBoxURL.Anchor = CType(resources.GetObject("TextBoxURL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxURL.AutoSize = CType(resources.GetObject("TextBoxURL.AutoSize"), Boolean)
        Me.TextBoxURL.BackgroundImage = CType(resources.GetObject("TextBoxURL.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxURL.Dock = CType(resources.GetObject("TextBoxURL.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxURL.Enabled = CType(resources.GetObject("TextBoxURL.Enabled"), Boolean)
        Me.TextBoxURL.Font = CType(resources.GetObject("TextBoxURL.Font"), System.Drawing.Font)
        Me.TextBoxURL.ImeMode = CType(resources.GetObject("TextBoxURL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxURL.Location = CType(resources.GetObject("TextBoxURL.Location"), System.Drawing.Point)
        Me.TextBoxURL.MaxLength = CType(resources.GetObject("TextBoxURL.MaxLength"), Integer)
        Me.TextBoxURL.Multiline = CType(resources.GetObject("TextBoxURL.Multiline"), Boolean)
        Me.TextBoxURL.Name = "TextBoxURL"
        Me.TextBoxURL.PasswordChar = CType(resources.GetObject("TextBoxURL.PasswordChar"), Char)
        Me.TextBoxURL.RightToLeft = CType(resources.GetObject("TextBoxURL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxURL.ScrollBars = CType(resources.GetObject("TextBoxURL.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxURL.Size = CType(resources.GetObject("TextBoxURL.Size"), System.Drawing.Size)
        Me.TextBoxURL.TabIndex = CType(resources.GetObject("TextBoxURL.TabIndex"), Integer)
        Me.TextBoxURL.Text = resources.GetString("TextBoxURL.Text")
        Me.TextBoxURL.TextAlign = CType(resources.GetObject("TextBoxURL.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxURL.Visible = CType(resources.GetObject("TextBoxURL.Visible"), Boolean)
        Me.TextBoxURL.WordWrap = CType(resources.GetObject("TextBoxURL.WordWrap"), Boolean)
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'LabelMDcheck
        '
        Me.LabelMDcheck.AccessibleDescription = resources.GetString("LabelMDcheck.AccessibleDescription")
        Me.LabelMDcheck.AccessibleName = resources.GetString("LabelMDcheck.AccessibleName")
        Me.LabelMDcheck.Anchor = CType(resources.GetObject("LabelMDcheck.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelMDcheck.AutoSize = CType(resources.GetObject("LabelMDcheck.AutoSize"), Boolean)
        Me.LabelMDcheck.Dock = CType(resources.GetObject("LabelMDcheck.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelMDcheck.Enabled = CType(resources.GetObject("LabelMDcheck.Enabled"), Boolean)
        Me.LabelMDcheck.Font = CType(resources.GetObject("LabelMDcheck.Font"), System.Drawing.Font)
        Me.LabelMDcheck.Image = CType(resources.GetObject("LabelMDcheck.Image"), System.Drawing.Image)
        Me.LabelMDcheck.ImageAlign = CType(resources.GetObject("LabelMDcheck.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelMDcheck.ImageIndex = CType(resources.GetObject("LabelMDcheck.ImageIndex"), Integer)
        Me.LabelMDcheck.ImeMode = CType(resources.GetObject("LabelMDcheck.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelMDcheck.Location = CType(resources.GetObject("LabelMDcheck.Location"), System.Drawing.Point)
        Me.LabelMDcheck.Name = "LabelMDcheck"
        Me.LabelMDcheck.RightToLeft = CType(resources.GetObject("LabelMDcheck.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelMDcheck.Size = CType(resources.GetObject("LabelMDcheck.Size"), System.Drawing.Size)
        Me.LabelMDcheck.TabIndex = CType(resources.GetObject("LabelMDcheck.TabIndex"), Integer)
        Me.LabelMDcheck.Text = resources.GetString("LabelMDcheck.Text")
        Me.LabelMDcheck.TextAlign = CType(resources.GetObject("LabelMDcheck.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelMDcheck.Visible = CType(resources.GetObject("LabelMDcheck.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItemHelpMenu})
        Me.MainMenu1.RightToLeft = CType(resources.GetObject("MainMenu1.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3, Me.MenuItemTestTitleFunction})
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'MenuItemTestTitleFunction
        '
        Me.MenuItemTestTitleFunction.Enabled = CType(resources.GetObject("MenuItemTestTitleFunction.Enabled"), Boolean)
        Me.MenuItemTestTitleFunction.Index = 2
        Me.MenuItemTestTitleFunction.Shortcut = CType(resources.GetObject("MenuItemTestTitleFunction.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemTestTitleFunction.ShowShortcut = CType(resources.GetObject("MenuItemTestTitleFunction.ShowShortcut"), Boolean)
        Me.MenuItemTestTitleFunction.Text = resources.GetString("MenuItemTestTitleFunction.Text")
        Me.MenuItemTestTitleFunction.Visible = CType(resources.GetObject("MenuItemTestTitleFunction.Visible"), Boolean)
        '
        'MenuItemHelpMenu
        '
        Me.MenuItemHelpMenu.Enabled = CType(resources.GetObject("MenuItemHelpMenu.Enabled"), Boolean)
        Me.MenuItemHelpMenu.Index = 1
        Me.MenuItemHelpMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemActivation, Me.MenuItemCompatiblity, Me.MenuItemWebsite, Me.MenuItemOnlineHelp})
        Me.MenuItemHelpMenu.Shortcut = CType(resources.GetObject("MenuItemHelpMenu.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemHelpMenu.ShowShortcut = CType(resources.GetObject("MenuItemHelpMenu.ShowShortcut"), Boolean)
        Me.MenuItemHelpMenu.Text = resources.GetString("MenuItemHelpMenu.Text")
        Me.MenuItemHelpMenu.Visible = CType(resources.GetObject("MenuItemHelpMenu.Visible"), Boolean)
        '
        'MenuItemActivation
        '
        Me.MenuItemActivation.Enabled = CType(resources.GetObject("MenuItemActivation.Enabled"), Boolean)
        Me.MenuItemActivation.Index = 0
        Me.MenuItemActivation.Shortcut = CType(resources.GetObject("MenuItemActivation.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemActivation.ShowShortcut = CType(resources.GetObject("MenuItemActivation.ShowShortcut"), Boolean)
        Me.MenuItemActivation.Text = resources.GetString("MenuItemActivation.Text")
        Me.MenuItemActivation.Visible = CType(resources.GetObject("MenuItemActivation.Visible"), Boolean)
        '
        'MenuItemCompatiblity
        '
        Me.MenuItemCompatiblity.Enabled = CType(resources.GetObject("MenuItemCompatiblity.Enabled"), Boolean)
        Me.MenuItemCompatiblity.Index = 1
        Me.MenuItemCompatiblity.Shortcut = CType(resources.GetObject("MenuItemCompatiblity.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemCompatiblity.ShowShortcut = CType(resources.GetObject("MenuItemCompatiblity.ShowShortcut"), Boolean)
        Me.MenuItemCompatiblity.Text = resources.GetString("MenuItemCompatiblity.Text")
        Me.MenuItemCompatiblity.Visible = CType(resources.GetObject("MenuItemCompatiblity.Visible"), Boolean)
        '
        'MenuItemWebsite
        '
        Me.MenuItemWebsite.Enabled = CType(resources.GetObject("MenuItemWebsite.Enabled"), Boolean)
        Me.MenuItemWebsite.Index = 2
        Me.MenuItemWebsite.Shortcut = CType(resources.GetObject("MenuItemWebsite.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemWebsite.ShowShortcut = CType(resources.GetObject("MenuItemWebsite.ShowShortcut"), Boolean)
        Me.MenuItemWebsite.Text = resources.GetString("MenuItemWebsite.Text")
        Me.MenuItemWebsite.Visible = CType(resources.GetObject("MenuItemWebsite.Visible"), Boolean)
        '
        'MenuItemOnlineHelp
        '
        Me.MenuItemOnlineHelp.Enabled = CType(resources.GetObject("MenuItemOnlineHelp.Enabled"), Boolean)
        Me.MenuItemOnlineHelp.Index = 3
        Me.MenuItemOnlineHelp.Shortcut = CType(resources.GetObject("MenuItemOnlineHelp.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItemOnlineHelp.ShowShortcut = CType(resources.GetObject("MenuItemOnlineHelp.ShowShortcut"), Boolean)
        Me.MenuItemOnlineHelp.Text = resources.GetString("MenuItemOnlineHelp.Text")
        Me.MenuItemOnlineHelp.Visible = CType(resources.GetObject("MenuItemOnlineHelp.Visible"), Boolean)
        '
        'FormReg
        '
        Me.AcceptButton = Me.ButtonPayPal
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.ButtonTest
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelMDcheck)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBoxURL)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.myWeb)
        Me.Controls.Add(Me.ButtonTest)
        Me.Controls.Add(Me.ButtonPayPal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FormReg"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.myWeb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonPayPal As System.Windows.Forms.Button
    Friend WithEvents ButtonTest As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents myWeb As AxSHDocVw.AxWebBrowser

    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents TextBoxURL As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents LabelMDcheck As System.Windows.Forms.Label

    Friend WithEvents Label4 As System.Windows.Forms.Label

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItemHelpMenu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemActivation As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCompatiblity As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemWebsite As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOnlineHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemTestTitleFunction As System.Windows.Forms.MenuItem
End Class
