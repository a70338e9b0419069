<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAvvio
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents LabelTitoloProgramma As Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAvvio))
		Me.Command1 = New System.Windows.Forms.Button
		Me.Image3 = New System.Windows.Forms.PictureBox
		Me.LabelTitoloProgramma = New System.Windows.Forms.Label
		Me.WinFormResizer1 = New FengariSystem.Windows.Forms.WinFormResizer(Me.components)
		CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Font = New System.Drawing.Font("Comic Sans MS", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Image = CType(resources.GetObject("Command1.Image"), System.Drawing.Image)
		Me.Command1.Location = New System.Drawing.Point(354, 595)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(272, 122)
		Me.Command1.TabIndex = 1
		Me.Command1.Text = "Avvio"
		Me.Command1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Image3
		'
		Me.Image3.BackColor = System.Drawing.Color.Transparent
		Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
		Me.Image3.Location = New System.Drawing.Point(92, 604)
		Me.Image3.Name = "Image3"
		Me.Image3.Size = New System.Drawing.Size(118, 104)
		Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image3.TabIndex = 3
		Me.Image3.TabStop = False
		'
		'LabelTitoloProgramma
		'
		Me.LabelTitoloProgramma.BackColor = System.Drawing.Color.Transparent
		Me.LabelTitoloProgramma.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelTitoloProgramma.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelTitoloProgramma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.LabelTitoloProgramma.Location = New System.Drawing.Point(12, 120)
		Me.LabelTitoloProgramma.Name = "LabelTitoloProgramma"
		Me.LabelTitoloProgramma.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelTitoloProgramma.Size = New System.Drawing.Size(936, 342)
		Me.LabelTitoloProgramma.TabIndex = 0
		Me.LabelTitoloProgramma.Text = "Lettura rapida"
		Me.LabelTitoloProgramma.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'WinFormResizer1
		'
		Me.WinFormResizer1.MaintainAspectRatio = True
		Me.WinFormResizer1.Name = "WinFormResizer1"
		Me.WinFormResizer1.ReferenceDpi = 120
		Me.WinFormResizer1.ReferenceHeight = 1080
		Me.WinFormResizer1.ReferenceWidth = 1920
		Me.WinFormResizer1.SaveTargetBounds = False
		Me.WinFormResizer1.Target = Me
		'
		'FormAvvio
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(960, 780)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Image3)
		Me.Controls.Add(Me.LabelTitoloProgramma)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "FormAvvio"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents WinFormResizer1 As FengariSystem.Windows.Forms.WinFormResizer
#End Region
End Class
