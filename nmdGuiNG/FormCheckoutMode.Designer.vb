<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCheckoutMode
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonSP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLP As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCheckoutMode))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.RadioButtonSP = New System.Windows.Forms.RadioButton
        Me.RadioButtonLP = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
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
        'RadioButtonSP
        '
        Me.RadioButtonSP.AccessibleDescription = resources.GetString("RadioButtonSP.AccessibleDescription")
        Me.RadioButtonSP.AccessibleName = resources.GetString("RadioButtonSP.AccessibleName")
        Me.RadioButtonSP.Anchor = CType(resources.GetObject("RadioButtonSP.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonSP.Appearance = CType(resources.GetObject("RadioButtonSP.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonSP.BackgroundImage = CType(resources.GetObject("RadioButtonSP.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonSP.CheckAlign = CType(resources.GetObject("RadioButtonSP.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonSP.Dock = CType(resources.GetObject("RadioButtonSP.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonSP.Enabled = CType(resources.GetObject("RadioButtonSP.Enabled"), Boolean)
        Me.RadioButtonSP.FlatStyle = CType(resources.GetObject("RadioButtonSP.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonSP.Font = CType(resources.GetObject("RadioButtonSP.Font"), System.Drawing.Font)
        Me.RadioButtonSP.Image = CType(resources.GetObject("RadioButtonSP.Image"), System.Drawing.Image)
        Me.RadioButtonSP.ImageAlign = CType(resources.GetObject("RadioButtonSP.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonSP.ImageIndex = CType(resources.GetObject("RadioButtonSP.ImageIndex"), Integer)
        Me.RadioButtonSP.ImeMode = CType(resources.GetObject("RadioButtonSP.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonSP.Location = CType(resources.GetObject("RadioButtonSP.Location"), System.Drawing.Point)
        Me.RadioButtonSP.Name = "RadioButtonSP"
        Me.RadioButtonSP.RightToLeft = CType(resources.GetObject("RadioButtonSP.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonSP.Size = CType(resources.GetObject("RadioButtonSP.Size"), System.Drawing.Size)
        Me.RadioButtonSP.TabIndex = CType(resources.GetObject("RadioButtonSP.TabIndex"), Integer)
        Me.RadioButtonSP.Text = resources.GetString("RadioButtonSP.Text")
        Me.RadioButtonSP.TextAlign = CType(resources.GetObject("RadioButtonSP.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonSP.Visible = CType(resources.GetObject("RadioButtonSP.Visible"), Boolean)
        '
        'RadioButtonLP
        '
        Me.RadioButtonLP.AccessibleDescription = resources.GetString("RadioButtonLP.AccessibleDescription")
        Me.RadioButtonLP.AccessibleName = resources.GetString("RadioButtonLP.AccessibleName")
        Me.RadioButtonLP.Anchor = CType(resources.GetObject("RadioButtonLP.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonLP.Appearance = CType(resources.GetObject("RadioButtonLP.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonLP.BackgroundImage = CType(resources.GetObject("RadioButtonLP.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonLP.CheckAlign = CType(resources.GetObject("RadioButtonLP.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonLP.Checked = True
        Me.RadioButtonLP.Dock = CType(resources.GetObject("RadioButtonLP.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonLP.Enabled = CType(resources.GetObject("RadioButtonLP.Enabled"), Boolean)
        Me.RadioButtonLP.FlatStyle = CType(resources.GetObject("RadioButtonLP.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonLP.Font = CType(resources.GetObject("RadioButtonLP.Font"), System.Drawing.Font)
        Me.RadioButtonLP.Image = CType(resources.GetObject("RadioButtonLP.Image"), System.Drawing.Image)
        Me.RadioButtonLP.ImageAlign = CType(resources.GetObject("RadioButtonLP.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonLP.ImageIndex = CType(resources.GetObject("RadioButtonLP.ImageIndex"), Integer)
        Me.RadioButtonLP.ImeMode = CType(resources.GetObject("RadioButtonLP.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonLP.Location = CType(resources.GetObject("RadioButtonLP.Location"), System.Drawing.Point)
        Me.RadioButtonLP.Name = "RadioButtonLP"
        Me.RadioButtonLP.RightToLeft = CType(resources.GetObject("RadioButtonLP.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonLP.Size = CType(resources.GetObject("RadioButtonLP.Size"), System.Drawing.Size)
        Me.RadioButtonLP.TabIndex = CType(resources.GetObject("RadioButtonLP.TabIndex"), Integer)
        Me.RadioButtonLP.TabStop = True
        Me.RadioButtonLP.Text = resources.GetString("RadioButtonLP.Text")
        Me.RadioButtonLP.TextAlign = CType(resources.GetObject("RadioButtonLP.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonLP.Visible = CType(resources.GetObject("RadioButtonLP.Visible"), Boolean)
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = resources.GetString("Button1.AccessibleDescription")
        Me.Button1.AccessibleName = resources.GetString("Button1.AccessibleName")
        Me.Button1.Anchor = CType(resources.GetObject("Button1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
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
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        'FormCheckoutMode
        '
        Me.AcceptButton = Me.Button1
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.Button2
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RadioButtonLP)
        Me.Controls.Add(Me.RadioButtonSP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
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
        Me.Name = "FormCheckoutMode"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
