Partial Public Class FormCopySongList
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ButtonCopy As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox3nr As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4size As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5time As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6title As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7mode As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8tp As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1discTitle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0ColumnTitles As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCopy As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit ihm möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCopySongList))
        Me.ButtonCopy = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox3nr = New System.Windows.Forms.CheckBox
        Me.CheckBox4size = New System.Windows.Forms.CheckBox
        Me.CheckBox5time = New System.Windows.Forms.CheckBox
        Me.CheckBox6title = New System.Windows.Forms.CheckBox
        Me.CheckBox7mode = New System.Windows.Forms.CheckBox
        Me.CheckBox8tp = New System.Windows.Forms.CheckBox
        Me.CheckBox1discTitle = New System.Windows.Forms.CheckBox
        Me.CheckBox0ColumnTitles = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxCopy = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ButtonCopy
        '
        Me.ButtonCopy.AccessibleDescription = resources.GetString("ButtonCopy.AccessibleDescription")
        Me.ButtonCopy.AccessibleName = resources.GetString("ButtonCopy.AccessibleName")
        Me.ButtonCopy.Anchor = CType(resources.GetObject("ButtonCopy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonCopy.BackgroundImage = CType(resources.GetObject("ButtonCopy.BackgroundImage"), System.Drawing.Image)
        Me.ButtonCopy.Dock = CType(resources.GetObject("ButtonCopy.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonCopy.Enabled = CType(resources.GetObject("ButtonCopy.Enabled"), Boolean)
        Me.ButtonCopy.FlatStyle = CType(resources.GetObject("ButtonCopy.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonCopy.Font = CType(resources.GetObject("ButtonCopy.Font"), System.Drawing.Font)
        Me.ButtonCopy.Image = CType(resources.GetObject("ButtonCopy.Image"), System.Drawing.Image)
        Me.ButtonCopy.ImageAlign = CType(resources.GetObject("ButtonCopy.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonCopy.ImageIndex = CType(resources.GetObject("ButtonCopy.ImageIndex"), Integer)
        Me.ButtonCopy.ImeMode = CType(resources.GetObject("ButtonCopy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonCopy.Location = CType(resources.GetObject("ButtonCopy.Location"), System.Drawing.Point)
        Me.ButtonCopy.Name = "ButtonCopy"
        Me.ButtonCopy.RightToLeft = CType(resources.GetObject("ButtonCopy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonCopy.Size = CType(resources.GetObject("ButtonCopy.Size"), System.Drawing.Size)
        Me.ButtonCopy.TabIndex = CType(resources.GetObject("ButtonCopy.TabIndex"), Integer)
        Me.ButtonCopy.Text = resources.GetString("ButtonCopy.Text")
        Me.ButtonCopy.TextAlign = CType(resources.GetObject("ButtonCopy.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonCopy.Visible = CType(resources.GetObject("ButtonCopy.Visible"), Boolean)
        '
        'ButtonClose
        '
        Me.ButtonClose.AccessibleDescription = resources.GetString("ButtonClose.AccessibleDescription")
        Me.ButtonClose.AccessibleName = resources.GetString("ButtonClose.AccessibleName")
        Me.ButtonClose.Anchor = CType(resources.GetObject("ButtonClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.BackgroundImage = CType(resources.GetObject("ButtonClose.BackgroundImage"), System.Drawing.Image)
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Dock = CType(resources.GetObject("ButtonClose.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonClose.Enabled = CType(resources.GetObject("ButtonClose.Enabled"), Boolean)
        Me.ButtonClose.FlatStyle = CType(resources.GetObject("ButtonClose.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonClose.Font = CType(resources.GetObject("ButtonClose.Font"), System.Drawing.Font)
        Me.ButtonClose.Image = CType(resources.GetObject("ButtonClose.Image"), System.Drawing.Image)
        Me.ButtonClose.ImageAlign = CType(resources.GetObject("ButtonClose.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonClose.ImageIndex = CType(resources.GetObject("ButtonClose.ImageIndex"), Integer)
        Me.ButtonClose.ImeMode = CType(resources.GetObject("ButtonClose.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonClose.Location = CType(resources.GetObject("ButtonClose.Location"), System.Drawing.Point)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.RightToLeft = CType(resources.GetObject("ButtonClose.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonClose.Size = CType(resources.GetObject("ButtonClose.Size"), System.Drawing.Size)
        Me.ButtonClose.TabIndex = CType(resources.GetObject("ButtonClose.TabIndex"), Integer)
        Me.ButtonClose.Text = resources.GetString("ButtonClose.Text")
        Me.ButtonClose.TextAlign = CType(resources.GetObject("ButtonClose.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonClose.Visible = CType(resources.GetObject("ButtonClose.Visible"), Boolean)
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
        'CheckBox3nr
        '
        Me.CheckBox3nr.AccessibleDescription = resources.GetString("CheckBox3nr.AccessibleDescription")
        Me.CheckBox3nr.AccessibleName = resources.GetString("CheckBox3nr.AccessibleName")
        Me.CheckBox3nr.Anchor = CType(resources.GetObject("CheckBox3nr.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBox3nr.Appearance = CType(resources.GetObject("CheckBox3nr.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBox3nr.BackgroundImage = CType(resources.GetObject("CheckBox3nr.BackgroundImage"), System.Drawing.Image)
        Me.CheckBox3nr.CheckAlign = CType(resources.GetObject("CheckBox3nr.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox3nr.Checked = True
        Me.CheckBox3nr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3nr.Dock = CType(resources.GetObject("CheckBox3nr.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBox3nr.Enabled = CType(resources.GetObject("CheckBox3nr.Enabled"), Boolean)
        Me.CheckBox3nr.FlatStyle = CType(resources.GetObject("CheckBox3nr.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBox3nr.Font = CType(resources.GetObject("CheckBox3nr.Font"), System.Drawing.Font)
        Me.CheckBox3nr.Image = CType(resources.GetObject("CheckBox3nr.Image"), System.Drawing.Image)
        Me.CheckBox3nr.ImageAlign = CType(resources.GetObject("CheckBox3nr.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox3nr.ImageIndex = CType(resources.GetObject("CheckBox3nr.ImageIndex"), Integer)
        Me.CheckBox3nr.ImeMode = CType(resources.GetObject("CheckBox3nr.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBox3nr.Location = CType(resources.GetObject("CheckBox3nr.Location"), System.Drawing.Point)
        Me.CheckBox3nr.Name = "CheckBox3nr"
        Me.CheckBox3nr.RightToLeft = CType(resources.GetObject("CheckBox3nr.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBox3nr.Size = CType(resources.GetObject("CheckBox3nr.Size"), System.Drawing.Size)
        Me.CheckBox3nr.TabIndex = CType(resources.GetObject("CheckBox3nr.TabIndex"), Integer)
        Me.CheckBox3nr.Text = resources.GetString("CheckBox3nr.Text")
        Me.CheckBox3nr.TextAlign = CType(resources.GetObject("CheckBox3nr.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox3nr.Visible = CType(resources.GetObject("CheckBox3nr.Visible"), Boolean)
        '
        'CheckBox4size
        '
        Me.CheckBox4size.AccessibleDescription = resources.GetString("CheckBox4size.AccessibleDescription")
        Me.CheckBox4size.AccessibleName = resources.GetString("CheckBox4size.AccessibleName")
        Me.CheckBox4size.Anchor = CType(resources.GetObject("CheckBox4size.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBox4size.Appearance = CType(resources.GetObject("CheckBox4size.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBox4size.BackgroundImage = CType(resources.GetObject("CheckBox4size.BackgroundImage"), System.Drawing.Image)
        Me.CheckBox4size.CheckAlign = CType(resources.GetObject("CheckBox4size.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox4size.Dock = CType(resources.GetObject("CheckBox4size.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBox4size.Enabled = CType(resources.GetObject("CheckBox4size.Enabled"), Boolean)
        Me.CheckBox4size.FlatStyle = CType(resources.GetObject("CheckBox4size.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBox4size.Font = CType(resources.GetObject("CheckBox4size.Font"), System.Drawing.Font)
        Me.CheckBox4size.Image = CType(resources.GetObject("CheckBox4size.Image"), System.Drawing.Image)
        Me.CheckBox4size.ImageAlign = CType(resources.GetObject("CheckBox4size.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox4size.ImageIndex = CType(resources.GetObject("CheckBox4size.ImageIndex"), Integer)
        Me.CheckBox4size.ImeMode = CType(resources.GetObject("CheckBox4size.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBox4size.Location = CType(resources.GetObject("CheckBox4size.Location"), System.Drawing.Point)
        Me.CheckBox4size.Name = "CheckBox4size"
        Me.CheckBox4size.RightToLeft = CType(resources.GetObject("CheckBox4size.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBox4size.Size = CType(resources.GetObject("CheckBox4size.Size"), System.Drawing.Size)
        Me.CheckBox4size.TabIndex = CType(resources.GetObject("CheckBox4size.TabIndex"), Integer)
        Me.CheckBox4size.Text = resources.GetString("CheckBox4size.Text")
        Me.CheckBox4size.TextAlign = CType(resources.GetObject("CheckBox4size.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox4size.Visible = CType(resources.GetObject("CheckBox4size.Visible"), Boolean)
        '
        'CheckBox5time
        '
        Me.CheckBox5time.AccessibleDescription = resources.GetString("CheckBox5time.AccessibleDescription")
        Me.CheckBox5time.AccessibleName = resources.GetString("CheckBox5time.AccessibleName")
        Me.CheckBox5time.Anchor = CType(resources.GetObject("CheckBox5time.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBox5time.Appearance = CType(resources.GetObject("CheckBox5time.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBox5time.BackgroundImage = CType(resources.GetObject("CheckBox5time.BackgroundImage"), System.Drawing.Image)
        Me.CheckBox5time.CheckAlign = CType(resources.GetObject("CheckBox5time.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox5time.Checked = True
        Me.CheckBox5time.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5time.Dock = CType(resources.GetObject("CheckBox5time.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBox5time.Enabled = CType(resources.GetObject("CheckBox5time.Enabled"), Boolean)
        Me.CheckBox5time.FlatStyle = CType(resources.GetObject("CheckBox5time.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBox5time.Font = CType(resources.GetObject("CheckBox5time.Font"), System.Drawing.Font)
        Me.CheckBox5time.Image = CType(resources.GetObject("CheckBox5time.Image"), System.Drawing.Image)
        Me.CheckBox5time.ImageAlign = CType(resources.GetObject("CheckBox5time.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox5time.ImageIndex = CType(resources.GetObject("CheckBox5time.ImageIndex"), Integer)
        Me.CheckBox5time.ImeMode = CType(resources.GetObject("CheckBox5time.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBox5time.Location = CType(resources.GetObject("CheckBox5time.Location"), System.Drawing.Point)
        Me.CheckBox5time.Name = "CheckBox5time"
        Me.CheckBox5time.RightToLeft = CType(resources.GetObject("CheckBox5time.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBox5time.Size = CType(resources.GetObject("CheckBox5time.Size"), System.Drawing.Size)
        Me.CheckBox5time.TabIndex = CType(resources.GetObject("CheckBox5time.TabIndex"), Integer)
        Me.CheckBox5time.Text = resources.GetString("CheckBox5time.Text")
        Me.CheckBox5time.TextAlign = CType(resources.GetObject("CheckBox5time.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox5time.Visible = CType(resources.GetObject("CheckBox5time.Visible"), Boolean)
        '
        'CheckBox6title
        '
        Me.CheckBox6title.AccessibleDescription = resources.GetString("CheckBox6title.AccessibleDescription")
        Me.CheckBox6title.AccessibleName = resources.GetString("CheckBox6title.AccessibleName")
        Me.CheckBox6title.Anchor = CType(resources.GetObject("CheckBox6title.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBox6title.Appearance = CType(resources.GetObject("CheckBox6title.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBox6title.BackgroundImage = CType(resources.GetObject("CheckBox6title.BackgroundImage"), System.Drawing.Image)
        Me.CheckBox6title.CheckAlign = CType(resources.GetObject("CheckBox6title.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox6title.Checked = True
        Me.CheckBox6title.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6title.Dock = CType(resources.GetObject("CheckBox6title.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBox6title.Enabled = CType(resources.GetObject("CheckBox6title.Enabled"), Boolean)
        Me.CheckBox6title.FlatStyle = CType(resources.GetObject("CheckBox6title.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBox6title.Font = CType(resources.GetObject("CheckBox6title.Font"), System.Drawing.Font)
        Me.CheckBox6title.Image = CType(resources.GetObject("CheckBox6title.Image"), System.Drawing.Image)
        Me.CheckBox6title.ImageAlign = CType(resources.GetObject("CheckBox6title.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox6title.ImageIndex = CType(resources.GetObject("CheckBox6title.ImageIndex"), Integer)
        Me.CheckBox6title.ImeMode = CType(resources.GetObject("CheckBox6title.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBox6title.Location = CType(resources.GetObject("CheckBox6title.Location"), System.Drawing.Point)
        Me.CheckBox6title.Name = "CheckBox6title"
        Me.CheckBox6title.RightToLeft = CType(resources.GetObject("CheckBox6title.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBox6title.Size = CType(resources.GetObject("CheckBox6title.Size"), System.Drawing.Size)
        Me.CheckBox6title.TabIndex = CType(resources.GetObject("CheckBox6title.TabIndex"), Integer)
        Me.CheckBox6title.Text = resources.GetString("CheckBox6title.Text")
        Me.CheckBox6title.TextAlign = CType(resources.GetObject("CheckBox6title.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox6title.Visible = CType(resources.GetObject("CheckBox6title.Visible"), Boolean)
        '
        'CheckBox7mode
        '
        Me.CheckBox7mode.AccessibleDescription = resources.GetString("CheckBox7mode.AccessibleDescription")
        Me.CheckBox7mode.AccessibleName = resources.GetString("CheckBox7mode.AccessibleName")
        Me.CheckBox7mode.Anchor = CType(resources.GetObject("CheckBox7mode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBox7mode.Appearance = CType(resources.GetObject("CheckBox7mode.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBox7mode.BackgroundImage = CType(resources.GetObject("CheckBox7mode.BackgroundImage"), System.Drawing.Image)
        Me.CheckBox7mode.CheckAlign = CType(resources.GetObject("CheckBox7mode.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox7mode.Dock = CType(resources.GetObject("CheckBox7mode.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBox7mode.Enabled = CType(resources.GetObject("CheckBox7mode.Enabled"), Boolean)
        Me.CheckBox7mode.FlatStyle = CType(resources.GetObject("CheckBox7mode.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBox7mode.Font = CType(resources.GetObject("CheckBox7mode.Font"), System.Drawing.Font)
        Me.CheckBox7mode.Image = CType(resources.GetObject("CheckBox7mode.Image"), System.Drawing.Image)
        Me.CheckBox7mode.ImageAlign = CType(resources.GetObject("CheckBox7mode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox7mode.ImageIndex = CType(resources.GetObject("CheckBox7mode.ImageIndex"), Integer)
        Me.CheckBox7mode.ImeMode = CType(resources.GetObject("CheckBox7mode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBox7mode.Location = CType(resources.GetObject("CheckBox7mode.Location"), System.Drawing.Point)
        Me.CheckBox7mode.Name = "CheckBox7mode"
        Me.CheckBox7mode.RightToLeft = CType(resources.GetObject("CheckBox7mode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBox7mode.Size = CType(resources.GetObject("CheckBox7mode.Size"), System.Drawing.Size)
        Me.CheckBox7mode.TabIndex = CType(resources.GetObject("CheckBox7mode.TabIndex"), Integer)
        Me.CheckBox7mode.Text = resources.GetString("CheckBox7mode.Text")
        Me.CheckBox7mode.TextAlign = CType(resources.GetObject("CheckBox7mode.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox7mode.Visible = CType(resources.GetObject("CheckBox7mode.Visible"), Boolean)
        '
        'CheckBox8tp
        '
        Me.CheckBox8tp.AccessibleDescription = resources.GetString("CheckBox8tp.AccessibleDescription")
        Me.CheckBox8tp.AccessibleName = resources.GetString("CheckBox8tp.AccessibleName")
        Me.CheckBox8tp.Anchor = CType(resources.GetObject("CheckBox8tp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBox8tp.Appearance = CType(resources.GetObject("CheckBox8tp.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBox8tp.BackgroundImage = CType(resources.GetObject("CheckBox8tp.BackgroundImage"), System.Drawing.Image)
        Me.CheckBox8tp.CheckAlign = CType(resources.GetObject("CheckBox8tp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox8tp.Dock = CType(resources.GetObject("CheckBox8tp.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBox8tp.Enabled = CType(resources.GetObject("CheckBox8tp.Enabled"), Boolean)
        Me.CheckBox8tp.FlatStyle = CType(resources.GetObject("CheckBox8tp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBox8tp.Font = CType(resources.GetObject("CheckBox8tp.Font"), System.Drawing.Font)
        Me.CheckBox8tp.Image = CType(resources.GetObject("CheckBox8tp.Image"), System.Drawing.Image)
        Me.CheckBox8tp.ImageAlign = CType(resources.GetObject("CheckBox8tp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox8tp.ImageIndex = CType(resources.GetObject("CheckBox8tp.ImageIndex"), Integer)
        Me.CheckBox8tp.ImeMode = CType(resources.GetObject("CheckBox8tp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBox8tp.Location = CType(resources.GetObject("CheckBox8tp.Location"), System.Drawing.Point)
        Me.CheckBox8tp.Name = "CheckBox8tp"
        Me.CheckBox8tp.RightToLeft = CType(resources.GetObject("CheckBox8tp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBox8tp.Size = CType(resources.GetObject("CheckBox8tp.Size"), System.Drawing.Size)
        Me.CheckBox8tp.TabIndex = CType(resources.GetObject("CheckBox8tp.TabIndex"), Integer)
        Me.CheckBox8tp.Text = resources.GetString("CheckBox8tp.Text")
        Me.CheckBox8tp.TextAlign = CType(resources.GetObject("CheckBox8tp.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox8tp.Visible = CType(resources.GetObject("CheckBox8tp.Visible"), Boolean)
        '
        'CheckBox1discTitle
        '
        Me.CheckBox1discTitle.AccessibleDescription = resources.GetString("CheckBox1discTitle.AccessibleDescription")
        Me.CheckBox1discTitle.AccessibleName = resources.GetString("CheckBox1discTitle.AccessibleName")
        Me.CheckBox1discTitle.Anchor = CType(resources.GetObject("CheckBox1discTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1discTitle.Appearance = CType(resources.GetObject("CheckBox1discTitle.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBox1discTitle.BackgroundImage = CType(resources.GetObject("CheckBox1discTitle.BackgroundImage"), System.Drawing.Image)
        Me.CheckBox1discTitle.CheckAlign = CType(resources.GetObject("CheckBox1discTitle.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox1discTitle.Dock = CType(resources.GetObject("CheckBox1discTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBox1discTitle.Enabled = CType(resources.GetObject("CheckBox1discTitle.Enabled"), Boolean)
        Me.CheckBox1discTitle.FlatStyle = CType(resources.GetObject("CheckBox1discTitle.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBox1discTitle.Font = CType(resources.GetObject("CheckBox1discTitle.Font"), System.Drawing.Font)
        Me.CheckBox1discTitle.Image = CType(resources.GetObject("CheckBox1discTitle.Image"), System.Drawing.Image)
        Me.CheckBox1discTitle.ImageAlign = CType(resources.GetObject("CheckBox1discTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox1discTitle.ImageIndex = CType(resources.GetObject("CheckBox1discTitle.ImageIndex"), Integer)
        Me.CheckBox1discTitle.ImeMode = CType(resources.GetObject("CheckBox1discTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBox1discTitle.Location = CType(resources.GetObject("CheckBox1discTitle.Location"), System.Drawing.Point)
        Me.CheckBox1discTitle.Name = "CheckBox1discTitle"
        Me.CheckBox1discTitle.RightToLeft = CType(resources.GetObject("CheckBox1discTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBox1discTitle.Size = CType(resources.GetObject("CheckBox1discTitle.Size"), System.Drawing.Size)
        Me.CheckBox1discTitle.TabIndex = CType(resources.GetObject("CheckBox1discTitle.TabIndex"), Integer)
        Me.CheckBox1discTitle.Text = resources.GetString("CheckBox1discTitle.Text")
        Me.CheckBox1discTitle.TextAlign = CType(resources.GetObject("CheckBox1discTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox1discTitle.Visible = CType(resources.GetObject("CheckBox1discTitle.Visible"), Boolean)
        '
        'CheckBox0ColumnTitles
        '
        Me.CheckBox0ColumnTitles.AccessibleDescription = resources.GetString("CheckBox0ColumnTitles.AccessibleDescription")
        Me.CheckBox0ColumnTitles.AccessibleName = resources.GetString("CheckBox0ColumnTitles.AccessibleName")
        Me.CheckBox0ColumnTitles.Anchor = CType(resources.GetObject("CheckBox0ColumnTitles.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBox0ColumnTitles.Appearance = CType(resources.GetObject("CheckBox0ColumnTitles.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBox0ColumnTitles.BackgroundImage = CType(resources.GetObject("CheckBox0ColumnTitles.BackgroundImage"), System.Drawing.Image)
        Me.CheckBox0ColumnTitles.CheckAlign = CType(resources.GetObject("CheckBox0ColumnTitles.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox0ColumnTitles.Dock = CType(resources.GetObject("CheckBox0ColumnTitles.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBox0ColumnTitles.Enabled = CType(resources.GetObject("CheckBox0ColumnTitles.Enabled"), Boolean)
        Me.CheckBox0ColumnTitles.FlatStyle = CType(resources.GetObject("CheckBox0ColumnTitles.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBox0ColumnTitles.Font = CType(resources.GetObject("CheckBox0ColumnTitles.Font"), System.Drawing.Font)
        Me.CheckBox0ColumnTitles.Image = CType(resources.GetObject("CheckBox0ColumnTitles.Image"), System.Drawing.Image)
        Me.CheckBox0ColumnTitles.ImageAlign = CType(resources.GetObject("CheckBox0ColumnTitles.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox0ColumnTitles.ImageIndex = CType(resources.GetObject("CheckBox0ColumnTitles.ImageIndex"), Integer)
        Me.CheckBox0ColumnTitles.ImeMode = CType(resources.GetObject("CheckBox0ColumnTitles.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBox0ColumnTitles.Location = CType(resources.GetObject("CheckBox0ColumnTitles.Location"), System.Drawing.Point)
        Me.CheckBox0ColumnTitles.Name = "CheckBox0ColumnTitles"
        Me.CheckBox0ColumnTitles.RightToLeft = CType(resources.GetObject("CheckBox0ColumnTitles.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBox0ColumnTitles.Size = CType(resources.GetObject("CheckBox0ColumnTitles.Size"), System.Drawing.Size)
        Me.CheckBox0ColumnTitles.TabIndex = CType(resources.GetObject("CheckBox0ColumnTitles.TabIndex"), Integer)
        Me.CheckBox0ColumnTitles.Text = resources.GetString("CheckBox0ColumnTitles.Text")
        Me.CheckBox0ColumnTitles.TextAlign = CType(resources.GetObject("CheckBox0ColumnTitles.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox0ColumnTitles.Visible = CType(resources.GetObject("CheckBox0ColumnTitles.Visible"), Boolean)
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = resources.GetString("Button1.AccessibleDescription")
        Me.Button1.AccessibleName = resources.GetString("Button1.AccessibleName")
        Me.Button1.Anchor = CType(resources.GetObject("Button1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Dock = CType(resources.GetObject("Button1.Dock"), System.Windows.Forms.DockStyle)
        Me.Button1.Enabled = CType(resources.GetObject("Button1.Enabled"), Boolean)
        Me.Button1.FlatStyle = CType(resources.GetObject("Button1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button1.Font = CType(resources.GetObject("Button1.Font"), System.Drawing.Font)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = CType(resources.GetObject("Button1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button1.ImageIndex = CType(resources.GetObject("Button1.ImageIndex"), Integer)
        Me.Button1.ImeMode = CType(resources.GetObject("Button1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button1.Location = CType(resources.GetObject("Button1.Location"), System.Drawing.Point)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = CType(resources.GetObject("Button1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button1.Size = CType(resources.GetObject("Button1.Size"), System.Drawing.Size)
        Me.Button1.TabIndex = CType(resources.GetObject("Button1.TabIndex"), Integer)
        Me.Button1.Text = resources.GetString("Button1.Text")
        Me.Button1.TextAlign = CType(resources.GetObject("Button1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Button1.Visible = CType(resources.GetObject("Button1.Visible"), Boolean)
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = resources.GetString("Button2.AccessibleDescription")
        Me.Button2.AccessibleName = resources.GetString("Button2.AccessibleName")
        Me.Button2.Anchor = CType(resources.GetObject("Button2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.Dock = CType(resources.GetObject("Button2.Dock"), System.Windows.Forms.DockStyle)
        Me.Button2.Enabled = CType(resources.GetObject("Button2.Enabled"), Boolean)
        Me.Button2.FlatStyle = CType(resources.GetObject("Button2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button2.Font = CType(resources.GetObject("Button2.Font"), System.Drawing.Font)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = CType(resources.GetObject("Button2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button2.ImageIndex = CType(resources.GetObject("Button2.ImageIndex"), Integer)
        Me.Button2.ImeMode = CType(resources.GetObject("Button2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button2.Location = CType(resources.GetObject("Button2.Location"), System.Drawing.Point)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = CType(resources.GetObject("Button2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button2.Size = CType(resources.GetObject("Button2.Size"), System.Drawing.Size)
        Me.Button2.TabIndex = CType(resources.GetObject("Button2.TabIndex"), Integer)
        Me.Button2.Text = resources.GetString("Button2.Text")
        Me.Button2.TextAlign = CType(resources.GetObject("Button2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Button2.Visible = CType(resources.GetObject("Button2.Visible"), Boolean)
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
        'TextBoxCopy
        '
        Me.TextBoxCopy.AcceptsReturn = True
        Me.TextBoxCopy.AcceptsTab = True
        Me.TextBoxCopy.AccessibleDescription = resources.GetString("TextBoxCopy.AccessibleDescription")
        Me.TextBoxCopy.AccessibleName = resources.GetString("TextBoxCopy.AccessibleName")
        Me.TextBoxCopy.Anchor = CType(resources.GetObject("TextBoxCopy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCopy.AutoSize = CType(resources.GetObject("TextBoxCopy.AutoSize"), Boolean)
        Me.TextBoxCopy.BackgroundImage = CType(resources.GetObject("TextBoxCopy.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxCopy.Dock = CType(resources.GetObject("TextBoxCopy.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxCopy.Enabled = CType(resources.GetObject("TextBoxCopy.Enabled"), Boolean)
        Me.TextBoxCopy.Font = CType(resources.GetObject("TextBoxCopy.Font"), System.Drawing.Font)
        Me.TextBoxCopy.ImeMode = CType(resources.GetObject("TextBoxCopy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxCopy.Location = CType(resources.GetObject("TextBoxCopy.Location"), System.Drawing.Point)
        Me.TextBoxCopy.MaxLength = CType(resources.GetObject("TextBoxCopy.MaxLength"), Integer)
        Me.TextBoxCopy.Multiline = CType(resources.GetObject("TextBoxCopy.Multiline"), Boolean)
        Me.TextBoxCopy.Name = "TextBoxCopy"
        Me.TextBoxCopy.PasswordChar = CType(resources.GetObject("TextBoxCopy.PasswordChar"), Char)
        Me.TextBoxCopy.RightToLeft = CType(resources.GetObject("TextBoxCopy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxCopy.ScrollBars = CType(resources.GetObject("TextBoxCopy.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxCopy.Size = CType(resources.GetObject("TextBoxCopy.Size"), System.Drawing.Size)
        Me.TextBoxCopy.TabIndex = CType(resources.GetObject("TextBoxCopy.TabIndex"), Integer)
        Me.TextBoxCopy.Text = resources.GetString("TextBoxCopy.Text")
        Me.TextBoxCopy.TextAlign = CType(resources.GetObject("TextBoxCopy.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxCopy.Visible = CType(resources.GetObject("TextBoxCopy.Visible"), Boolean)
        Me.TextBoxCopy.WordWrap = CType(resources.GetObject("TextBoxCopy.WordWrap"), Boolean)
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
        'FormCopySongList
        '
        Me.AcceptButton = Me.ButtonCopy
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxCopy)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox0ColumnTitles)
        Me.Controls.Add(Me.CheckBox1discTitle)
        Me.Controls.Add(Me.CheckBox8tp)
        Me.Controls.Add(Me.CheckBox7mode)
        Me.Controls.Add(Me.CheckBox6title)
        Me.Controls.Add(Me.CheckBox5time)
        Me.Controls.Add(Me.CheckBox4size)
        Me.Controls.Add(Me.CheckBox3nr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonCopy)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FormCopySongList"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
