<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFreedb
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormFreedb))
        Me.ComboBoxDiscs = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelResult = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ListViewSonglist = New System.Windows.Forms.ListView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.TextBoxDiscTitle = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBoxSetDiscTitle = New System.Windows.Forms.CheckBox()
        Me.LabelResult0 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TimerEncodingTest = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBoxCodePage = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ComboBoxDiscs
        '
        Me.ComboBoxDiscs.AccessibleDescription = resources.GetString("ComboBoxDiscs.AccessibleDescription")
        Me.ComboBoxDiscs.AccessibleName = resources.GetString("ComboBoxDiscs.AccessibleName")
        Me.ComboBoxDiscs.Anchor = CType(resources.GetObject("ComboBoxDiscs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDiscs.BackgroundImage = CType(resources.GetObject("ComboBoxDiscs.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxDiscs.Dock = CType(resources.GetObject("ComboBoxDiscs.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxDiscs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDiscs.Enabled = CType(resources.GetObject("ComboBoxDiscs.Enabled"), Boolean)
        Me.ComboBoxDiscs.Font = CType(resources.GetObject("ComboBoxDiscs.Font"), System.Drawing.Font)
        Me.ComboBoxDiscs.ImeMode = CType(resources.GetObject("ComboBoxDiscs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxDiscs.IntegralHeight = CType(resources.GetObject("ComboBoxDiscs.IntegralHeight"), Boolean)
        Me.ComboBoxDiscs.ItemHeight = CType(resources.GetObject("ComboBoxDiscs.ItemHeight"), Integer)
        Me.ComboBoxDiscs.Location = CType(resources.GetObject("ComboBoxDiscs.Location"), System.Drawing.Point)
        Me.ComboBoxDiscs.MaxDropDownItems = CType(resources.GetObject("ComboBoxDiscs.MaxDropDownItems"), Integer)
        Me.ComboBoxDiscs.MaxLength = CType(resources.GetObject("ComboBoxDiscs.MaxLength"), Integer)
        Me.ComboBoxDiscs.Name = "ComboBoxDiscs"
        Me.ComboBoxDiscs.RightToLeft = CType(resources.GetObject("ComboBoxDiscs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxDiscs.Size = CType(resources.GetObject("ComboBoxDiscs.Size"), System.Drawing.Size)
        Me.ComboBoxDiscs.TabIndex = CType(resources.GetObject("ComboBoxDiscs.TabIndex"), Integer)
        Me.ComboBoxDiscs.Text = resources.GetString("ComboBoxDiscs.Text")
        Me.ComboBoxDiscs.Visible = CType(resources.GetObject("ComboBoxDiscs.Visible"), Boolean)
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
        Me.Label2.ForeColor = System.Drawing.SystemColors.GrayText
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
        'LabelResult
        '
        Me.LabelResult.AccessibleDescription = resources.GetString("LabelResult.AccessibleDescription")
        Me.LabelResult.AccessibleName = resources.GetString("LabelResult.AccessibleName")
        Me.LabelResult.Anchor = CType(resources.GetObject("LabelResult.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelResult.AutoSize = CType(resources.GetObject("LabelResult.AutoSize"), Boolean)
        Me.LabelResult.Dock = CType(resources.GetObject("LabelResult.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelResult.Enabled = CType(resources.GetObject("LabelResult.Enabled"), Boolean)
        Me.LabelResult.Font = CType(resources.GetObject("LabelResult.Font"), System.Drawing.Font)
        Me.LabelResult.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LabelResult.Image = CType(resources.GetObject("LabelResult.Image"), System.Drawing.Image)
        Me.LabelResult.ImageAlign = CType(resources.GetObject("LabelResult.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelResult.ImageIndex = CType(resources.GetObject("LabelResult.ImageIndex"), Integer)
        Me.LabelResult.ImeMode = CType(resources.GetObject("LabelResult.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelResult.Location = CType(resources.GetObject("LabelResult.Location"), System.Drawing.Point)
        Me.LabelResult.Name = "LabelResult"
        Me.LabelResult.RightToLeft = CType(resources.GetObject("LabelResult.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelResult.Size = CType(resources.GetObject("LabelResult.Size"), System.Drawing.Size)
        Me.LabelResult.TabIndex = CType(resources.GetObject("LabelResult.TabIndex"), Integer)
        Me.LabelResult.Text = resources.GetString("LabelResult.Text")
        Me.LabelResult.TextAlign = CType(resources.GetObject("LabelResult.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelResult.Visible = CType(resources.GetObject("LabelResult.Visible"), Boolean)
        '
        'ButtonOK
        '
        Me.ButtonOK.AccessibleDescription = resources.GetString("ButtonOK.AccessibleDescription")
        Me.ButtonOK.AccessibleName = resources.GetString("ButtonOK.AccessibleName")
        Me.ButtonOK.Anchor = CType(resources.GetObject("ButtonOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.BackgroundImage = CType(resources.GetObject("ButtonOK.BackgroundImage"), System.Drawing.Image)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Dock = CType(resources.GetObject("ButtonOK.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonOK.Enabled = CType(resources.GetObject("ButtonOK.Enabled"), Boolean)
        Me.ButtonOK.FlatStyle = CType(resources.GetObject("ButtonOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonOK.Font = CType(resources.GetObject("ButtonOK.Font"), System.Drawing.Font)
        Me.ButtonOK.Image = CType(resources.GetObject("ButtonOK.Image"), System.Drawing.Image)
        Me.ButtonOK.ImageAlign = CType(resources.GetObject("ButtonOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonOK.ImageIndex = CType(resources.GetObject("ButtonOK.ImageIndex"), Integer)
        Me.ButtonOK.ImeMode = CType(resources.GetObject("ButtonOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonOK.Location = CType(resources.GetObject("ButtonOK.Location"), System.Drawing.Point)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.RightToLeft = CType(resources.GetObject("ButtonOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonOK.Size = CType(resources.GetObject("ButtonOK.Size"), System.Drawing.Size)
        Me.ButtonOK.TabIndex = CType(resources.GetObject("ButtonOK.TabIndex"), Integer)
        Me.ButtonOK.Text = resources.GetString("ButtonOK.Text")
        Me.ButtonOK.TextAlign = CType(resources.GetObject("ButtonOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonOK.Visible = CType(resources.GetObject("ButtonOK.Visible"), Boolean)
        '
        'ListViewSonglist
        '
        Me.ListViewSonglist.AccessibleDescription = resources.GetString("ListViewSonglist.AccessibleDescription")
        Me.ListViewSonglist.AccessibleName = resources.GetString("ListViewSonglist.AccessibleName")
        Me.ListViewSonglist.Alignment = CType(resources.GetObject("ListViewSonglist.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListViewSonglist.Anchor = CType(resources.GetObject("ListViewSonglist.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListViewSonglist.BackgroundImage = CType(resources.GetObject("ListViewSonglist.BackgroundImage"), System.Drawing.Image)
        Me.ListViewSonglist.Dock = CType(resources.GetObject("ListViewSonglist.Dock"), System.Windows.Forms.DockStyle)
        Me.ListViewSonglist.Enabled = CType(resources.GetObject("ListViewSonglist.Enabled"), Boolean)
        Me.ListViewSonglist.Font = CType(resources.GetObject("ListViewSonglist.Font"), System.Drawing.Font)
        Me.ListViewSonglist.ImeMode = CType(resources.GetObject("ListViewSonglist.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListViewSonglist.LabelWrap = CType(resources.GetObject("ListViewSonglist.LabelWrap"), Boolean)
        Me.ListViewSonglist.Location = CType(resources.GetObject("ListViewSonglist.Location"), System.Drawing.Point)
        Me.ListViewSonglist.Name = "ListViewSonglist"
        Me.ListViewSonglist.RightToLeft = CType(resources.GetObject("ListViewSonglist.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListViewSonglist.Size = CType(resources.GetObject("ListViewSonglist.Size"), System.Drawing.Size)
        Me.ListViewSonglist.TabIndex = CType(resources.GetObject("ListViewSonglist.TabIndex"), Integer)
        Me.ListViewSonglist.Text = resources.GetString("ListViewSonglist.Text")
        Me.ListViewSonglist.View = System.Windows.Forms.View.List
        Me.ListViewSonglist.Visible = CType(resources.GetObject("ListViewSonglist.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'ButtonCancel
        '
        Me.ButtonCancel.AccessibleDescription = resources.GetString("ButtonCancel.AccessibleDescription")
        Me.ButtonCancel.AccessibleName = resources.GetString("ButtonCancel.AccessibleName")
        Me.ButtonCancel.Anchor = CType(resources.GetObject("ButtonCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.BackgroundImage = CType(resources.GetObject("ButtonCancel.BackgroundImage"), System.Drawing.Image)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Dock = CType(resources.GetObject("ButtonCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonCancel.Enabled = CType(resources.GetObject("ButtonCancel.Enabled"), Boolean)
        Me.ButtonCancel.FlatStyle = CType(resources.GetObject("ButtonCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonCancel.Font = CType(resources.GetObject("ButtonCancel.Font"), System.Drawing.Font)
        Me.ButtonCancel.Image = CType(resources.GetObject("ButtonCancel.Image"), System.Drawing.Image)
        Me.ButtonCancel.ImageAlign = CType(resources.GetObject("ButtonCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonCancel.ImageIndex = CType(resources.GetObject("ButtonCancel.ImageIndex"), Integer)
        Me.ButtonCancel.ImeMode = CType(resources.GetObject("ButtonCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonCancel.Location = CType(resources.GetObject("ButtonCancel.Location"), System.Drawing.Point)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.RightToLeft = CType(resources.GetObject("ButtonCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonCancel.Size = CType(resources.GetObject("ButtonCancel.Size"), System.Drawing.Size)
        Me.ButtonCancel.TabIndex = CType(resources.GetObject("ButtonCancel.TabIndex"), Integer)
        Me.ButtonCancel.Text = resources.GetString("ButtonCancel.Text")
        Me.ButtonCancel.TextAlign = CType(resources.GetObject("ButtonCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonCancel.Visible = CType(resources.GetObject("ButtonCancel.Visible"), Boolean)
        '
        'TextBoxDiscTitle
        '
        Me.TextBoxDiscTitle.AccessibleDescription = resources.GetString("TextBoxDiscTitle.AccessibleDescription")
        Me.TextBoxDiscTitle.AccessibleName = resources.GetString("TextBoxDiscTitle.AccessibleName")
        Me.TextBoxDiscTitle.Anchor = CType(resources.GetObject("TextBoxDiscTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDiscTitle.AutoSize = CType(resources.GetObject("TextBoxDiscTitle.AutoSize"), Boolean)
        Me.TextBoxDiscTitle.BackgroundImage = CType(resources.GetObject("TextBoxDiscTitle.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxDiscTitle.Dock = CType(resources.GetObject("TextBoxDiscTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxDiscTitle.Enabled = CType(resources.GetObject("TextBoxDiscTitle.Enabled"), Boolean)
        Me.TextBoxDiscTitle.Font = CType(resources.GetObject("TextBoxDiscTitle.Font"), System.Drawing.Font)
        Me.TextBoxDiscTitle.ImeMode = CType(resources.GetObject("TextBoxDiscTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxDiscTitle.Location = CType(resources.GetObject("TextBoxDiscTitle.Location"), System.Drawing.Point)
        Me.TextBoxDiscTitle.MaxLength = CType(resources.GetObject("TextBoxDiscTitle.MaxLength"), Integer)
        Me.TextBoxDiscTitle.Multiline = CType(resources.GetObject("TextBoxDiscTitle.Multiline"), Boolean)
        Me.TextBoxDiscTitle.Name = "TextBoxDiscTitle"
        Me.TextBoxDiscTitle.PasswordChar = CType(resources.GetObject("TextBoxDiscTitle.PasswordChar"), Char)
        Me.TextBoxDiscTitle.RightToLeft = CType(resources.GetObject("TextBoxDiscTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxDiscTitle.ScrollBars = CType(resources.GetObject("TextBoxDiscTitle.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxDiscTitle.Size = CType(resources.GetObject("TextBoxDiscTitle.Size"), System.Drawing.Size)
        Me.TextBoxDiscTitle.TabIndex = CType(resources.GetObject("TextBoxDiscTitle.TabIndex"), Integer)
        Me.TextBoxDiscTitle.Text = resources.GetString("TextBoxDiscTitle.Text")
        Me.TextBoxDiscTitle.TextAlign = CType(resources.GetObject("TextBoxDiscTitle.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxDiscTitle.Visible = CType(resources.GetObject("TextBoxDiscTitle.Visible"), Boolean)
        Me.TextBoxDiscTitle.WordWrap = CType(resources.GetObject("TextBoxDiscTitle.WordWrap"), Boolean)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'CheckBoxSetDiscTitle
        '
        Me.CheckBoxSetDiscTitle.AccessibleDescription = resources.GetString("CheckBoxSetDiscTitle.AccessibleDescription")
        Me.CheckBoxSetDiscTitle.AccessibleName = resources.GetString("CheckBoxSetDiscTitle.AccessibleName")
        Me.CheckBoxSetDiscTitle.Anchor = CType(resources.GetObject("CheckBoxSetDiscTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxSetDiscTitle.Appearance = CType(resources.GetObject("CheckBoxSetDiscTitle.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxSetDiscTitle.BackgroundImage = CType(resources.GetObject("CheckBoxSetDiscTitle.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxSetDiscTitle.CheckAlign = CType(resources.GetObject("CheckBoxSetDiscTitle.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSetDiscTitle.Dock = CType(resources.GetObject("CheckBoxSetDiscTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxSetDiscTitle.Enabled = CType(resources.GetObject("CheckBoxSetDiscTitle.Enabled"), Boolean)
        Me.CheckBoxSetDiscTitle.FlatStyle = CType(resources.GetObject("CheckBoxSetDiscTitle.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxSetDiscTitle.Font = CType(resources.GetObject("CheckBoxSetDiscTitle.Font"), System.Drawing.Font)
        Me.CheckBoxSetDiscTitle.Image = CType(resources.GetObject("CheckBoxSetDiscTitle.Image"), System.Drawing.Image)
        Me.CheckBoxSetDiscTitle.ImageAlign = CType(resources.GetObject("CheckBoxSetDiscTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSetDiscTitle.ImageIndex = CType(resources.GetObject("CheckBoxSetDiscTitle.ImageIndex"), Integer)
        Me.CheckBoxSetDiscTitle.ImeMode = CType(resources.GetObject("CheckBoxSetDiscTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxSetDiscTitle.Location = CType(resources.GetObject("CheckBoxSetDiscTitle.Location"), System.Drawing.Point)
        Me.CheckBoxSetDiscTitle.Name = "CheckBoxSetDiscTitle"
        Me.CheckBoxSetDiscTitle.RightToLeft = CType(resources.GetObject("CheckBoxSetDiscTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxSetDiscTitle.Size = CType(resources.GetObject("CheckBoxSetDiscTitle.Size"), System.Drawing.Size)
        Me.CheckBoxSetDiscTitle.TabIndex = CType(resources.GetObject("CheckBoxSetDiscTitle.TabIndex"), Integer)
        Me.CheckBoxSetDiscTitle.Text = resources.GetString("CheckBoxSetDiscTitle.Text")
        Me.CheckBoxSetDiscTitle.TextAlign = CType(resources.GetObject("CheckBoxSetDiscTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSetDiscTitle.Visible = CType(resources.GetObject("CheckBoxSetDiscTitle.Visible"), Boolean)
        '
        'LabelResult0
        '
        Me.LabelResult0.AccessibleDescription = resources.GetString("LabelResult0.AccessibleDescription")
        Me.LabelResult0.AccessibleName = resources.GetString("LabelResult0.AccessibleName")
        Me.LabelResult0.Anchor = CType(resources.GetObject("LabelResult0.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelResult0.AutoSize = CType(resources.GetObject("LabelResult0.AutoSize"), Boolean)
        Me.LabelResult0.Dock = CType(resources.GetObject("LabelResult0.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelResult0.Enabled = CType(resources.GetObject("LabelResult0.Enabled"), Boolean)
        Me.LabelResult0.Font = CType(resources.GetObject("LabelResult0.Font"), System.Drawing.Font)
        Me.LabelResult0.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LabelResult0.Image = CType(resources.GetObject("LabelResult0.Image"), System.Drawing.Image)
        Me.LabelResult0.ImageAlign = CType(resources.GetObject("LabelResult0.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelResult0.ImageIndex = CType(resources.GetObject("LabelResult0.ImageIndex"), Integer)
        Me.LabelResult0.ImeMode = CType(resources.GetObject("LabelResult0.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelResult0.Location = CType(resources.GetObject("LabelResult0.Location"), System.Drawing.Point)
        Me.LabelResult0.Name = "LabelResult0"
        Me.LabelResult0.RightToLeft = CType(resources.GetObject("LabelResult0.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelResult0.Size = CType(resources.GetObject("LabelResult0.Size"), System.Drawing.Size)
        Me.LabelResult0.TabIndex = CType(resources.GetObject("LabelResult0.TabIndex"), Integer)
        Me.LabelResult0.Text = resources.GetString("LabelResult0.Text")
        Me.LabelResult0.TextAlign = CType(resources.GetObject("LabelResult0.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelResult0.Visible = CType(resources.GetObject("LabelResult0.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'TimerEncodingTest
        '
        Me.TimerEncodingTest.Interval = 50
        '
        'ComboBoxCodePage
        '
        Me.ComboBoxCodePage.AccessibleDescription = resources.GetString("ComboBoxCodePage.AccessibleDescription")
        Me.ComboBoxCodePage.AccessibleName = resources.GetString("ComboBoxCodePage.AccessibleName")
        Me.ComboBoxCodePage.Anchor = CType(resources.GetObject("ComboBoxCodePage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxCodePage.BackgroundImage = CType(resources.GetObject("ComboBoxCodePage.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxCodePage.Dock = CType(resources.GetObject("ComboBoxCodePage.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxCodePage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCodePage.Enabled = CType(resources.GetObject("ComboBoxCodePage.Enabled"), Boolean)
        Me.ComboBoxCodePage.Font = CType(resources.GetObject("ComboBoxCodePage.Font"), System.Drawing.Font)
        Me.ComboBoxCodePage.ImeMode = CType(resources.GetObject("ComboBoxCodePage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxCodePage.IntegralHeight = CType(resources.GetObject("ComboBoxCodePage.IntegralHeight"), Boolean)
        Me.ComboBoxCodePage.ItemHeight = CType(resources.GetObject("ComboBoxCodePage.ItemHeight"), Integer)
        Me.ComboBoxCodePage.Items.AddRange(New Object() {resources.GetString("ComboBoxCodePage.Items"), resources.GetString("ComboBoxCodePage.Items1"), resources.GetString("ComboBoxCodePage.Items2"), resources.GetString("ComboBoxCodePage.Items3")})
        Me.ComboBoxCodePage.Location = CType(resources.GetObject("ComboBoxCodePage.Location"), System.Drawing.Point)
        Me.ComboBoxCodePage.MaxDropDownItems = CType(resources.GetObject("ComboBoxCodePage.MaxDropDownItems"), Integer)
        Me.ComboBoxCodePage.MaxLength = CType(resources.GetObject("ComboBoxCodePage.MaxLength"), Integer)
        Me.ComboBoxCodePage.Name = "ComboBoxCodePage"
        Me.ComboBoxCodePage.RightToLeft = CType(resources.GetObject("ComboBoxCodePage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxCodePage.Size = CType(resources.GetObject("ComboBoxCodePage.Size"), System.Drawing.Size)
        Me.ComboBoxCodePage.TabIndex = CType(resources.GetObject("ComboBoxCodePage.TabIndex"), Integer)
        Me.ComboBoxCodePage.Text = resources.GetString("ComboBoxCodePage.Text")
        Me.ComboBoxCodePage.Visible = CType(resources.GetObject("ComboBoxCodePage.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'FormFreedb
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBoxCodePage)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelResult0)
        Me.Controls.Add(Me.CheckBoxSetDiscTitle)
        Me.Controls.Add(Me.TextBoxDiscTitle)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListViewSonglist)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.LabelResult)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxDiscs)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FormFreedb"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelResult As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCodePage As System.Windows.Forms.ComboBox
    Friend WithEvents TimerEncodingTest As System.Windows.Forms.Timer
    Friend WithEvents LabelResult0 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSetDiscTitle As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxDiscTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ComboBoxDiscs As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListViewSonglist As System.Windows.Forms.ListView
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
