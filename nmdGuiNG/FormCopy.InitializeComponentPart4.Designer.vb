Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.io

#Region " Partial Class "
Partial Public Class FormCopy
    Inherits System.Windows.Forms.Form

#Region "Ursprünglich per Drag n Drop in die Form gezogene Controls"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCopy))
        Me.TabPage7.Anchor = CType(resources.GetObject("TabPage7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage7.AutoScroll = CType(resources.GetObject("TabPage7.AutoScroll"), Boolean)
        Me.TabPage7.AutoScrollMargin = CType(resources.GetObject("TabPage7.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage7.AutoScrollMinSize = CType(resources.GetObject("TabPage7.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage7.BackgroundImage = CType(resources.GetObject("TabPage7.BackgroundImage"), System.Drawing.Image)
        Me.TabPage7.Controls.Add(Me.ComboBoxEraseRW)
        Me.TabPage7.Controls.Add(Me.CheckBoxCreateAudioCD)
        Me.TabPage7.Controls.Add(Me.LabelTargetFolder)
        Me.TabPage7.Controls.Add(Me.CheckBoxCreateCUEsheets)
        Me.TabPage7.Controls.Add(Me.ButtonStd)
        Me.TabPage7.Controls.Add(Me.LinkLabel2)
        Me.TabPage7.Controls.Add(Me.ButtonRecStart)
        Me.TabPage7.Controls.Add(Me.Label11)
        Me.TabPage7.Controls.Add(Me.Button3)
        Me.TabPage7.Controls.Add(Me.Label10)
        Me.TabPage7.Controls.Add(Me.TextBoxFolder)
        Me.TabPage7.Controls.Add(Me.TextBoxFormat)
        Me.TabPage7.Controls.Add(Me.Label2)
        Me.TabPage7.Controls.Add(Me.CheckBoxOneFile)
        Me.TabPage7.Dock = CType(resources.GetObject("TabPage7.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage7.Enabled = CType(resources.GetObject("TabPage7.Enabled"), Boolean)
        Me.TabPage7.Font = CType(resources.GetObject("TabPage7.Font"), System.Drawing.Font)
        Me.TabPage7.ImageIndex = CType(resources.GetObject("TabPage7.ImageIndex"), Integer)
        Me.TabPage7.ImeMode = CType(resources.GetObject("TabPage7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage7.Location = CType(resources.GetObject("TabPage7.Location"), System.Drawing.Point)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.RightToLeft = CType(resources.GetObject("TabPage7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage7.Size = CType(resources.GetObject("TabPage7.Size"), System.Drawing.Size)
        Me.TabPage7.TabIndex = CType(resources.GetObject("TabPage7.TabIndex"), Integer)
        Me.TabPage7.Text = resources.GetString("TabPage7.Text")
        Me.TabPage7.ToolTipText = resources.GetString("TabPage7.ToolTipText")
        Me.TabPage7.Visible = CType(resources.GetObject("TabPage7.Visible"), Boolean)
        '
        'ComboBoxEraseRW
        '
        Me.ComboBoxEraseRW.AccessibleDescription = resources.GetString("ComboBoxEraseRW.AccessibleDescription")
        Me.ComboBoxEraseRW.AccessibleName = resources.GetString("ComboBoxEraseRW.AccessibleName")
        Me.ComboBoxEraseRW.Anchor = CType(resources.GetObject("ComboBoxEraseRW.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxEraseRW.BackgroundImage = CType(resources.GetObject("ComboBoxEraseRW.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxEraseRW.Dock = CType(resources.GetObject("ComboBoxEraseRW.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxEraseRW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEraseRW.Enabled = CType(resources.GetObject("ComboBoxEraseRW.Enabled"), Boolean)
        Me.ComboBoxEraseRW.Font = CType(resources.GetObject("ComboBoxEraseRW.Font"), System.Drawing.Font)
        Me.ComboBoxEraseRW.ImeMode = CType(resources.GetObject("ComboBoxEraseRW.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxEraseRW.IntegralHeight = CType(resources.GetObject("ComboBoxEraseRW.IntegralHeight"), Boolean)
        Me.ComboBoxEraseRW.ItemHeight = CType(resources.GetObject("ComboBoxEraseRW.ItemHeight"), Integer)
        Me.ComboBoxEraseRW.Items.AddRange(New Object() {resources.GetString("ComboBoxEraseRW.Items"), resources.GetString("ComboBoxEraseRW.Items1"), resources.GetString("ComboBoxEraseRW.Items2")})
        Me.ComboBoxEraseRW.Location = CType(resources.GetObject("ComboBoxEraseRW.Location"), System.Drawing.Point)
        Me.ComboBoxEraseRW.MaxDropDownItems = CType(resources.GetObject("ComboBoxEraseRW.MaxDropDownItems"), Integer)
        Me.ComboBoxEraseRW.MaxLength = CType(resources.GetObject("ComboBoxEraseRW.MaxLength"), Integer)
        Me.ComboBoxEraseRW.Name = "ComboBoxEraseRW"
        Me.ComboBoxEraseRW.RightToLeft = CType(resources.GetObject("ComboBoxEraseRW.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxEraseRW.Size = CType(resources.GetObject("ComboBoxEraseRW.Size"), System.Drawing.Size)
        Me.ComboBoxEraseRW.TabIndex = CType(resources.GetObject("ComboBoxEraseRW.TabIndex"), Integer)
        Me.ComboBoxEraseRW.Text = resources.GetString("ComboBoxEraseRW.Text")
        Me.ComboBoxEraseRW.Visible = CType(resources.GetObject("ComboBoxEraseRW.Visible"), Boolean)
        '
        'CheckBoxCreateAudioCD
        '
        Me.CheckBoxCreateAudioCD.AccessibleDescription = resources.GetString("CheckBoxCreateAudioCD.AccessibleDescription")
        Me.CheckBoxCreateAudioCD.AccessibleName = resources.GetString("CheckBoxCreateAudioCD.AccessibleName")
        Me.CheckBoxCreateAudioCD.Anchor = CType(resources.GetObject("CheckBoxCreateAudioCD.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxCreateAudioCD.Appearance = CType(resources.GetObject("CheckBoxCreateAudioCD.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxCreateAudioCD.BackgroundImage = CType(resources.GetObject("CheckBoxCreateAudioCD.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxCreateAudioCD.CheckAlign = CType(resources.GetObject("CheckBoxCreateAudioCD.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCreateAudioCD.Dock = CType(resources.GetObject("CheckBoxCreateAudioCD.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxCreateAudioCD.Enabled = CType(resources.GetObject("CheckBoxCreateAudioCD.Enabled"), Boolean)
        Me.CheckBoxCreateAudioCD.FlatStyle = CType(resources.GetObject("CheckBoxCreateAudioCD.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxCreateAudioCD.Font = CType(resources.GetObject("CheckBoxCreateAudioCD.Font"), System.Drawing.Font)
        Me.CheckBoxCreateAudioCD.Image = CType(resources.GetObject("CheckBoxCreateAudioCD.Image"), System.Drawing.Image)
        Me.CheckBoxCreateAudioCD.ImageAlign = CType(resources.GetObject("CheckBoxCreateAudioCD.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCreateAudioCD.ImageIndex = CType(resources.GetObject("CheckBoxCreateAudioCD.ImageIndex"), Integer)
        Me.CheckBoxCreateAudioCD.ImeMode = CType(resources.GetObject("CheckBoxCreateAudioCD.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxCreateAudioCD.Location = CType(resources.GetObject("CheckBoxCreateAudioCD.Location"), System.Drawing.Point)
        Me.CheckBoxCreateAudioCD.Name = "CheckBoxCreateAudioCD"
        Me.CheckBoxCreateAudioCD.RightToLeft = CType(resources.GetObject("CheckBoxCreateAudioCD.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxCreateAudioCD.Size = CType(resources.GetObject("CheckBoxCreateAudioCD.Size"), System.Drawing.Size)
        Me.CheckBoxCreateAudioCD.TabIndex = CType(resources.GetObject("CheckBoxCreateAudioCD.TabIndex"), Integer)
        Me.CheckBoxCreateAudioCD.Text = resources.GetString("CheckBoxCreateAudioCD.Text")
        Me.CheckBoxCreateAudioCD.TextAlign = CType(resources.GetObject("CheckBoxCreateAudioCD.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCreateAudioCD.Visible = CType(resources.GetObject("CheckBoxCreateAudioCD.Visible"), Boolean)
        '
        'LabelTargetFolder
        '
        Me.LabelTargetFolder.AccessibleDescription = resources.GetString("LabelTargetFolder.AccessibleDescription")
        Me.LabelTargetFolder.AccessibleName = resources.GetString("LabelTargetFolder.AccessibleName")
        Me.LabelTargetFolder.Anchor = CType(resources.GetObject("LabelTargetFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelTargetFolder.AutoSize = CType(resources.GetObject("LabelTargetFolder.AutoSize"), Boolean)
        Me.LabelTargetFolder.Dock = CType(resources.GetObject("LabelTargetFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelTargetFolder.Enabled = CType(resources.GetObject("LabelTargetFolder.Enabled"), Boolean)
        Me.LabelTargetFolder.Font = CType(resources.GetObject("LabelTargetFolder.Font"), System.Drawing.Font)
        Me.LabelTargetFolder.Image = CType(resources.GetObject("LabelTargetFolder.Image"), System.Drawing.Image)
        Me.LabelTargetFolder.ImageAlign = CType(resources.GetObject("LabelTargetFolder.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelTargetFolder.ImageIndex = CType(resources.GetObject("LabelTargetFolder.ImageIndex"), Integer)
        Me.LabelTargetFolder.ImeMode = CType(resources.GetObject("LabelTargetFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelTargetFolder.Location = CType(resources.GetObject("LabelTargetFolder.Location"), System.Drawing.Point)
        Me.LabelTargetFolder.Name = "LabelTargetFolder"
        Me.LabelTargetFolder.RightToLeft = CType(resources.GetObject("LabelTargetFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelTargetFolder.Size = CType(resources.GetObject("LabelTargetFolder.Size"), System.Drawing.Size)
        Me.LabelTargetFolder.TabIndex = CType(resources.GetObject("LabelTargetFolder.TabIndex"), Integer)
        Me.LabelTargetFolder.Text = resources.GetString("LabelTargetFolder.Text")
        Me.LabelTargetFolder.TextAlign = CType(resources.GetObject("LabelTargetFolder.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelTargetFolder.Visible = CType(resources.GetObject("LabelTargetFolder.Visible"), Boolean)
        '
        'CheckBoxCreateCUEsheets
        '
        Me.CheckBoxCreateCUEsheets.AccessibleDescription = resources.GetString("CheckBoxCreateCUEsheets.AccessibleDescription")
        Me.CheckBoxCreateCUEsheets.AccessibleName = resources.GetString("CheckBoxCreateCUEsheets.AccessibleName")
        Me.CheckBoxCreateCUEsheets.Anchor = CType(resources.GetObject("CheckBoxCreateCUEsheets.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxCreateCUEsheets.Appearance = CType(resources.GetObject("CheckBoxCreateCUEsheets.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxCreateCUEsheets.BackgroundImage = CType(resources.GetObject("CheckBoxCreateCUEsheets.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxCreateCUEsheets.CheckAlign = CType(resources.GetObject("CheckBoxCreateCUEsheets.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCreateCUEsheets.Dock = CType(resources.GetObject("CheckBoxCreateCUEsheets.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxCreateCUEsheets.Enabled = CType(resources.GetObject("CheckBoxCreateCUEsheets.Enabled"), Boolean)
        Me.CheckBoxCreateCUEsheets.FlatStyle = CType(resources.GetObject("CheckBoxCreateCUEsheets.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxCreateCUEsheets.Font = CType(resources.GetObject("CheckBoxCreateCUEsheets.Font"), System.Drawing.Font)
        Me.CheckBoxCreateCUEsheets.Image = CType(resources.GetObject("CheckBoxCreateCUEsheets.Image"), System.Drawing.Image)
        Me.CheckBoxCreateCUEsheets.ImageAlign = CType(resources.GetObject("CheckBoxCreateCUEsheets.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCreateCUEsheets.ImageIndex = CType(resources.GetObject("CheckBoxCreateCUEsheets.ImageIndex"), Integer)
        Me.CheckBoxCreateCUEsheets.ImeMode = CType(resources.GetObject("CheckBoxCreateCUEsheets.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxCreateCUEsheets.Location = CType(resources.GetObject("CheckBoxCreateCUEsheets.Location"), System.Drawing.Point)
        Me.CheckBoxCreateCUEsheets.Name = "CheckBoxCreateCUEsheets"
        Me.CheckBoxCreateCUEsheets.RightToLeft = CType(resources.GetObject("CheckBoxCreateCUEsheets.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxCreateCUEsheets.Size = CType(resources.GetObject("CheckBoxCreateCUEsheets.Size"), System.Drawing.Size)
        Me.CheckBoxCreateCUEsheets.TabIndex = CType(resources.GetObject("CheckBoxCreateCUEsheets.TabIndex"), Integer)
        Me.CheckBoxCreateCUEsheets.Text = resources.GetString("CheckBoxCreateCUEsheets.Text")
        Me.CheckBoxCreateCUEsheets.TextAlign = CType(resources.GetObject("CheckBoxCreateCUEsheets.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxCreateCUEsheets.Visible = CType(resources.GetObject("CheckBoxCreateCUEsheets.Visible"), Boolean)
        '
        'ButtonStd
        '
        Me.ButtonStd.AccessibleDescription = resources.GetString("ButtonStd.AccessibleDescription")
        Me.ButtonStd.AccessibleName = resources.GetString("ButtonStd.AccessibleName")
        Me.ButtonStd.Anchor = CType(resources.GetObject("ButtonStd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonStd.BackgroundImage = CType(resources.GetObject("ButtonStd.BackgroundImage"), System.Drawing.Image)
        Me.ButtonStd.Dock = CType(resources.GetObject("ButtonStd.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonStd.Enabled = CType(resources.GetObject("ButtonStd.Enabled"), Boolean)
        Me.ButtonStd.FlatStyle = CType(resources.GetObject("ButtonStd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonStd.Font = CType(resources.GetObject("ButtonStd.Font"), System.Drawing.Font)
        Me.ButtonStd.Image = CType(resources.GetObject("ButtonStd.Image"), System.Drawing.Image)
        Me.ButtonStd.ImageAlign = CType(resources.GetObject("ButtonStd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonStd.ImageIndex = CType(resources.GetObject("ButtonStd.ImageIndex"), Integer)
        Me.ButtonStd.ImeMode = CType(resources.GetObject("ButtonStd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonStd.Location = CType(resources.GetObject("ButtonStd.Location"), System.Drawing.Point)
        Me.ButtonStd.Name = "ButtonStd"
        Me.ButtonStd.RightToLeft = CType(resources.GetObject("ButtonStd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonStd.Size = CType(resources.GetObject("ButtonStd.Size"), System.Drawing.Size)
        Me.ButtonStd.TabIndex = CType(resources.GetObject("ButtonStd.TabIndex"), Integer)
        Me.ButtonStd.Text = resources.GetString("ButtonStd.Text")
        Me.ButtonStd.TextAlign = CType(resources.GetObject("ButtonStd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonStd.Visible = CType(resources.GetObject("ButtonStd.Visible"), Boolean)
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AccessibleDescription = resources.GetString("LinkLabel2.AccessibleDescription")
        Me.LinkLabel2.AccessibleName = resources.GetString("LinkLabel2.AccessibleName")
        Me.LinkLabel2.Anchor = CType(resources.GetObject("LinkLabel2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = CType(resources.GetObject("LinkLabel2.AutoSize"), Boolean)
        Me.LinkLabel2.Dock = CType(resources.GetObject("LinkLabel2.Dock"), System.Windows.Forms.DockStyle)
        Me.LinkLabel2.Enabled = CType(resources.GetObject("LinkLabel2.Enabled"), Boolean)
        Me.LinkLabel2.Font = CType(resources.GetObject("LinkLabel2.Font"), System.Drawing.Font)
        Me.LinkLabel2.Image = CType(resources.GetObject("LinkLabel2.Image"), System.Drawing.Image)
        Me.LinkLabel2.ImageAlign = CType(resources.GetObject("LinkLabel2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LinkLabel2.ImageIndex = CType(resources.GetObject("LinkLabel2.ImageIndex"), Integer)
        Me.LinkLabel2.ImeMode = CType(resources.GetObject("LinkLabel2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LinkLabel2.LinkArea = CType(resources.GetObject("LinkLabel2.LinkArea"), System.Windows.Forms.LinkArea)
        Me.LinkLabel2.Location = CType(resources.GetObject("LinkLabel2.Location"), System.Drawing.Point)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.RightToLeft = CType(resources.GetObject("LinkLabel2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LinkLabel2.Size = CType(resources.GetObject("LinkLabel2.Size"), System.Drawing.Size)
        Me.LinkLabel2.TabIndex = CType(resources.GetObject("LinkLabel2.TabIndex"), Integer)
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = resources.GetString("LinkLabel2.Text")
        Me.LinkLabel2.TextAlign = CType(resources.GetObject("LinkLabel2.TextAlign"), System.Drawing.ContentAlignment)
        Me.LinkLabel2.Visible = CType(resources.GetObject("LinkLabel2.Visible"), Boolean)
        '
        'ButtonRecStart
        '
        Me.ButtonRecStart.AccessibleDescription = resources.GetString("ButtonRecStart.AccessibleDescription")
        Me.ButtonRecStart.AccessibleName = resources.GetString("ButtonRecStart.AccessibleName")
        Me.ButtonRecStart.Anchor = CType(resources.GetObject("ButtonRecStart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonRecStart.BackgroundImage = CType(resources.GetObject("ButtonRecStart.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRecStart.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonRecStart.Dock = CType(resources.GetObject("ButtonRecStart.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonRecStart.Enabled = CType(resources.GetObject("ButtonRecStart.Enabled"), Boolean)
        Me.ButtonRecStart.FlatStyle = CType(resources.GetObject("ButtonRecStart.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonRecStart.Font = CType(resources.GetObject("ButtonRecStart.Font"), System.Drawing.Font)
        Me.ButtonRecStart.Image = CType(resources.GetObject("ButtonRecStart.Image"), System.Drawing.Image)
        Me.ButtonRecStart.ImageAlign = CType(resources.GetObject("ButtonRecStart.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonRecStart.ImageIndex = CType(resources.GetObject("ButtonRecStart.ImageIndex"), Integer)
        Me.ButtonRecStart.ImeMode = CType(resources.GetObject("ButtonRecStart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonRecStart.Location = CType(resources.GetObject("ButtonRecStart.Location"), System.Drawing.Point)
        Me.ButtonRecStart.Name = "ButtonRecStart"
        Me.ButtonRecStart.RightToLeft = CType(resources.GetObject("ButtonRecStart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonRecStart.Size = CType(resources.GetObject("ButtonRecStart.Size"), System.Drawing.Size)
        Me.ButtonRecStart.TabIndex = CType(resources.GetObject("ButtonRecStart.TabIndex"), Integer)
        Me.ButtonRecStart.Text = resources.GetString("ButtonRecStart.Text")
        Me.ButtonRecStart.TextAlign = CType(resources.GetObject("ButtonRecStart.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonRecStart.Visible = CType(resources.GetObject("ButtonRecStart.Visible"), Boolean)
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CType(resources.GetObject("Label11.AutoSize"), Boolean)
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CType(resources.GetObject("Label11.Enabled"), Boolean)
        Me.Label11.Font = CType(resources.GetObject("Label11.Font"), System.Drawing.Font)
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = CType(resources.GetObject("Label11.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label11.ImageIndex = CType(resources.GetObject("Label11.ImageIndex"), Integer)
        Me.Label11.ImeMode = CType(resources.GetObject("Label11.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.Point)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = CType(resources.GetObject("Label11.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label11.Size = CType(resources.GetObject("Label11.Size"), System.Drawing.Size)
        Me.Label11.TabIndex = CType(resources.GetObject("Label11.TabIndex"), Integer)
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = CType(resources.GetObject("Label11.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = resources.GetString("Button3.AccessibleDescription")
        Me.Button3.AccessibleName = resources.GetString("Button3.AccessibleName")
        Me.Button3.Anchor = CType(resources.GetObject("Button3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Dock = CType(resources.GetObject("Button3.Dock"), System.Windows.Forms.DockStyle)
        Me.Button3.Enabled = CType(resources.GetObject("Button3.Enabled"), Boolean)
        Me.Button3.FlatStyle = CType(resources.GetObject("Button3.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button3.Font = CType(resources.GetObject("Button3.Font"), System.Drawing.Font)
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = CType(resources.GetObject("Button3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button3.ImageIndex = CType(resources.GetObject("Button3.ImageIndex"), Integer)
        Me.Button3.ImeMode = CType(resources.GetObject("Button3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button3.Location = CType(resources.GetObject("Button3.Location"), System.Drawing.Point)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = CType(resources.GetObject("Button3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button3.Size = CType(resources.GetObject("Button3.Size"), System.Drawing.Size)
        Me.Button3.TabIndex = CType(resources.GetObject("Button3.TabIndex"), Integer)
        Me.Button3.Text = resources.GetString("Button3.Text")
        Me.Button3.TextAlign = CType(resources.GetObject("Button3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Button3.Visible = CType(resources.GetObject("Button3.Visible"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = CType(resources.GetObject("Label10.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label10.ImageIndex = CType(resources.GetObject("Label10.ImageIndex"), Integer)
        Me.Label10.ImeMode = CType(resources.GetObject("Label10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.Point)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = CType(resources.GetObject("Label10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label10.Size = CType(resources.GetObject("Label10.Size"), System.Drawing.Size)
        Me.Label10.TabIndex = CType(resources.GetObject("Label10.TabIndex"), Integer)
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = CType(resources.GetObject("Label10.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
        '
        'TextBoxFolder
        '
        Me.TextBoxFolder.AccessibleDescription = resources.GetString("TextBoxFolder.AccessibleDescription")
        Me.TextBoxFolder.AccessibleName = resources.GetString("TextBoxFolder.AccessibleName")
        Me.TextBoxFolder.Anchor = CType(resources.GetObject("TextBoxFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFolder.AutoSize = CType(resources.GetObject("TextBoxFolder.AutoSize"), Boolean)
        Me.TextBoxFolder.BackgroundImage = CType(resources.GetObject("TextBoxFolder.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxFolder.Dock = CType(resources.GetObject("TextBoxFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxFolder.Enabled = CType(resources.GetObject("TextBoxFolder.Enabled"), Boolean)
        Me.TextBoxFolder.Font = CType(resources.GetObject("TextBoxFolder.Font"), System.Drawing.Font)
        Me.TextBoxFolder.ImeMode = CType(resources.GetObject("TextBoxFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxFolder.Location = CType(resources.GetObject("TextBoxFolder.Location"), System.Drawing.Point)
        Me.TextBoxFolder.MaxLength = CType(resources.GetObject("TextBoxFolder.MaxLength"), Integer)
        Me.TextBoxFolder.Multiline = CType(resources.GetObject("TextBoxFolder.Multiline"), Boolean)
        Me.TextBoxFolder.Name = "TextBoxFolder"
        Me.TextBoxFolder.PasswordChar = CType(resources.GetObject("TextBoxFolder.PasswordChar"), Char)
        Me.TextBoxFolder.RightToLeft = CType(resources.GetObject("TextBoxFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxFolder.ScrollBars = CType(resources.GetObject("TextBoxFolder.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxFolder.Size = CType(resources.GetObject("TextBoxFolder.Size"), System.Drawing.Size)
        Me.TextBoxFolder.TabIndex = CType(resources.GetObject("TextBoxFolder.TabIndex"), Integer)
        Me.TextBoxFolder.Text = resources.GetString("TextBoxFolder.Text")
        Me.TextBoxFolder.TextAlign = CType(resources.GetObject("TextBoxFolder.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxFolder.Visible = CType(resources.GetObject("TextBoxFolder.Visible"), Boolean)
        Me.TextBoxFolder.WordWrap = CType(resources.GetObject("TextBoxFolder.WordWrap"), Boolean)
        '
        'TextBoxFormat
        '
        Me.TextBoxFormat.AccessibleDescription = resources.GetString("TextBoxFormat.AccessibleDescription")
        Me.TextBoxFormat.AccessibleName = resources.GetString("TextBoxFormat.AccessibleName")
        Me.TextBoxFormat.Anchor = CType(resources.GetObject("TextBoxFormat.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFormat.AutoSize = CType(resources.GetObject("TextBoxFormat.AutoSize"), Boolean)
        Me.TextBoxFormat.BackgroundImage = CType(resources.GetObject("TextBoxFormat.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxFormat.Dock = CType(resources.GetObject("TextBoxFormat.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxFormat.Enabled = CType(resources.GetObject("TextBoxFormat.Enabled"), Boolean)
        Me.TextBoxFormat.Font = CType(resources.GetObject("TextBoxFormat.Font"), System.Drawing.Font)
        Me.TextBoxFormat.ImeMode = CType(resources.GetObject("TextBoxFormat.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxFormat.Location = CType(resources.GetObject("TextBoxFormat.Location"), System.Drawing.Point)
        Me.TextBoxFormat.MaxLength = CType(resources.GetObject("TextBoxFormat.MaxLength"), Integer)
        Me.TextBoxFormat.Multiline = CType(resources.GetObject("TextBoxFormat.Multiline"), Boolean)
        Me.TextBoxFormat.Name = "TextBoxFormat"
        Me.TextBoxFormat.PasswordChar = CType(resources.GetObject("TextBoxFormat.PasswordChar"), Char)
        Me.TextBoxFormat.RightToLeft = CType(resources.GetObject("TextBoxFormat.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxFormat.ScrollBars = CType(resources.GetObject("TextBoxFormat.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxFormat.Size = CType(resources.GetObject("TextBoxFormat.Size"), System.Drawing.Size)
        Me.TextBoxFormat.TabIndex = CType(resources.GetObject("TextBoxFormat.TabIndex"), Integer)
        Me.TextBoxFormat.Text = resources.GetString("TextBoxFormat.Text")
        Me.TextBoxFormat.TextAlign = CType(resources.GetObject("TextBoxFormat.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxFormat.Visible = CType(resources.GetObject("TextBoxFormat.Visible"), Boolean)
        Me.TextBoxFormat.WordWrap = CType(resources.GetObject("TextBoxFormat.WordWrap"), Boolean)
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
        'CheckBoxOneFile
        '
        Me.CheckBoxOneFile.AccessibleDescription = resources.GetString("CheckBoxOneFile.AccessibleDescription")
        Me.CheckBoxOneFile.AccessibleName = resources.GetString("CheckBoxOneFile.AccessibleName")
        Me.CheckBoxOneFile.Anchor = CType(resources.GetObject("CheckBoxOneFile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOneFile.Appearance = CType(resources.GetObject("CheckBoxOneFile.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxOneFile.BackgroundImage = CType(resources.GetObject("CheckBoxOneFile.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxOneFile.CheckAlign = CType(resources.GetObject("CheckBoxOneFile.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxOneFile.Dock = CType(resources.GetObject("CheckBoxOneFile.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxOneFile.Enabled = CType(resources.GetObject("CheckBoxOneFile.Enabled"), Boolean)
        Me.CheckBoxOneFile.FlatStyle = CType(resources.GetObject("CheckBoxOneFile.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxOneFile.Font = CType(resources.GetObject("CheckBoxOneFile.Font"), System.Drawing.Font)
        Me.CheckBoxOneFile.Image = CType(resources.GetObject("CheckBoxOneFile.Image"), System.Drawing.Image)
        Me.CheckBoxOneFile.ImageAlign = CType(resources.GetObject("CheckBoxOneFile.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxOneFile.ImageIndex = CType(resources.GetObject("CheckBoxOneFile.ImageIndex"), Integer)
        Me.CheckBoxOneFile.ImeMode = CType(resources.GetObject("CheckBoxOneFile.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxOneFile.Location = CType(resources.GetObject("CheckBoxOneFile.Location"), System.Drawing.Point)
        Me.CheckBoxOneFile.Name = "CheckBoxOneFile"
        Me.CheckBoxOneFile.RightToLeft = CType(resources.GetObject("CheckBoxOneFile.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxOneFile.Size = CType(resources.GetObject("CheckBoxOneFile.Size"), System.Drawing.Size)
        Me.CheckBoxOneFile.TabIndex = CType(resources.GetObject("CheckBoxOneFile.TabIndex"), Integer)
        Me.CheckBoxOneFile.Text = resources.GetString("CheckBoxOneFile.Text")
        Me.CheckBoxOneFile.TextAlign = CType(resources.GetObject("CheckBoxOneFile.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxOneFile.Visible = CType(resources.GetObject("CheckBoxOneFile.Visible"), Boolean)
        '
        'FormCopy
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.StatusBar)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FormCopy"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.TrackBarSoundLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabControlOutputFormat.ResumeLayout(False)
        Me.TabPageWAV.ResumeLayout(False)
        Me.TabPageMP3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

#Region " nach hier kommt jetzt hand geschriebener Code "

#End Region

End Class
#End Region
