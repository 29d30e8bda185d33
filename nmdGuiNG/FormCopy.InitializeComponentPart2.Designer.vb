Partial Public Class FormCopy
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCopy))
        '
        'Label5
        '
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'ComboBoxSoundcard
        '
        Me.ComboBoxSoundcard.AccessibleDescription = resources.GetString("ComboBoxSoundcard.AccessibleDescription")
        Me.ComboBoxSoundcard.AccessibleName = resources.GetString("ComboBoxSoundcard.AccessibleName")
        Me.ComboBoxSoundcard.Anchor = CType(resources.GetObject("ComboBoxSoundcard.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSoundcard.BackgroundImage = CType(resources.GetObject("ComboBoxSoundcard.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxSoundcard.Dock = CType(resources.GetObject("ComboBoxSoundcard.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxSoundcard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSoundcard.Enabled = CType(resources.GetObject("ComboBoxSoundcard.Enabled"), Boolean)
        Me.ComboBoxSoundcard.Font = CType(resources.GetObject("ComboBoxSoundcard.Font"), System.Drawing.Font)
        Me.ComboBoxSoundcard.ImeMode = CType(resources.GetObject("ComboBoxSoundcard.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxSoundcard.IntegralHeight = CType(resources.GetObject("ComboBoxSoundcard.IntegralHeight"), Boolean)
        Me.ComboBoxSoundcard.ItemHeight = CType(resources.GetObject("ComboBoxSoundcard.ItemHeight"), Integer)
        Me.ComboBoxSoundcard.Location = CType(resources.GetObject("ComboBoxSoundcard.Location"), System.Drawing.Point)
        Me.ComboBoxSoundcard.MaxDropDownItems = CType(resources.GetObject("ComboBoxSoundcard.MaxDropDownItems"), Integer)
        Me.ComboBoxSoundcard.MaxLength = CType(resources.GetObject("ComboBoxSoundcard.MaxLength"), Integer)
        Me.ComboBoxSoundcard.Name = "ComboBoxSoundcard"
        Me.ComboBoxSoundcard.RightToLeft = CType(resources.GetObject("ComboBoxSoundcard.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxSoundcard.Size = CType(resources.GetObject("ComboBoxSoundcard.Size"), System.Drawing.Size)
        Me.ComboBoxSoundcard.TabIndex = CType(resources.GetObject("ComboBoxSoundcard.TabIndex"), Integer)
        Me.ComboBoxSoundcard.Text = resources.GetString("ComboBoxSoundcard.Text")
        Me.ComboBoxSoundcard.Visible = CType(resources.GetObject("ComboBoxSoundcard.Visible"), Boolean)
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
        'ComboBoxSoundInput
        '
        Me.ComboBoxSoundInput.AccessibleDescription = resources.GetString("ComboBoxSoundInput.AccessibleDescription")
        Me.ComboBoxSoundInput.AccessibleName = resources.GetString("ComboBoxSoundInput.AccessibleName")
        Me.ComboBoxSoundInput.Anchor = CType(resources.GetObject("ComboBoxSoundInput.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSoundInput.BackgroundImage = CType(resources.GetObject("ComboBoxSoundInput.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxSoundInput.Dock = CType(resources.GetObject("ComboBoxSoundInput.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxSoundInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSoundInput.Enabled = CType(resources.GetObject("ComboBoxSoundInput.Enabled"), Boolean)
        Me.ComboBoxSoundInput.Font = CType(resources.GetObject("ComboBoxSoundInput.Font"), System.Drawing.Font)
        Me.ComboBoxSoundInput.ImeMode = CType(resources.GetObject("ComboBoxSoundInput.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxSoundInput.IntegralHeight = CType(resources.GetObject("ComboBoxSoundInput.IntegralHeight"), Boolean)
        Me.ComboBoxSoundInput.ItemHeight = CType(resources.GetObject("ComboBoxSoundInput.ItemHeight"), Integer)
        Me.ComboBoxSoundInput.Location = CType(resources.GetObject("ComboBoxSoundInput.Location"), System.Drawing.Point)
        Me.ComboBoxSoundInput.MaxDropDownItems = CType(resources.GetObject("ComboBoxSoundInput.MaxDropDownItems"), Integer)
        Me.ComboBoxSoundInput.MaxLength = CType(resources.GetObject("ComboBoxSoundInput.MaxLength"), Integer)
        Me.ComboBoxSoundInput.Name = "ComboBoxSoundInput"
        Me.ComboBoxSoundInput.RightToLeft = CType(resources.GetObject("ComboBoxSoundInput.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxSoundInput.Size = CType(resources.GetObject("ComboBoxSoundInput.Size"), System.Drawing.Size)
        Me.ComboBoxSoundInput.TabIndex = CType(resources.GetObject("ComboBoxSoundInput.TabIndex"), Integer)
        Me.ComboBoxSoundInput.Text = resources.GetString("ComboBoxSoundInput.Text")
        Me.ComboBoxSoundInput.Visible = CType(resources.GetObject("ComboBoxSoundInput.Visible"), Boolean)
        '
        'LabelLevel
        '
        Me.LabelLevel.AccessibleDescription = resources.GetString("LabelLevel.AccessibleDescription")
        Me.LabelLevel.AccessibleName = resources.GetString("LabelLevel.AccessibleName")
        Me.LabelLevel.Anchor = CType(resources.GetObject("LabelLevel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelLevel.AutoSize = CType(resources.GetObject("LabelLevel.AutoSize"), Boolean)
        Me.LabelLevel.Dock = CType(resources.GetObject("LabelLevel.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelLevel.Enabled = CType(resources.GetObject("LabelLevel.Enabled"), Boolean)
        Me.LabelLevel.Font = CType(resources.GetObject("LabelLevel.Font"), System.Drawing.Font)
        Me.LabelLevel.Image = CType(resources.GetObject("LabelLevel.Image"), System.Drawing.Image)
        Me.LabelLevel.ImageAlign = CType(resources.GetObject("LabelLevel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelLevel.ImageIndex = CType(resources.GetObject("LabelLevel.ImageIndex"), Integer)
        Me.LabelLevel.ImeMode = CType(resources.GetObject("LabelLevel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelLevel.Location = CType(resources.GetObject("LabelLevel.Location"), System.Drawing.Point)
        Me.LabelLevel.Name = "LabelLevel"
        Me.LabelLevel.RightToLeft = CType(resources.GetObject("LabelLevel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelLevel.Size = CType(resources.GetObject("LabelLevel.Size"), System.Drawing.Size)
        Me.LabelLevel.TabIndex = CType(resources.GetObject("LabelLevel.TabIndex"), Integer)
        Me.LabelLevel.Text = resources.GetString("LabelLevel.Text")
        Me.LabelLevel.TextAlign = CType(resources.GetObject("LabelLevel.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelLevel.Visible = CType(resources.GetObject("LabelLevel.Visible"), Boolean)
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
        'TrackBarSoundLevel
        '
        Me.TrackBarSoundLevel.AccessibleDescription = resources.GetString("TrackBarSoundLevel.AccessibleDescription")
        Me.TrackBarSoundLevel.AccessibleName = resources.GetString("TrackBarSoundLevel.AccessibleName")
        Me.TrackBarSoundLevel.Anchor = CType(resources.GetObject("TrackBarSoundLevel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TrackBarSoundLevel.BackgroundImage = CType(resources.GetObject("TrackBarSoundLevel.BackgroundImage"), System.Drawing.Image)
        Me.TrackBarSoundLevel.Dock = CType(resources.GetObject("TrackBarSoundLevel.Dock"), System.Windows.Forms.DockStyle)
        Me.TrackBarSoundLevel.Enabled = CType(resources.GetObject("TrackBarSoundLevel.Enabled"), Boolean)
        Me.TrackBarSoundLevel.Font = CType(resources.GetObject("TrackBarSoundLevel.Font"), System.Drawing.Font)
        Me.TrackBarSoundLevel.ImeMode = CType(resources.GetObject("TrackBarSoundLevel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TrackBarSoundLevel.Location = CType(resources.GetObject("TrackBarSoundLevel.Location"), System.Drawing.Point)
        Me.TrackBarSoundLevel.Maximum = 100
        Me.TrackBarSoundLevel.Name = "TrackBarSoundLevel"
        Me.TrackBarSoundLevel.Orientation = CType(resources.GetObject("TrackBarSoundLevel.Orientation"), System.Windows.Forms.Orientation)
        Me.TrackBarSoundLevel.RightToLeft = CType(resources.GetObject("TrackBarSoundLevel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TrackBarSoundLevel.Size = CType(resources.GetObject("TrackBarSoundLevel.Size"), System.Drawing.Size)
        Me.TrackBarSoundLevel.TabIndex = CType(resources.GetObject("TrackBarSoundLevel.TabIndex"), Integer)
        Me.TrackBarSoundLevel.Text = resources.GetString("TrackBarSoundLevel.Text")
        Me.TrackBarSoundLevel.TickFrequency = 5
        Me.TrackBarSoundLevel.Visible = CType(resources.GetObject("TrackBarSoundLevel.Visible"), Boolean)
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = resources.GetString("TabPage2.AccessibleDescription")
        Me.TabPage2.AccessibleName = resources.GetString("TabPage2.AccessibleName")
        Me.TabPage2.Anchor = CType(resources.GetObject("TabPage2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage2.AutoScroll = CType(resources.GetObject("TabPage2.AutoScroll"), Boolean)
        Me.TabPage2.AutoScrollMargin = CType(resources.GetObject("TabPage2.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage2.AutoScrollMinSize = CType(resources.GetObject("TabPage2.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage2.BackgroundImage = CType(resources.GetObject("TabPage2.BackgroundImage"), System.Drawing.Image)
        Me.TabPage2.Controls.Add(Me.TabControlOutputFormat)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Dock = CType(resources.GetObject("TabPage2.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage2.Enabled = CType(resources.GetObject("TabPage2.Enabled"), Boolean)
        Me.TabPage2.Font = CType(resources.GetObject("TabPage2.Font"), System.Drawing.Font)
        Me.TabPage2.ImageIndex = CType(resources.GetObject("TabPage2.ImageIndex"), Integer)
        Me.TabPage2.ImeMode = CType(resources.GetObject("TabPage2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage2.Location = CType(resources.GetObject("TabPage2.Location"), System.Drawing.Point)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.RightToLeft = CType(resources.GetObject("TabPage2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage2.Size = CType(resources.GetObject("TabPage2.Size"), System.Drawing.Size)
        Me.TabPage2.TabIndex = CType(resources.GetObject("TabPage2.TabIndex"), Integer)
        Me.TabPage2.Text = resources.GetString("TabPage2.Text")
        Me.TabPage2.ToolTipText = resources.GetString("TabPage2.ToolTipText")
        Me.TabPage2.Visible = CType(resources.GetObject("TabPage2.Visible"), Boolean)
        '
        'TabControlOutputFormat
        '
        Me.TabControlOutputFormat.AccessibleDescription = resources.GetString("TabControlOutputFormat.AccessibleDescription")
        Me.TabControlOutputFormat.AccessibleName = resources.GetString("TabControlOutputFormat.AccessibleName")
        Me.TabControlOutputFormat.Alignment = CType(resources.GetObject("TabControlOutputFormat.Alignment"), System.Windows.Forms.TabAlignment)
        Me.TabControlOutputFormat.Anchor = CType(resources.GetObject("TabControlOutputFormat.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabControlOutputFormat.Appearance = CType(resources.GetObject("TabControlOutputFormat.Appearance"), System.Windows.Forms.TabAppearance)
        Me.TabControlOutputFormat.BackgroundImage = CType(resources.GetObject("TabControlOutputFormat.BackgroundImage"), System.Drawing.Image)
        Me.TabControlOutputFormat.Controls.Add(Me.TabPageWAV)
        Me.TabControlOutputFormat.Controls.Add(Me.TabPageMP3)
        Me.TabControlOutputFormat.Dock = CType(resources.GetObject("TabControlOutputFormat.Dock"), System.Windows.Forms.DockStyle)
        Me.TabControlOutputFormat.Enabled = CType(resources.GetObject("TabControlOutputFormat.Enabled"), Boolean)
        Me.TabControlOutputFormat.Font = CType(resources.GetObject("TabControlOutputFormat.Font"), System.Drawing.Font)
        Me.TabControlOutputFormat.ImeMode = CType(resources.GetObject("TabControlOutputFormat.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabControlOutputFormat.ItemSize = CType(resources.GetObject("TabControlOutputFormat.ItemSize"), System.Drawing.Size)
        Me.TabControlOutputFormat.Location = CType(resources.GetObject("TabControlOutputFormat.Location"), System.Drawing.Point)
        Me.TabControlOutputFormat.Name = "TabControlOutputFormat"
        Me.TabControlOutputFormat.Padding = CType(resources.GetObject("TabControlOutputFormat.Padding"), System.Drawing.Point)
        Me.TabControlOutputFormat.RightToLeft = CType(resources.GetObject("TabControlOutputFormat.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabControlOutputFormat.SelectedIndex = 0
        Me.TabControlOutputFormat.ShowToolTips = CType(resources.GetObject("TabControlOutputFormat.ShowToolTips"), Boolean)
        Me.TabControlOutputFormat.Size = CType(resources.GetObject("TabControlOutputFormat.Size"), System.Drawing.Size)
        Me.TabControlOutputFormat.TabIndex = CType(resources.GetObject("TabControlOutputFormat.TabIndex"), Integer)
        Me.TabControlOutputFormat.Text = resources.GetString("TabControlOutputFormat.Text")
        Me.TabControlOutputFormat.Visible = CType(resources.GetObject("TabControlOutputFormat.Visible"), Boolean)
        '
        'TabPageWAV
        '
        Me.TabPageWAV.AccessibleDescription = resources.GetString("TabPageWAV.AccessibleDescription")
        Me.TabPageWAV.AccessibleName = resources.GetString("TabPageWAV.AccessibleName")
        Me.TabPageWAV.Anchor = CType(resources.GetObject("TabPageWAV.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPageWAV.AutoScroll = CType(resources.GetObject("TabPageWAV.AutoScroll"), Boolean)
        Me.TabPageWAV.AutoScrollMargin = CType(resources.GetObject("TabPageWAV.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPageWAV.AutoScrollMinSize = CType(resources.GetObject("TabPageWAV.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPageWAV.BackgroundImage = CType(resources.GetObject("TabPageWAV.BackgroundImage"), System.Drawing.Image)
        Me.TabPageWAV.Controls.Add(Me.CheckBoxDontReRecord)
        Me.TabPageWAV.Controls.Add(Me.Label15)
        Me.TabPageWAV.Controls.Add(Me.checkBoxDoNotDeleteWAV)
        Me.TabPageWAV.Controls.Add(Me.Label21)
        Me.TabPageWAV.Controls.Add(Me.TextBoxMCIsettings)
        Me.TabPageWAV.Dock = CType(resources.GetObject("TabPageWAV.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPageWAV.Enabled = CType(resources.GetObject("TabPageWAV.Enabled"), Boolean)
        Me.TabPageWAV.Font = CType(resources.GetObject("TabPageWAV.Font"), System.Drawing.Font)
        Me.TabPageWAV.ImageIndex = CType(resources.GetObject("TabPageWAV.ImageIndex"), Integer)
        Me.TabPageWAV.ImeMode = CType(resources.GetObject("TabPageWAV.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPageWAV.Location = CType(resources.GetObject("TabPageWAV.Location"), System.Drawing.Point)
        Me.TabPageWAV.Name = "TabPageWAV"
        Me.TabPageWAV.RightToLeft = CType(resources.GetObject("TabPageWAV.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPageWAV.Size = CType(resources.GetObject("TabPageWAV.Size"), System.Drawing.Size)
        Me.TabPageWAV.TabIndex = CType(resources.GetObject("TabPageWAV.TabIndex"), Integer)
        Me.TabPageWAV.Text = resources.GetString("TabPageWAV.Text")
        Me.TabPageWAV.ToolTipText = resources.GetString("TabPageWAV.ToolTipText")
        Me.TabPageWAV.Visible = CType(resources.GetObject("TabPageWAV.Visible"), Boolean)
        '
        'CheckBoxDontReRecord
        '
        Me.CheckBoxDontReRecord.AccessibleDescription = resources.GetString("CheckBoxDontReRecord.AccessibleDescription")
        Me.CheckBoxDontReRecord.AccessibleName = resources.GetString("CheckBoxDontReRecord.AccessibleName")
        Me.CheckBoxDontReRecord.Anchor = CType(resources.GetObject("CheckBoxDontReRecord.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDontReRecord.Appearance = CType(resources.GetObject("CheckBoxDontReRecord.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxDontReRecord.BackgroundImage = CType(resources.GetObject("CheckBoxDontReRecord.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxDontReRecord.CheckAlign = CType(resources.GetObject("CheckBoxDontReRecord.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxDontReRecord.Dock = CType(resources.GetObject("CheckBoxDontReRecord.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxDontReRecord.Enabled = CType(resources.GetObject("CheckBoxDontReRecord.Enabled"), Boolean)
        Me.CheckBoxDontReRecord.FlatStyle = CType(resources.GetObject("CheckBoxDontReRecord.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxDontReRecord.Font = CType(resources.GetObject("CheckBoxDontReRecord.Font"), System.Drawing.Font)
        Me.CheckBoxDontReRecord.Image = CType(resources.GetObject("CheckBoxDontReRecord.Image"), System.Drawing.Image)
        Me.CheckBoxDontReRecord.ImageAlign = CType(resources.GetObject("CheckBoxDontReRecord.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxDontReRecord.ImageIndex = CType(resources.GetObject("CheckBoxDontReRecord.ImageIndex"), Integer)
        Me.CheckBoxDontReRecord.ImeMode = CType(resources.GetObject("CheckBoxDontReRecord.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxDontReRecord.Location = CType(resources.GetObject("CheckBoxDontReRecord.Location"), System.Drawing.Point)
        Me.CheckBoxDontReRecord.Name = "CheckBoxDontReRecord"
        Me.CheckBoxDontReRecord.RightToLeft = CType(resources.GetObject("CheckBoxDontReRecord.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxDontReRecord.Size = CType(resources.GetObject("CheckBoxDontReRecord.Size"), System.Drawing.Size)
        Me.CheckBoxDontReRecord.TabIndex = CType(resources.GetObject("CheckBoxDontReRecord.TabIndex"), Integer)
        Me.CheckBoxDontReRecord.Text = resources.GetString("CheckBoxDontReRecord.Text")
        Me.CheckBoxDontReRecord.TextAlign = CType(resources.GetObject("CheckBoxDontReRecord.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxDontReRecord.Visible = CType(resources.GetObject("CheckBoxDontReRecord.Visible"), Boolean)
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = resources.GetString("Label15.AccessibleDescription")
        Me.Label15.AccessibleName = resources.GetString("Label15.AccessibleName")
        Me.Label15.Anchor = CType(resources.GetObject("Label15.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = CType(resources.GetObject("Label15.AutoSize"), Boolean)
        Me.Label15.Dock = CType(resources.GetObject("Label15.Dock"), System.Windows.Forms.DockStyle)
        Me.Label15.Enabled = CType(resources.GetObject("Label15.Enabled"), Boolean)
        Me.Label15.Font = CType(resources.GetObject("Label15.Font"), System.Drawing.Font)
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.ImageAlign = CType(resources.GetObject("Label15.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label15.ImageIndex = CType(resources.GetObject("Label15.ImageIndex"), Integer)
        Me.Label15.ImeMode = CType(resources.GetObject("Label15.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.Point)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = CType(resources.GetObject("Label15.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label15.Size = CType(resources.GetObject("Label15.Size"), System.Drawing.Size)
        Me.Label15.TabIndex = CType(resources.GetObject("Label15.TabIndex"), Integer)
        Me.Label15.Text = resources.GetString("Label15.Text")
        Me.Label15.TextAlign = CType(resources.GetObject("Label15.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label15.Visible = CType(resources.GetObject("Label15.Visible"), Boolean)
        '
        'checkBoxDoNotDeleteWAV
        '
        Me.checkBoxDoNotDeleteWAV.AccessibleDescription = resources.GetString("checkBoxDoNotDeleteWAV.AccessibleDescription")
        Me.checkBoxDoNotDeleteWAV.AccessibleName = resources.GetString("checkBoxDoNotDeleteWAV.AccessibleName")
        Me.checkBoxDoNotDeleteWAV.Anchor = CType(resources.GetObject("checkBoxDoNotDeleteWAV.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.checkBoxDoNotDeleteWAV.Appearance = CType(resources.GetObject("checkBoxDoNotDeleteWAV.Appearance"), System.Windows.Forms.Appearance)
        Me.checkBoxDoNotDeleteWAV.BackgroundImage = CType(resources.GetObject("checkBoxDoNotDeleteWAV.BackgroundImage"), System.Drawing.Image)
        Me.checkBoxDoNotDeleteWAV.CheckAlign = CType(resources.GetObject("checkBoxDoNotDeleteWAV.CheckAlign"), System.Drawing.ContentAlignment)
        Me.checkBoxDoNotDeleteWAV.Dock = CType(resources.GetObject("checkBoxDoNotDeleteWAV.Dock"), System.Windows.Forms.DockStyle)
        Me.checkBoxDoNotDeleteWAV.Enabled = CType(resources.GetObject("checkBoxDoNotDeleteWAV.Enabled"), Boolean)
        Me.checkBoxDoNotDeleteWAV.FlatStyle = CType(resources.GetObject("checkBoxDoNotDeleteWAV.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.checkBoxDoNotDeleteWAV.Font = CType(resources.GetObject("checkBoxDoNotDeleteWAV.Font"), System.Drawing.Font)
        Me.checkBoxDoNotDeleteWAV.Image = CType(resources.GetObject("checkBoxDoNotDeleteWAV.Image"), System.Drawing.Image)
        Me.checkBoxDoNotDeleteWAV.ImageAlign = CType(resources.GetObject("checkBoxDoNotDeleteWAV.ImageAlign"), System.Drawing.ContentAlignment)
        Me.checkBoxDoNotDeleteWAV.ImageIndex = CType(resources.GetObject("checkBoxDoNotDeleteWAV.ImageIndex"), Integer)
        Me.checkBoxDoNotDeleteWAV.ImeMode = CType(resources.GetObject("checkBoxDoNotDeleteWAV.ImeMode"), System.Windows.Forms.ImeMode)
        Me.checkBoxDoNotDeleteWAV.Location = CType(resources.GetObject("checkBoxDoNotDeleteWAV.Location"), System.Drawing.Point)
        Me.checkBoxDoNotDeleteWAV.Name = "checkBoxDoNotDeleteWAV"
        Me.checkBoxDoNotDeleteWAV.RightToLeft = CType(resources.GetObject("checkBoxDoNotDeleteWAV.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.checkBoxDoNotDeleteWAV.Size = CType(resources.GetObject("checkBoxDoNotDeleteWAV.Size"), System.Drawing.Size)
        Me.checkBoxDoNotDeleteWAV.TabIndex = CType(resources.GetObject("checkBoxDoNotDeleteWAV.TabIndex"), Integer)
        Me.checkBoxDoNotDeleteWAV.Text = resources.GetString("checkBoxDoNotDeleteWAV.Text")
        Me.checkBoxDoNotDeleteWAV.TextAlign = CType(resources.GetObject("checkBoxDoNotDeleteWAV.TextAlign"), System.Drawing.ContentAlignment)
        Me.checkBoxDoNotDeleteWAV.Visible = CType(resources.GetObject("checkBoxDoNotDeleteWAV.Visible"), Boolean)
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = resources.GetString("Label21.AccessibleDescription")
        Me.Label21.AccessibleName = resources.GetString("Label21.AccessibleName")
        Me.Label21.Anchor = CType(resources.GetObject("Label21.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = CType(resources.GetObject("Label21.AutoSize"), Boolean)
        Me.Label21.Dock = CType(resources.GetObject("Label21.Dock"), System.Windows.Forms.DockStyle)
        Me.Label21.Enabled = CType(resources.GetObject("Label21.Enabled"), Boolean)
        Me.Label21.Font = CType(resources.GetObject("Label21.Font"), System.Drawing.Font)
        Me.Label21.Image = CType(resources.GetObject("Label21.Image"), System.Drawing.Image)
        Me.Label21.ImageAlign = CType(resources.GetObject("Label21.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label21.ImageIndex = CType(resources.GetObject("Label21.ImageIndex"), Integer)
        Me.Label21.ImeMode = CType(resources.GetObject("Label21.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label21.Location = CType(resources.GetObject("Label21.Location"), System.Drawing.Point)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = CType(resources.GetObject("Label21.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label21.Size = CType(resources.GetObject("Label21.Size"), System.Drawing.Size)
        Me.Label21.TabIndex = CType(resources.GetObject("Label21.TabIndex"), Integer)
        Me.Label21.Text = resources.GetString("Label21.Text")
        Me.Label21.TextAlign = CType(resources.GetObject("Label21.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label21.Visible = CType(resources.GetObject("Label21.Visible"), Boolean)
        '
        'TextBoxMCIsettings
        '
        Me.TextBoxMCIsettings.AccessibleDescription = resources.GetString("TextBoxMCIsettings.AccessibleDescription")
        Me.TextBoxMCIsettings.AccessibleName = resources.GetString("TextBoxMCIsettings.AccessibleName")
        Me.TextBoxMCIsettings.Anchor = CType(resources.GetObject("TextBoxMCIsettings.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxMCIsettings.AutoSize = CType(resources.GetObject("TextBoxMCIsettings.AutoSize"), Boolean)
        Me.TextBoxMCIsettings.BackgroundImage = CType(resources.GetObject("TextBoxMCIsettings.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxMCIsettings.Dock = CType(resources.GetObject("TextBoxMCIsettings.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxMCIsettings.Enabled = CType(resources.GetObject("TextBoxMCIsettings.Enabled"), Boolean)
        Me.TextBoxMCIsettings.Font = CType(resources.GetObject("TextBoxMCIsettings.Font"), System.Drawing.Font)
        Me.TextBoxMCIsettings.ImeMode = CType(resources.GetObject("TextBoxMCIsettings.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxMCIsettings.Location = CType(resources.GetObject("TextBoxMCIsettings.Location"), System.Drawing.Point)
        Me.TextBoxMCIsettings.MaxLength = CType(resources.GetObject("TextBoxMCIsettings.MaxLength"), Integer)
        Me.TextBoxMCIsettings.Multiline = CType(resources.GetObject("TextBoxMCIsettings.Multiline"), Boolean)
        Me.TextBoxMCIsettings.Name = "TextBoxMCIsettings"
        Me.TextBoxMCIsettings.PasswordChar = CType(resources.GetObject("TextBoxMCIsettings.PasswordChar"), Char)
        Me.TextBoxMCIsettings.RightToLeft = CType(resources.GetObject("TextBoxMCIsettings.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxMCIsettings.ScrollBars = CType(resources.GetObject("TextBoxMCIsettings.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxMCIsettings.Size = CType(resources.GetObject("TextBoxMCIsettings.Size"), System.Drawing.Size)
        Me.TextBoxMCIsettings.TabIndex = CType(resources.GetObject("TextBoxMCIsettings.TabIndex"), Integer)
        Me.TextBoxMCIsettings.Text = resources.GetString("TextBoxMCIsettings.Text")
        Me.TextBoxMCIsettings.TextAlign = CType(resources.GetObject("TextBoxMCIsettings.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxMCIsettings.Visible = CType(resources.GetObject("TextBoxMCIsettings.Visible"), Boolean)
        Me.TextBoxMCIsettings.WordWrap = CType(resources.GetObject("TextBoxMCIsettings.WordWrap"), Boolean)
        '
        'TabPageMP3
        '
        Me.TabPageMP3.AccessibleDescription = resources.GetString("TabPageMP3.AccessibleDescription")
        Me.TabPageMP3.AccessibleName = resources.GetString("TabPageMP3.AccessibleName")
        Me.TabPageMP3.Anchor = CType(resources.GetObject("TabPageMP3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPageMP3.AutoScroll = CType(resources.GetObject("TabPageMP3.AutoScroll"), Boolean)
        Me.TabPageMP3.AutoScrollMargin = CType(resources.GetObject("TabPageMP3.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPageMP3.AutoScrollMinSize = CType(resources.GetObject("TabPageMP3.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPageMP3.BackgroundImage = CType(resources.GetObject("TabPageMP3.BackgroundImage"), System.Drawing.Image)
        Me.TabPageMP3.Controls.Add(Me.ComboBoxReSampleRate)
        Me.TabPageMP3.Controls.Add(Me.Label18)
        Me.TabPageMP3.Controls.Add(Me.Label17)
        Me.TabPageMP3.Controls.Add(Me.Label16)
        Me.TabPageMP3.Controls.Add(Me.TextBoxVBRqual)
        Me.TabPageMP3.Controls.Add(Me.CheckBoxNoBitResorvoir)
        Me.TabPageMP3.Controls.Add(Me.CheckBoxOriginal)
        Me.TabPageMP3.Controls.Add(Me.CheckBoxEmphasis)
        Me.TabPageMP3.Controls.Add(Me.TextBoxPsyModel)
        Me.TabPageMP3.Controls.Add(Me.Label23)
        Me.TabPageMP3.Controls.Add(Me.Label22)
        Me.TabPageMP3.Controls.Add(Me.ComboBoxQualitySetting)
        Me.TabPageMP3.Controls.Add(Me.Label13)
        Me.TabPageMP3.Controls.Add(Me.ComboBoxStereoMode)
        Me.TabPageMP3.Controls.Add(Me.ComboBoxMP3maxBitRate)
        Me.TabPageMP3.Controls.Add(Me.ComboBoxMP3bitRate)
        Me.TabPageMP3.Controls.Add(Me.Label8)
        Me.TabPageMP3.Controls.Add(Me.CheckBoxVBR)
        Me.TabPageMP3.Dock = CType(resources.GetObject("TabPageMP3.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPageMP3.Enabled = CType(resources.GetObject("TabPageMP3.Enabled"), Boolean)
        Me.TabPageMP3.Font = CType(resources.GetObject("TabPageMP3.Font"), System.Drawing.Font)
        Me.TabPageMP3.ImageIndex = CType(resources.GetObject("TabPageMP3.ImageIndex"), Integer)
        Me.TabPageMP3.ImeMode = CType(resources.GetObject("TabPageMP3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPageMP3.Location = CType(resources.GetObject("TabPageMP3.Location"), System.Drawing.Point)
        Me.TabPageMP3.Name = "TabPageMP3"
        Me.TabPageMP3.RightToLeft = CType(resources.GetObject("TabPageMP3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPageMP3.Size = CType(resources.GetObject("TabPageMP3.Size"), System.Drawing.Size)
        Me.TabPageMP3.TabIndex = CType(resources.GetObject("TabPageMP3.TabIndex"), Integer)
        Me.TabPageMP3.Text = resources.GetString("TabPageMP3.Text")
        Me.TabPageMP3.ToolTipText = resources.GetString("TabPageMP3.ToolTipText")
        Me.TabPageMP3.Visible = CType(resources.GetObject("TabPageMP3.Visible"), Boolean)
        '
        'ComboBoxReSampleRate
        '
        Me.ComboBoxReSampleRate.AccessibleDescription = resources.GetString("ComboBoxReSampleRate.AccessibleDescription")
        Me.ComboBoxReSampleRate.AccessibleName = resources.GetString("ComboBoxReSampleRate.AccessibleName")
        Me.ComboBoxReSampleRate.Anchor = CType(resources.GetObject("ComboBoxReSampleRate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxReSampleRate.BackgroundImage = CType(resources.GetObject("ComboBoxReSampleRate.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxReSampleRate.Dock = CType(resources.GetObject("ComboBoxReSampleRate.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxReSampleRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReSampleRate.Enabled = CType(resources.GetObject("ComboBoxReSampleRate.Enabled"), Boolean)
        Me.ComboBoxReSampleRate.Font = CType(resources.GetObject("ComboBoxReSampleRate.Font"), System.Drawing.Font)
        Me.ComboBoxReSampleRate.ImeMode = CType(resources.GetObject("ComboBoxReSampleRate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxReSampleRate.IntegralHeight = CType(resources.GetObject("ComboBoxReSampleRate.IntegralHeight"), Boolean)
        Me.ComboBoxReSampleRate.ItemHeight = CType(resources.GetObject("ComboBoxReSampleRate.ItemHeight"), Integer)
        Me.ComboBoxReSampleRate.Items.AddRange(New Object() {resources.GetString("ComboBoxReSampleRate.Items"), resources.GetString("ComboBoxReSampleRate.Items1"), resources.GetString("ComboBoxReSampleRate.Items2"), resources.GetString("ComboBoxReSampleRate.Items3"), resources.GetString("ComboBoxReSampleRate.Items4")})
        Me.ComboBoxReSampleRate.Location = CType(resources.GetObject("ComboBoxReSampleRate.Location"), System.Drawing.Point)
        Me.ComboBoxReSampleRate.MaxDropDownItems = CType(resources.GetObject("ComboBoxReSampleRate.MaxDropDownItems"), Integer)
        Me.ComboBoxReSampleRate.MaxLength = CType(resources.GetObject("ComboBoxReSampleRate.MaxLength"), Integer)
        Me.ComboBoxReSampleRate.Name = "ComboBoxReSampleRate"
        Me.ComboBoxReSampleRate.RightToLeft = CType(resources.GetObject("ComboBoxReSampleRate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxReSampleRate.Size = CType(resources.GetObject("ComboBoxReSampleRate.Size"), System.Drawing.Size)
        Me.ComboBoxReSampleRate.TabIndex = CType(resources.GetObject("ComboBoxReSampleRate.TabIndex"), Integer)
        Me.ComboBoxReSampleRate.Text = resources.GetString("ComboBoxReSampleRate.Text")
        Me.ComboBoxReSampleRate.Visible = CType(resources.GetObject("ComboBoxReSampleRate.Visible"), Boolean)
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = resources.GetString("Label18.AccessibleDescription")
        Me.Label18.AccessibleName = resources.GetString("Label18.AccessibleName")
        Me.Label18.Anchor = CType(resources.GetObject("Label18.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = CType(resources.GetObject("Label18.AutoSize"), Boolean)
        Me.Label18.Dock = CType(resources.GetObject("Label18.Dock"), System.Windows.Forms.DockStyle)
        Me.Label18.Enabled = CType(resources.GetObject("Label18.Enabled"), Boolean)
        Me.Label18.Font = CType(resources.GetObject("Label18.Font"), System.Drawing.Font)
        Me.Label18.Image = CType(resources.GetObject("Label18.Image"), System.Drawing.Image)
        Me.Label18.ImageAlign = CType(resources.GetObject("Label18.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label18.ImageIndex = CType(resources.GetObject("Label18.ImageIndex"), Integer)
        Me.Label18.ImeMode = CType(resources.GetObject("Label18.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.Point)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = CType(resources.GetObject("Label18.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label18.Size = CType(resources.GetObject("Label18.Size"), System.Drawing.Size)
        Me.Label18.TabIndex = CType(resources.GetObject("Label18.TabIndex"), Integer)
        Me.Label18.Text = resources.GetString("Label18.Text")
        Me.Label18.TextAlign = CType(resources.GetObject("Label18.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label18.Visible = CType(resources.GetObject("Label18.Visible"), Boolean)
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = resources.GetString("Label17.AccessibleDescription")
        Me.Label17.AccessibleName = resources.GetString("Label17.AccessibleName")
    End Sub
#End Region

End Class
