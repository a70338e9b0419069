<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMenu
  Inherits System.Windows.Forms.Form

  'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
    If Disposing Then
      If Not components Is Nothing Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(Disposing)
  End Sub

  'Richiesto da Progettazione Windows Form
  Private components As System.ComponentModel.IContainer

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
  'Può essere modificata in Progettazione Windows Form.  
  'Non modificarla nell'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMenu))
    Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
    Me.mnuConfig = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuDocum = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
    Me._Command1_0 = New System.Windows.Forms.Button()
    Me._Command1_1 = New System.Windows.Forms.Button()
    Me.WinFormResizer1 = New FengariSystem.Windows.Forms.WinFormResizer(Me.components)
    Me.Button1 = New System.Windows.Forms.Button()
    Me.MainMenu1.SuspendLayout()
    CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'MainMenu1
    '
    Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConfig, Me.mnuInfo})
    Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
    Me.MainMenu1.Name = "MainMenu1"
    Me.MainMenu1.Size = New System.Drawing.Size(960, 28)
    Me.MainMenu1.TabIndex = 5
    '
    'mnuConfig
    '
    Me.mnuConfig.Name = "mnuConfig"
    Me.mnuConfig.Size = New System.Drawing.Size(122, 24)
    Me.mnuConfig.Text = "Configurazione"
    '
    'mnuInfo
    '
    Me.mnuInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDocum, Me.mnuAbout})
    Me.mnuInfo.Name = "mnuInfo"
    Me.mnuInfo.Size = New System.Drawing.Size(105, 24)
    Me.mnuInfo.Text = "Informazioni"
    '
    'mnuDocum
    '
    Me.mnuDocum.Name = "mnuDocum"
    Me.mnuDocum.Size = New System.Drawing.Size(189, 24)
    Me.mnuDocum.Text = "documentazione"
    '
    'mnuAbout
    '
    Me.mnuAbout.Name = "mnuAbout"
    Me.mnuAbout.Size = New System.Drawing.Size(189, 24)
    Me.mnuAbout.Text = "about"
    '
    '_Command1_0
    '
    Me._Command1_0.BackColor = System.Drawing.SystemColors.Control
    Me._Command1_0.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._Command1_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Command1_0.Location = New System.Drawing.Point(305, 122)
    Me._Command1_0.Name = "_Command1_0"
    Me._Command1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Command1_0.Size = New System.Drawing.Size(350, 99)
    Me._Command1_0.TabIndex = 0
    Me._Command1_0.Text = "Copia il testo"
    Me._Command1_0.UseVisualStyleBackColor = False
    '
    '_Command1_1
    '
    Me._Command1_1.BackColor = System.Drawing.SystemColors.Control
    Me._Command1_1.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._Command1_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Command1_1.Location = New System.Drawing.Point(305, 544)
    Me._Command1_1.Name = "_Command1_1"
    Me._Command1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Command1_1.Size = New System.Drawing.Size(350, 99)
    Me._Command1_1.TabIndex = 1
    Me._Command1_1.Text = "Esci"
    Me._Command1_1.UseVisualStyleBackColor = False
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
    'Button1
    '
    Me.Button1.BackColor = System.Drawing.SystemColors.Control
    Me.Button1.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Button1.Location = New System.Drawing.Point(305, 310)
    Me.Button1.Name = "Button1"
    Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Button1.Size = New System.Drawing.Size(350, 99)
    Me.Button1.TabIndex = 6
    Me.Button1.Text = "Solo lettura"
    Me.Button1.UseVisualStyleBackColor = False
    '
    'FormMenu
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(960, 724)
    Me.ControlBox = False
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me._Command1_0)
    Me.Controls.Add(Me._Command1_1)
    Me.Controls.Add(Me.MainMenu1)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(10, 35)
    Me.Name = "FormMenu"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    Me.MainMenu1.ResumeLayout(False)
    Me.MainMenu1.PerformLayout()
    CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Public WithEvents mnuConfig As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuDocum As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
  Public WithEvents _Command1_0 As System.Windows.Forms.Button
  Public WithEvents _Command1_1 As System.Windows.Forms.Button
  Friend WithEvents WinFormResizer1 As FengariSystem.Windows.Forms.WinFormResizer
  Public WithEvents Button1 As System.Windows.Forms.Button
End Class
