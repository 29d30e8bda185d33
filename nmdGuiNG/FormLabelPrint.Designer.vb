Partial Class FormLabelPrint
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButtonReload As System.Windows.Forms.ToolBarButton
    Friend WithEvents ButtonPrintBorders As System.Windows.Forms.Button
    Friend WithEvents ButtonPrintLabel As System.Windows.Forms.Button
    Friend WithEvents FontDialogTitle As System.Windows.Forms.FontDialog
    Friend WithEvents FontDialogSongs As System.Windows.Forms.FontDialog
    Friend WithEvents ToolBarButtonBackground As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonDiscTitle As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageListMD As System.Windows.Forms.ImageList
    Friend WithEvents CheckBoxFlow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInclNumber As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInclTime As System.Windows.Forms.CheckBox
    Friend WithEvents ToolBarButton1left As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2center As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3right As System.Windows.Forms.ToolBarButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuBackground As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormLabelPrint))
        Me.ButtonPrintBorders = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonPrintLabel = New System.Windows.Forms.Button()
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButtonReload = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonBackground = New System.Windows.Forms.ToolBarButton()
        Me.ContextMenuBackground = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.ToolBarButtonDiscTitle = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1left = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2center = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3right = New System.Windows.Forms.ToolBarButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.FontDialogTitle = New System.Windows.Forms.FontDialog()
        Me.FontDialogSongs = New System.Windows.Forms.FontDialog()
        Me.ImageListMD = New System.Windows.Forms.ImageList(Me.components)
        Me.CheckBoxFlow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInclNumber = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInclTime = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ButtonPrintBorders
        '
        Me.ButtonPrintBorders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPrintBorders.Location = New System.Drawing.Point(8, 120)
        Me.ButtonPrintBorders.Name = "ButtonPrintBorders"
        Me.ButtonPrintBorders.Size = New System.Drawing.Size(136, 40)
        Me.ButtonPrintBorders.TabIndex = 2
        Me.ButtonPrintBorders.Text = "Step 1: Print help for label placement"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 32)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Step 2: Put label on paper"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 32)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Step 3: Put paper back into the printer"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonPrintLabel
        '
        Me.ButtonPrintLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPrintLabel.Location = New System.Drawing.Point(8, 248)
        Me.ButtonPrintLabel.Name = "ButtonPrintLabel"
        Me.ButtonPrintLabel.Size = New System.Drawing.Size(136, 40)
        Me.ButtonPrintLabel.TabIndex = 5
        Me.ButtonPrintLabel.Text = "Step 4: Print Label"
        '
        'ToolBar1
        '
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonReload, Me.ToolBarButtonBackground, Me.ToolBarButtonDiscTitle, Me.ToolBarButton1left, Me.ToolBarButton2center, Me.ToolBarButton3right})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(646, 42)
        Me.ToolBar1.TabIndex = 19
        '
        'ToolBarButtonReload
        '
        Me.ToolBarButtonReload.ImageIndex = 3
        Me.ToolBarButtonReload.Text = "&Get Songs"
        '
        'ToolBarButtonBackground
        '
        Me.ToolBarButtonBackground.DropDownMenu = Me.ContextMenuBackground
        Me.ToolBarButtonBackground.ImageIndex = 0
        Me.ToolBarButtonBackground.Text = "&Background"
        '
        'ContextMenuBackground
        '
        Me.ContextMenuBackground.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Style 1"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Style 2"
        '
        'ToolBarButtonDiscTitle
        '
        Me.ToolBarButtonDiscTitle.Enabled = False
        Me.ToolBarButtonDiscTitle.ImageIndex = 1
        Me.ToolBarButtonDiscTitle.Text = "&Font"
        '
        'ToolBarButton1left
        '
        Me.ToolBarButton1left.Enabled = False
        Me.ToolBarButton1left.ImageIndex = 4
        Me.ToolBarButton1left.Text = "&L"
        '
        'ToolBarButton2center
        '
        Me.ToolBarButton2center.Enabled = False
        Me.ToolBarButton2center.ImageIndex = 5
        Me.ToolBarButton2center.Text = "&C"
        '
        'ToolBarButton3right
        '
        Me.ToolBarButton3right.Enabled = False
        Me.ToolBarButton3right.ImageIndex = 6
        Me.ToolBarButton3right.Text = "&R"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListMD
        '
        Me.ImageListMD.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListMD.ImageSize = New System.Drawing.Size(220, 209)
        Me.ImageListMD.ImageStream = CType(resources.GetObject("ImageListMD.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListMD.TransparentColor = System.Drawing.Color.Transparent
        '
        'CheckBoxFlow
        '
        Me.CheckBoxFlow.Checked = True
        Me.CheckBoxFlow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxFlow.Location = New System.Drawing.Point(8, 344)
        Me.CheckBoxFlow.Name = "CheckBoxFlow"
        Me.CheckBoxFlow.Size = New System.Drawing.Size(144, 24)
        Me.CheckBoxFlow.TabIndex = 21
        Me.CheckBoxFlow.Text = "Flow-Text"
        '
        'CheckBoxInclNumber
        '
        Me.CheckBoxInclNumber.Checked = True
        Me.CheckBoxInclNumber.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxInclNumber.Location = New System.Drawing.Point(8, 296)
        Me.CheckBoxInclNumber.Name = "CheckBoxInclNumber"
        Me.CheckBoxInclNumber.Size = New System.Drawing.Size(144, 24)
        Me.CheckBoxInclNumber.TabIndex = 22
        Me.CheckBoxInclNumber.Text = "Show Song Number"
        '
        'CheckBoxInclTime
        '
        Me.CheckBoxInclTime.Checked = True
        Me.CheckBoxInclTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxInclTime.Location = New System.Drawing.Point(8, 320)
        Me.CheckBoxInclTime.Name = "CheckBoxInclTime"
        Me.CheckBoxInclTime.Size = New System.Drawing.Size(144, 24)
        Me.CheckBoxInclTime.TabIndex = 23
        Me.CheckBoxInclTime.Text = "Show Song Length"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(160, 80)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(160, 48)
        Me.TextBox1.TabIndex = 26
        Me.TextBox1.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(160, 160)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(160, 208)
        Me.TextBox2.TabIndex = 27
        Me.TextBox2.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(160, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Song-List"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(160, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Title"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(328, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Preview"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Workflow"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 40)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Use command ""Get Songs"" and edit the text as needed. After that:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormLabelPrint
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(646, 372)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CheckBoxInclTime)
        Me.Controls.Add(Me.CheckBoxInclNumber)
        Me.Controls.Add(Me.CheckBoxFlow)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.ButtonPrintLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonPrintBorders)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLabelPrint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Label"
        Me.ResumeLayout(False)

    End Sub

End Class
