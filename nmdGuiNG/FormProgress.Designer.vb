Partial Class FormProgress
#Region "Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarMDstatus As System.Windows.Forms.ProgressBar
    Friend WithEvents CheckBoxMuteLineIn As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ListBoxStatus1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxStatus2 As System.Windows.Forms.ListBox
    Friend WithEvents ProgressBarEncoding As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TimerVolumeCheck As System.Windows.Forms.Timer
    Friend WithEvents LabelOverWarning As System.Windows.Forms.Label
    Friend WithEvents LabelVolMax As System.Windows.Forms.Label
    Friend WithEvents LabelFortschritt As System.Windows.Forms.StatusBar
    Friend WithEvents VerticalProgressBarL As System.Windows.Forms.ProgressBar
    Friend WithEvents VerticalProgressBarR As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelRecVol As System.Windows.Forms.Label
    Friend WithEvents LabelRecVolL As System.Windows.Forms.Label
    Friend WithEvents LabelRecVolR As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPlayRecording As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownRecLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormProgress))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProgressBarMDstatus = New System.Windows.Forms.ProgressBar
        Me.CheckBoxMuteLineIn = New System.Windows.Forms.CheckBox
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ListBoxStatus1 = New System.Windows.Forms.ListBox
        Me.ListBoxStatus2 = New System.Windows.Forms.ListBox
        Me.ProgressBarEncoding = New System.Windows.Forms.ProgressBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelOverWarning = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TimerVolumeCheck = New System.Windows.Forms.Timer(Me.components)
        Me.LabelVolMax = New System.Windows.Forms.Label
        Me.VerticalProgressBarL = New System.Windows.Forms.ProgressBar
        Me.VerticalProgressBarR = New System.Windows.Forms.ProgressBar
        Me.LabelRecVol = New System.Windows.Forms.Label
        Me.LabelRecVolL = New System.Windows.Forms.Label
        Me.LabelRecVolR = New System.Windows.Forms.Label
        Me.LabelFortschritt = New System.Windows.Forms.StatusBar
        Me.CheckBoxPlayRecording = New System.Windows.Forms.CheckBox
        Me.NumericUpDownRecLevel = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.NumericUpDownRecLevel, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'ProgressBarMDstatus
        '
        Me.ProgressBarMDstatus.AccessibleDescription = resources.GetString("ProgressBarMDstatus.AccessibleDescription")
        Me.ProgressBarMDstatus.AccessibleName = resources.GetString("ProgressBarMDstatus.AccessibleName")
        Me.ProgressBarMDstatus.Anchor = CType(resources.GetObject("ProgressBarMDstatus.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarMDstatus.BackgroundImage = CType(resources.GetObject("ProgressBarMDstatus.BackgroundImage"), System.Drawing.Image)
        Me.ProgressBarMDstatus.Dock = CType(resources.GetObject("ProgressBarMDstatus.Dock"), System.Windows.Forms.DockStyle)
        Me.ProgressBarMDstatus.Enabled = CType(resources.GetObject("ProgressBarMDstatus.Enabled"), Boolean)
        Me.ProgressBarMDstatus.Font = CType(resources.GetObject("ProgressBarMDstatus.Font"), System.Drawing.Font)
        Me.ProgressBarMDstatus.ImeMode = CType(resources.GetObject("ProgressBarMDstatus.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ProgressBarMDstatus.Location = CType(resources.GetObject("ProgressBarMDstatus.Location"), System.Drawing.Point)
        Me.ProgressBarMDstatus.Name = "ProgressBarMDstatus"
        Me.ProgressBarMDstatus.RightToLeft = CType(resources.GetObject("ProgressBarMDstatus.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ProgressBarMDstatus.Size = CType(resources.GetObject("ProgressBarMDstatus.Size"), System.Drawing.Size)
        Me.ProgressBarMDstatus.TabIndex = CType(resources.GetObject("ProgressBarMDstatus.TabIndex"), Integer)
        Me.ProgressBarMDstatus.Text = resources.GetString("ProgressBarMDstatus.Text")
        Me.ProgressBarMDstatus.Visible = CType(resources.GetObject("ProgressBarMDstatus.Visible"), Boolean)
        '
        'CheckBoxMuteLineIn
        '
        Me.CheckBoxMuteLineIn.AccessibleDescription = resources.GetString("CheckBoxMuteLineIn.AccessibleDescription")
        Me.CheckBoxMuteLineIn.AccessibleName = resources.GetString("CheckBoxMuteLineIn.AccessibleName")
        Me.CheckBoxMuteLineIn.Anchor = CType(resources.GetObject("CheckBoxMuteLineIn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMuteLineIn.Appearance = CType(resources.GetObject("CheckBoxMuteLineIn.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxMuteLineIn.BackgroundImage = CType(resources.GetObject("CheckBoxMuteLineIn.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxMuteLineIn.CheckAlign = CType(resources.GetObject("CheckBoxMuteLineIn.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxMuteLineIn.Dock = CType(resources.GetObject("CheckBoxMuteLineIn.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxMuteLineIn.Enabled = CType(resources.GetObject("CheckBoxMuteLineIn.Enabled"), Boolean)
        Me.CheckBoxMuteLineIn.FlatStyle = CType(resources.GetObject("CheckBoxMuteLineIn.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxMuteLineIn.Font = CType(resources.GetObject("CheckBoxMuteLineIn.Font"), System.Drawing.Font)
        Me.CheckBoxMuteLineIn.Image = CType(resources.GetObject("CheckBoxMuteLineIn.Image"), System.Drawing.Image)
        Me.CheckBoxMuteLineIn.ImageAlign = CType(resources.GetObject("CheckBoxMuteLineIn.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxMuteLineIn.ImageIndex = CType(resources.GetObject("CheckBoxMuteLineIn.ImageIndex"), Integer)
        Me.CheckBoxMuteLineIn.ImeMode = CType(resources.GetObject("CheckBoxMuteLineIn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxMuteLineIn.Location = CType(resources.GetObject("CheckBoxMuteLineIn.Location"), System.Drawing.Point)
        Me.CheckBoxMuteLineIn.Name = "CheckBoxMuteLineIn"
        Me.CheckBoxMuteLineIn.RightToLeft = CType(resources.GetObject("CheckBoxMuteLineIn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxMuteLineIn.Size = CType(resources.GetObject("CheckBoxMuteLineIn.Size"), System.Drawing.Size)
        Me.CheckBoxMuteLineIn.TabIndex = CType(resources.GetObject("CheckBoxMuteLineIn.TabIndex"), Integer)
        Me.CheckBoxMuteLineIn.Text = resources.GetString("CheckBoxMuteLineIn.Text")
        Me.CheckBoxMuteLineIn.TextAlign = CType(resources.GetObject("CheckBoxMuteLineIn.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxMuteLineIn.Visible = CType(resources.GetObject("CheckBoxMuteLineIn.Visible"), Boolean)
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
        'ListBoxStatus1
        '
        Me.ListBoxStatus1.AccessibleDescription = resources.GetString("ListBoxStatus1.AccessibleDescription")
        Me.ListBoxStatus1.AccessibleName = resources.GetString("ListBoxStatus1.AccessibleName")
        Me.ListBoxStatus1.Anchor = CType(resources.GetObject("ListBoxStatus1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListBoxStatus1.BackgroundImage = CType(resources.GetObject("ListBoxStatus1.BackgroundImage"), System.Drawing.Image)
        Me.ListBoxStatus1.ColumnWidth = CType(resources.GetObject("ListBoxStatus1.ColumnWidth"), Integer)
        Me.ListBoxStatus1.Dock = CType(resources.GetObject("ListBoxStatus1.Dock"), System.Windows.Forms.DockStyle)
        Me.ListBoxStatus1.Enabled = CType(resources.GetObject("ListBoxStatus1.Enabled"), Boolean)
        Me.ListBoxStatus1.Font = CType(resources.GetObject("ListBoxStatus1.Font"), System.Drawing.Font)
        Me.ListBoxStatus1.HorizontalExtent = CType(resources.GetObject("ListBoxStatus1.HorizontalExtent"), Integer)
        Me.ListBoxStatus1.HorizontalScrollbar = CType(resources.GetObject("ListBoxStatus1.HorizontalScrollbar"), Boolean)
        Me.ListBoxStatus1.ImeMode = CType(resources.GetObject("ListBoxStatus1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListBoxStatus1.IntegralHeight = CType(resources.GetObject("ListBoxStatus1.IntegralHeight"), Boolean)
        Me.ListBoxStatus1.ItemHeight = CType(resources.GetObject("ListBoxStatus1.ItemHeight"), Integer)
        Me.ListBoxStatus1.Location = CType(resources.GetObject("ListBoxStatus1.Location"), System.Drawing.Point)
        Me.ListBoxStatus1.Name = "ListBoxStatus1"
        Me.ListBoxStatus1.RightToLeft = CType(resources.GetObject("ListBoxStatus1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListBoxStatus1.ScrollAlwaysVisible = CType(resources.GetObject("ListBoxStatus1.ScrollAlwaysVisible"), Boolean)
        Me.ListBoxStatus1.Size = CType(resources.GetObject("ListBoxStatus1.Size"), System.Drawing.Size)
        Me.ListBoxStatus1.TabIndex = CType(resources.GetObject("ListBoxStatus1.TabIndex"), Integer)
        Me.ListBoxStatus1.Visible = CType(resources.GetObject("ListBoxStatus1.Visible"), Boolean)
        '
        'ListBoxStatus2
        '
        Me.ListBoxStatus2.AccessibleDescription = resources.GetString("ListBoxStatus2.AccessibleDescription")
        Me.ListBoxStatus2.AccessibleName = resources.GetString("ListBoxStatus2.AccessibleName")
        Me.ListBoxStatus2.Anchor = CType(resources.GetObject("ListBoxStatus2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListBoxStatus2.BackgroundImage = CType(resources.GetObject("ListBoxStatus2.BackgroundImage"), System.Drawing.Image)
        Me.ListBoxStatus2.ColumnWidth = CType(resources.GetObject("ListBoxStatus2.ColumnWidth"), Integer)
        Me.ListBoxStatus2.Dock = CType(resources.GetObject("ListBoxStatus2.Dock"), System.Windows.Forms.DockStyle)
        Me.ListBoxStatus2.Enabled = CType(resources.GetObject("ListBoxStatus2.Enabled"), Boolean)
        Me.ListBoxStatus2.Font = CType(resources.GetObject("ListBoxStatus2.Font"), System.Drawing.Font)
        Me.ListBoxStatus2.HorizontalExtent = CType(resources.GetObject("ListBoxStatus2.HorizontalExtent"), Integer)
        Me.ListBoxStatus2.HorizontalScrollbar = CType(resources.GetObject("ListBoxStatus2.HorizontalScrollbar"), Boolean)
        Me.ListBoxStatus2.ImeMode = CType(resources.GetObject("ListBoxStatus2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListBoxStatus2.IntegralHeight = CType(resources.GetObject("ListBoxStatus2.IntegralHeight"), Boolean)
        Me.ListBoxStatus2.ItemHeight = CType(resources.GetObject("ListBoxStatus2.ItemHeight"), Integer)
        Me.ListBoxStatus2.Location = CType(resources.GetObject("ListBoxStatus2.Location"), System.Drawing.Point)
        Me.ListBoxStatus2.Name = "ListBoxStatus2"
        Me.ListBoxStatus2.RightToLeft = CType(resources.GetObject("ListBoxStatus2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListBoxStatus2.ScrollAlwaysVisible = CType(resources.GetObject("ListBoxStatus2.ScrollAlwaysVisible"), Boolean)
        Me.ListBoxStatus2.Size = CType(resources.GetObject("ListBoxStatus2.Size"), System.Drawing.Size)
        Me.ListBoxStatus2.TabIndex = CType(resources.GetObject("ListBoxStatus2.TabIndex"), Integer)
        Me.ListBoxStatus2.Visible = CType(resources.GetObject("ListBoxStatus2.Visible"), Boolean)
        '
        'ProgressBarEncoding
        '
        Me.ProgressBarEncoding.AccessibleDescription = resources.GetString("ProgressBarEncoding.AccessibleDescription")
        Me.ProgressBarEncoding.AccessibleName = resources.GetString("ProgressBarEncoding.AccessibleName")
        Me.ProgressBarEncoding.Anchor = CType(resources.GetObject("ProgressBarEncoding.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarEncoding.BackgroundImage = CType(resources.GetObject("ProgressBarEncoding.BackgroundImage"), System.Drawing.Image)
        Me.ProgressBarEncoding.Dock = CType(resources.GetObject("ProgressBarEncoding.Dock"), System.Windows.Forms.DockStyle)
        Me.ProgressBarEncoding.Enabled = CType(resources.GetObject("ProgressBarEncoding.Enabled"), Boolean)
        Me.ProgressBarEncoding.Font = CType(resources.GetObject("ProgressBarEncoding.Font"), System.Drawing.Font)
        Me.ProgressBarEncoding.ImeMode = CType(resources.GetObject("ProgressBarEncoding.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ProgressBarEncoding.Location = CType(resources.GetObject("ProgressBarEncoding.Location"), System.Drawing.Point)
        Me.ProgressBarEncoding.Name = "ProgressBarEncoding"
        Me.ProgressBarEncoding.RightToLeft = CType(resources.GetObject("ProgressBarEncoding.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ProgressBarEncoding.Size = CType(resources.GetObject("ProgressBarEncoding.Size"), System.Drawing.Size)
        Me.ProgressBarEncoding.TabIndex = CType(resources.GetObject("ProgressBarEncoding.TabIndex"), Integer)
        Me.ProgressBarEncoding.Text = resources.GetString("ProgressBarEncoding.Text")
        Me.ProgressBarEncoding.Visible = CType(resources.GetObject("ProgressBarEncoding.Visible"), Boolean)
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
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'LabelOverWarning
        '
        Me.LabelOverWarning.AccessibleDescription = resources.GetString("LabelOverWarning.AccessibleDescription")
        Me.LabelOverWarning.AccessibleName = resources.GetString("LabelOverWarning.AccessibleName")
        Me.LabelOverWarning.Anchor = CType(resources.GetObject("LabelOverWarning.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelOverWarning.AutoSize = CType(resources.GetObject("LabelOverWarning.AutoSize"), Boolean)
        Me.LabelOverWarning.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelOverWarning.Dock = CType(resources.GetObject("LabelOverWarning.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelOverWarning.Enabled = CType(resources.GetObject("LabelOverWarning.Enabled"), Boolean)
        Me.LabelOverWarning.Font = CType(resources.GetObject("LabelOverWarning.Font"), System.Drawing.Font)
        Me.LabelOverWarning.ForeColor = System.Drawing.Color.IndianRed
        Me.LabelOverWarning.Image = CType(resources.GetObject("LabelOverWarning.Image"), System.Drawing.Image)
        Me.LabelOverWarning.ImageAlign = CType(resources.GetObject("LabelOverWarning.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelOverWarning.ImageIndex = CType(resources.GetObject("LabelOverWarning.ImageIndex"), Integer)
        Me.LabelOverWarning.ImeMode = CType(resources.GetObject("LabelOverWarning.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelOverWarning.Location = CType(resources.GetObject("LabelOverWarning.Location"), System.Drawing.Point)
        Me.LabelOverWarning.Name = "LabelOverWarning"
        Me.LabelOverWarning.RightToLeft = CType(resources.GetObject("LabelOverWarning.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelOverWarning.Size = CType(resources.GetObject("LabelOverWarning.Size"), System.Drawing.Size)
        Me.LabelOverWarning.TabIndex = CType(resources.GetObject("LabelOverWarning.TabIndex"), Integer)
        Me.LabelOverWarning.Text = resources.GetString("LabelOverWarning.Text")
        Me.LabelOverWarning.TextAlign = CType(resources.GetObject("LabelOverWarning.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelOverWarning.Visible = CType(resources.GetObject("LabelOverWarning.Visible"), Boolean)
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
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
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
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'LabelVolMax
        '
        Me.LabelVolMax.AccessibleDescription = resources.GetString("LabelVolMax.AccessibleDescription")
        Me.LabelVolMax.AccessibleName = resources.GetString("LabelVolMax.AccessibleName")
        Me.LabelVolMax.Anchor = CType(resources.GetObject("LabelVolMax.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelVolMax.AutoSize = CType(resources.GetObject("LabelVolMax.AutoSize"), Boolean)
        Me.LabelVolMax.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelVolMax.Dock = CType(resources.GetObject("LabelVolMax.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelVolMax.Enabled = CType(resources.GetObject("LabelVolMax.Enabled"), Boolean)
        Me.LabelVolMax.Font = CType(resources.GetObject("LabelVolMax.Font"), System.Drawing.Font)
        Me.LabelVolMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelVolMax.Image = CType(resources.GetObject("LabelVolMax.Image"), System.Drawing.Image)
        Me.LabelVolMax.ImageAlign = CType(resources.GetObject("LabelVolMax.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelVolMax.ImageIndex = CType(resources.GetObject("LabelVolMax.ImageIndex"), Integer)
        Me.LabelVolMax.ImeMode = CType(resources.GetObject("LabelVolMax.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelVolMax.Location = CType(resources.GetObject("LabelVolMax.Location"), System.Drawing.Point)
        Me.LabelVolMax.Name = "LabelVolMax"
        Me.LabelVolMax.RightToLeft = CType(resources.GetObject("LabelVolMax.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelVolMax.Size = CType(resources.GetObject("LabelVolMax.Size"), System.Drawing.Size)
        Me.LabelVolMax.TabIndex = CType(resources.GetObject("LabelVolMax.TabIndex"), Integer)
        Me.LabelVolMax.Text = resources.GetString("LabelVolMax.Text")
        Me.LabelVolMax.TextAlign = CType(resources.GetObject("LabelVolMax.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelVolMax.Visible = CType(resources.GetObject("LabelVolMax.Visible"), Boolean)
        '
        'VerticalProgressBarL
        '
        Me.VerticalProgressBarL.AccessibleDescription = resources.GetString("VerticalProgressBarL.AccessibleDescription")
        Me.VerticalProgressBarL.AccessibleName = resources.GetString("VerticalProgressBarL.AccessibleName")
        Me.VerticalProgressBarL.Anchor = CType(resources.GetObject("VerticalProgressBarL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.VerticalProgressBarL.BackgroundImage = CType(resources.GetObject("VerticalProgressBarL.BackgroundImage"), System.Drawing.Image)
        Me.VerticalProgressBarL.Dock = CType(resources.GetObject("VerticalProgressBarL.Dock"), System.Windows.Forms.DockStyle)
        Me.VerticalProgressBarL.Enabled = CType(resources.GetObject("VerticalProgressBarL.Enabled"), Boolean)
        Me.VerticalProgressBarL.Font = CType(resources.GetObject("VerticalProgressBarL.Font"), System.Drawing.Font)
        Me.VerticalProgressBarL.ImeMode = CType(resources.GetObject("VerticalProgressBarL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.VerticalProgressBarL.Location = CType(resources.GetObject("VerticalProgressBarL.Location"), System.Drawing.Point)
        Me.VerticalProgressBarL.Maximum = 32767
        Me.VerticalProgressBarL.Name = "VerticalProgressBarL"
        Me.VerticalProgressBarL.RightToLeft = CType(resources.GetObject("VerticalProgressBarL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.VerticalProgressBarL.Size = CType(resources.GetObject("VerticalProgressBarL.Size"), System.Drawing.Size)
        Me.VerticalProgressBarL.TabIndex = CType(resources.GetObject("VerticalProgressBarL.TabIndex"), Integer)
        Me.VerticalProgressBarL.Text = resources.GetString("VerticalProgressBarL.Text")
        Me.VerticalProgressBarL.Visible = CType(resources.GetObject("VerticalProgressBarL.Visible"), Boolean)
        '
        'VerticalProgressBarR
        '
        Me.VerticalProgressBarR.AccessibleDescription = resources.GetString("VerticalProgressBarR.AccessibleDescription")
        Me.VerticalProgressBarR.AccessibleName = resources.GetString("VerticalProgressBarR.AccessibleName")
        Me.VerticalProgressBarR.Anchor = CType(resources.GetObject("VerticalProgressBarR.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.VerticalProgressBarR.BackgroundImage = CType(resources.GetObject("VerticalProgressBarR.BackgroundImage"), System.Drawing.Image)
        Me.VerticalProgressBarR.Dock = CType(resources.GetObject("VerticalProgressBarR.Dock"), System.Windows.Forms.DockStyle)
        Me.VerticalProgressBarR.Enabled = CType(resources.GetObject("VerticalProgressBarR.Enabled"), Boolean)
        Me.VerticalProgressBarR.Font = CType(resources.GetObject("VerticalProgressBarR.Font"), System.Drawing.Font)
        Me.VerticalProgressBarR.ImeMode = CType(resources.GetObject("VerticalProgressBarR.ImeMode"), System.Windows.Forms.ImeMode)
        Me.VerticalProgressBarR.Location = CType(resources.GetObject("VerticalProgressBarR.Location"), System.Drawing.Point)
        Me.VerticalProgressBarR.Maximum = 32767
        Me.VerticalProgressBarR.Name = "VerticalProgressBarR"
        Me.VerticalProgressBarR.RightToLeft = CType(resources.GetObject("VerticalProgressBarR.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.VerticalProgressBarR.Size = CType(resources.GetObject("VerticalProgressBarR.Size"), System.Drawing.Size)
        Me.VerticalProgressBarR.TabIndex = CType(resources.GetObject("VerticalProgressBarR.TabIndex"), Integer)
        Me.VerticalProgressBarR.Text = resources.GetString("VerticalProgressBarR.Text")
        Me.VerticalProgressBarR.Visible = CType(resources.GetObject("VerticalProgressBarR.Visible"), Boolean)
        '
        'LabelRecVol
        '
        Me.LabelRecVol.AccessibleDescription = resources.GetString("LabelRecVol.AccessibleDescription")
        Me.LabelRecVol.AccessibleName = resources.GetString("LabelRecVol.AccessibleName")
        Me.LabelRecVol.Anchor = CType(resources.GetObject("LabelRecVol.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelRecVol.AutoSize = CType(resources.GetObject("LabelRecVol.AutoSize"), Boolean)
        Me.LabelRecVol.Dock = CType(resources.GetObject("LabelRecVol.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelRecVol.Enabled = CType(resources.GetObject("LabelRecVol.Enabled"), Boolean)
        Me.LabelRecVol.Font = CType(resources.GetObject("LabelRecVol.Font"), System.Drawing.Font)
        Me.LabelRecVol.Image = CType(resources.GetObject("LabelRecVol.Image"), System.Drawing.Image)
        Me.LabelRecVol.ImageAlign = CType(resources.GetObject("LabelRecVol.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelRecVol.ImageIndex = CType(resources.GetObject("LabelRecVol.ImageIndex"), Integer)
        Me.LabelRecVol.ImeMode = CType(resources.GetObject("LabelRecVol.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelRecVol.Location = CType(resources.GetObject("LabelRecVol.Location"), System.Drawing.Point)
        Me.LabelRecVol.Name = "LabelRecVol"
        Me.LabelRecVol.RightToLeft = CType(resources.GetObject("LabelRecVol.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelRecVol.Size = CType(resources.GetObject("LabelRecVol.Size"), System.Drawing.Size)
        Me.LabelRecVol.TabIndex = CType(resources.GetObject("LabelRecVol.TabIndex"), Integer)
        Me.LabelRecVol.Text = resources.GetString("LabelRecVol.Text")
        Me.LabelRecVol.TextAlign = CType(resources.GetObject("LabelRecVol.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelRecVol.Visible = CType(resources.GetObject("LabelRecVol.Visible"), Boolean)
        '
        'LabelRecVolL
        '
        Me.LabelRecVolL.AccessibleDescription = resources.GetString("LabelRecVolL.AccessibleDescription")
        Me.LabelRecVolL.AccessibleName = resources.GetString("LabelRecVolL.AccessibleName")
        Me.LabelRecVolL.Anchor = CType(resources.GetObject("LabelRecVolL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelRecVolL.AutoSize = CType(resources.GetObject("LabelRecVolL.AutoSize"), Boolean)
        Me.LabelRecVolL.Dock = CType(resources.GetObject("LabelRecVolL.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelRecVolL.Enabled = CType(resources.GetObject("LabelRecVolL.Enabled"), Boolean)
        Me.LabelRecVolL.Font = CType(resources.GetObject("LabelRecVolL.Font"), System.Drawing.Font)
        Me.LabelRecVolL.Image = CType(resources.GetObject("LabelRecVolL.Image"), System.Drawing.Image)
        Me.LabelRecVolL.ImageAlign = CType(resources.GetObject("LabelRecVolL.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelRecVolL.ImageIndex = CType(resources.GetObject("LabelRecVolL.ImageIndex"), Integer)
        Me.LabelRecVolL.ImeMode = CType(resources.GetObject("LabelRecVolL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelRecVolL.Location = CType(resources.GetObject("LabelRecVolL.Location"), System.Drawing.Point)
        Me.LabelRecVolL.Name = "LabelRecVolL"
        Me.LabelRecVolL.RightToLeft = CType(resources.GetObject("LabelRecVolL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelRecVolL.Size = CType(resources.GetObject("LabelRecVolL.Size"), System.Drawing.Size)
        Me.LabelRecVolL.TabIndex = CType(resources.GetObject("LabelRecVolL.TabIndex"), Integer)
        Me.LabelRecVolL.Text = resources.GetString("LabelRecVolL.Text")
        Me.LabelRecVolL.TextAlign = CType(resources.GetObject("LabelRecVolL.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelRecVolL.Visible = CType(resources.GetObject("LabelRecVolL.Visible"), Boolean)
        '
        'LabelRecVolR
        '
        Me.LabelRecVolR.AccessibleDescription = resources.GetString("LabelRecVolR.AccessibleDescription")
        Me.LabelRecVolR.AccessibleName = resources.GetString("LabelRecVolR.AccessibleName")
        Me.LabelRecVolR.Anchor = CType(resources.GetObject("LabelRecVolR.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelRecVolR.AutoSize = CType(resources.GetObject("LabelRecVolR.AutoSize"), Boolean)
        Me.LabelRecVolR.Dock = CType(resources.GetObject("LabelRecVolR.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelRecVolR.Enabled = CType(resources.GetObject("LabelRecVolR.Enabled"), Boolean)
        Me.LabelRecVolR.Font = CType(resources.GetObject("LabelRecVolR.Font"), System.Drawing.Font)
        Me.LabelRecVolR.Image = CType(resources.GetObject("LabelRecVolR.Image"), System.Drawing.Image)
        Me.LabelRecVolR.ImageAlign = CType(resources.GetObject("LabelRecVolR.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelRecVolR.ImageIndex = CType(resources.GetObject("LabelRecVolR.ImageIndex"), Integer)
        Me.LabelRecVolR.ImeMode = CType(resources.GetObject("LabelRecVolR.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelRecVolR.Location = CType(resources.GetObject("LabelRecVolR.Location"), System.Drawing.Point)
        Me.LabelRecVolR.Name = "LabelRecVolR"
        Me.LabelRecVolR.RightToLeft = CType(resources.GetObject("LabelRecVolR.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelRecVolR.Size = CType(resources.GetObject("LabelRecVolR.Size"), System.Drawing.Size)
        Me.LabelRecVolR.TabIndex = CType(resources.GetObject("LabelRecVolR.TabIndex"), Integer)
        Me.LabelRecVolR.Text = resources.GetString("LabelRecVolR.Text")
        Me.LabelRecVolR.TextAlign = CType(resources.GetObject("LabelRecVolR.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelRecVolR.Visible = CType(resources.GetObject("LabelRecVolR.Visible"), Boolean)
        '
        'LabelFortschritt
        '
        Me.LabelFortschritt.AccessibleDescription = resources.GetString("LabelFortschritt.AccessibleDescription")
        Me.LabelFortschritt.AccessibleName = resources.GetString("LabelFortschritt.AccessibleName")
        Me.LabelFortschritt.Anchor = CType(resources.GetObject("LabelFortschritt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelFortschritt.BackgroundImage = CType(resources.GetObject("LabelFortschritt.BackgroundImage"), System.Drawing.Image)
        Me.LabelFortschritt.Dock = CType(resources.GetObject("LabelFortschritt.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelFortschritt.Enabled = CType(resources.GetObject("LabelFortschritt.Enabled"), Boolean)
        Me.LabelFortschritt.Font = CType(resources.GetObject("LabelFortschritt.Font"), System.Drawing.Font)
        Me.LabelFortschritt.ImeMode = CType(resources.GetObject("LabelFortschritt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelFortschritt.Location = CType(resources.GetObject("LabelFortschritt.Location"), System.Drawing.Point)
        Me.LabelFortschritt.Name = "LabelFortschritt"
        Me.LabelFortschritt.RightToLeft = CType(resources.GetObject("LabelFortschritt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelFortschritt.Size = CType(resources.GetObject("LabelFortschritt.Size"), System.Drawing.Size)
        Me.LabelFortschritt.TabIndex = CType(resources.GetObject("LabelFortschritt.TabIndex"), Integer)
        Me.LabelFortschritt.Text = resources.GetString("LabelFortschritt.Text")
        Me.LabelFortschritt.Visible = CType(resources.GetObject("LabelFortschritt.Visible"), Boolean)
        '
        'CheckBoxPlayRecording
        '
        Me.CheckBoxPlayRecording.AccessibleDescription = resources.GetString("CheckBoxPlayRecording.AccessibleDescription")
        Me.CheckBoxPlayRecording.AccessibleName = resources.GetString("CheckBoxPlayRecording.AccessibleName")
        Me.CheckBoxPlayRecording.Anchor = CType(resources.GetObject("CheckBoxPlayRecording.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPlayRecording.Appearance = CType(resources.GetObject("CheckBoxPlayRecording.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxPlayRecording.BackgroundImage = CType(resources.GetObject("CheckBoxPlayRecording.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxPlayRecording.CheckAlign = CType(resources.GetObject("CheckBoxPlayRecording.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxPlayRecording.Dock = CType(resources.GetObject("CheckBoxPlayRecording.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxPlayRecording.Enabled = CType(resources.GetObject("CheckBoxPlayRecording.Enabled"), Boolean)
        Me.CheckBoxPlayRecording.FlatStyle = CType(resources.GetObject("CheckBoxPlayRecording.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxPlayRecording.Font = CType(resources.GetObject("CheckBoxPlayRecording.Font"), System.Drawing.Font)
        Me.CheckBoxPlayRecording.Image = CType(resources.GetObject("CheckBoxPlayRecording.Image"), System.Drawing.Image)
        Me.CheckBoxPlayRecording.ImageAlign = CType(resources.GetObject("CheckBoxPlayRecording.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxPlayRecording.ImageIndex = CType(resources.GetObject("CheckBoxPlayRecording.ImageIndex"), Integer)
        Me.CheckBoxPlayRecording.ImeMode = CType(resources.GetObject("CheckBoxPlayRecording.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxPlayRecording.Location = CType(resources.GetObject("CheckBoxPlayRecording.Location"), System.Drawing.Point)
        Me.CheckBoxPlayRecording.Name = "CheckBoxPlayRecording"
        Me.CheckBoxPlayRecording.RightToLeft = CType(resources.GetObject("CheckBoxPlayRecording.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxPlayRecording.Size = CType(resources.GetObject("CheckBoxPlayRecording.Size"), System.Drawing.Size)
        Me.CheckBoxPlayRecording.TabIndex = CType(resources.GetObject("CheckBoxPlayRecording.TabIndex"), Integer)
        Me.CheckBoxPlayRecording.Text = resources.GetString("CheckBoxPlayRecording.Text")
        Me.CheckBoxPlayRecording.TextAlign = CType(resources.GetObject("CheckBoxPlayRecording.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxPlayRecording.Visible = CType(resources.GetObject("CheckBoxPlayRecording.Visible"), Boolean)
        '
        'NumericUpDownRecLevel
        '
        Me.NumericUpDownRecLevel.AccessibleDescription = resources.GetString("NumericUpDownRecLevel.AccessibleDescription")
        Me.NumericUpDownRecLevel.AccessibleName = resources.GetString("NumericUpDownRecLevel.AccessibleName")
        Me.NumericUpDownRecLevel.Anchor = CType(resources.GetObject("NumericUpDownRecLevel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownRecLevel.Dock = CType(resources.GetObject("NumericUpDownRecLevel.Dock"), System.Windows.Forms.DockStyle)
        Me.NumericUpDownRecLevel.Enabled = CType(resources.GetObject("NumericUpDownRecLevel.Enabled"), Boolean)
        Me.NumericUpDownRecLevel.Font = CType(resources.GetObject("NumericUpDownRecLevel.Font"), System.Drawing.Font)
        Me.NumericUpDownRecLevel.ImeMode = CType(resources.GetObject("NumericUpDownRecLevel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NumericUpDownRecLevel.Location = CType(resources.GetObject("NumericUpDownRecLevel.Location"), System.Drawing.Point)
        Me.NumericUpDownRecLevel.Name = "NumericUpDownRecLevel"
        Me.NumericUpDownRecLevel.RightToLeft = CType(resources.GetObject("NumericUpDownRecLevel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NumericUpDownRecLevel.Size = CType(resources.GetObject("NumericUpDownRecLevel.Size"), System.Drawing.Size)
        Me.NumericUpDownRecLevel.TabIndex = CType(resources.GetObject("NumericUpDownRecLevel.TabIndex"), Integer)
        Me.NumericUpDownRecLevel.TextAlign = CType(resources.GetObject("NumericUpDownRecLevel.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.NumericUpDownRecLevel.ThousandsSeparator = CType(resources.GetObject("NumericUpDownRecLevel.ThousandsSeparator"), Boolean)
        Me.NumericUpDownRecLevel.UpDownAlign = CType(resources.GetObject("NumericUpDownRecLevel.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.NumericUpDownRecLevel.Visible = CType(resources.GetObject("NumericUpDownRecLevel.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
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
        'FormProgress
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumericUpDownRecLevel)
        Me.Controls.Add(Me.CheckBoxPlayRecording)
        Me.Controls.Add(Me.LabelFortschritt)
        Me.Controls.Add(Me.LabelRecVolR)
        Me.Controls.Add(Me.LabelRecVolL)
        Me.Controls.Add(Me.LabelRecVol)
        Me.Controls.Add(Me.VerticalProgressBarR)
        Me.Controls.Add(Me.VerticalProgressBarL)
        Me.Controls.Add(Me.LabelVolMax)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LabelOverWarning)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ProgressBarEncoding)
        Me.Controls.Add(Me.ListBoxStatus2)
        Me.Controls.Add(Me.ListBoxStatus1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.CheckBoxMuteLineIn)
        Me.Controls.Add(Me.ProgressBarMDstatus)
        Me.Controls.Add(Me.Label1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FormProgress"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.NumericUpDownRecLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
