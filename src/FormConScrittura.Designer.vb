<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConScrittura
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents mnuaumenta As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuriduci As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFont As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAzzera As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEsci As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents CommandMostraParola As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents TextParolaDaScrivere As System.Windows.Forms.TextBox
    Public WithEvents CommandRipetiParola As System.Windows.Forms.Button
    Public WithEvents LabelParolaDaLeggere As System.Windows.Forms.Label

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConScrittura))
        Dim ExtendedBackgroundProperties1 As FengariSystem.Windows.Forms.ExtendedBackgroundProperties = New FengariSystem.Windows.Forms.ExtendedBackgroundProperties
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.EserciziEseguitiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ApriFoglioOpenOfficeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFont = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuaumenta = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuriduci = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAzzera = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEsci = New System.Windows.Forms.ToolStripMenuItem
        Me.CommandMostraParola = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextParolaDaScrivere = New System.Windows.Forms.TextBox
        Me.CommandRipetiParola = New System.Windows.Forms.Button
        Me.LabelParolaDaLeggere = New System.Windows.Forms.Label
        Me.CtrlEsattiErratiOrizzontale1 = New LibreriaBririvex.ctrlEsattiErratiOrizzontale
        Me.WinFormResizer1 = New FengariSystem.Windows.Forms.WinFormResizer(Me.components)
        Me.ButtonCancella = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblLista = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblTempo = New System.Windows.Forms.ToolStripStatusLabel
        Me.LblCorretti = New System.Windows.Forms.ToolStripStatusLabel
        Me.LblRipetizioni = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblErrati = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainMenu1.SuspendLayout()
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EserciziEseguitiToolStripMenuItem, Me.mnuFont, Me.mnuAzzera, Me.mnuEsci})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(960, 28)
        Me.MainMenu1.TabIndex = 13
        '
        'EserciziEseguitiToolStripMenuItem
        '
        Me.EserciziEseguitiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApriFoglioOpenOfficeToolStripMenuItem, Me.PDFToolStripMenuItem})
        Me.EserciziEseguitiToolStripMenuItem.Name = "EserciziEseguitiToolStripMenuItem"
        Me.EserciziEseguitiToolStripMenuItem.Size = New System.Drawing.Size(126, 24)
        Me.EserciziEseguitiToolStripMenuItem.Text = "Esercizi eseguiti"
        '
        'ApriFoglioOpenOfficeToolStripMenuItem
        '
        Me.ApriFoglioOpenOfficeToolStripMenuItem.Name = "ApriFoglioOpenOfficeToolStripMenuItem"
        Me.ApriFoglioOpenOfficeToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.ApriFoglioOpenOfficeToolStripMenuItem.Text = "Foglio OpenOffice"
        '
        'PDFToolStripMenuItem
        '
        Me.PDFToolStripMenuItem.Name = "PDFToolStripMenuItem"
        Me.PDFToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.PDFToolStripMenuItem.Text = "PDF"
        '
        'mnuFont
        '
        Me.mnuFont.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuaumenta, Me.mnuriduci})
        Me.mnuFont.Name = "mnuFont"
        Me.mnuFont.Size = New System.Drawing.Size(50, 24)
        Me.mnuFont.Text = "&Font"
        '
        'mnuaumenta
        '
        Me.mnuaumenta.Name = "mnuaumenta"
        Me.mnuaumenta.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuaumenta.Size = New System.Drawing.Size(198, 24)
        Me.mnuaumenta.Text = "aumenta"
        '
        'mnuriduci
        '
        Me.mnuriduci.Name = "mnuriduci"
        Me.mnuriduci.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mnuriduci.Size = New System.Drawing.Size(198, 24)
        Me.mnuriduci.Text = "riduci"
        '
        'mnuAzzera
        '
        Me.mnuAzzera.Name = "mnuAzzera"
        Me.mnuAzzera.Size = New System.Drawing.Size(138, 24)
        Me.mnuAzzera.Text = "Azzera conteggio"
        '
        'mnuEsci
        '
        Me.mnuEsci.Name = "mnuEsci"
        Me.mnuEsci.Size = New System.Drawing.Size(46, 24)
        Me.mnuEsci.Text = "Esci"
        '
        'CommandMostraParola
        '
        Me.CommandMostraParola.BackColor = System.Drawing.SystemColors.Control
        Me.CommandMostraParola.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandMostraParola.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandMostraParola.Location = New System.Drawing.Point(389, 448)
        Me.CommandMostraParola.Name = "CommandMostraParola"
        Me.CommandMostraParola.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandMostraParola.Size = New System.Drawing.Size(182, 72)
        Me.CommandMostraParola.TabIndex = 6
        Me.CommandMostraParola.Text = "&Nuova parola"
        Me.CommandMostraParola.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TextParolaDaScrivere
        '
        Me.TextParolaDaScrivere.AcceptsReturn = True
        Me.TextParolaDaScrivere.BackColor = System.Drawing.SystemColors.Window
        Me.TextParolaDaScrivere.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextParolaDaScrivere.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextParolaDaScrivere.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextParolaDaScrivere.Location = New System.Drawing.Point(138, 295)
        Me.TextParolaDaScrivere.MaxLength = 0
        Me.TextParolaDaScrivere.Name = "TextParolaDaScrivere"
        Me.TextParolaDaScrivere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextParolaDaScrivere.Size = New System.Drawing.Size(692, 42)
        Me.TextParolaDaScrivere.TabIndex = 1
        Me.TextParolaDaScrivere.Text = "Text1"
        Me.TextParolaDaScrivere.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CommandRipetiParola
        '
        Me.CommandRipetiParola.BackColor = System.Drawing.SystemColors.Control
        Me.CommandRipetiParola.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandRipetiParola.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandRipetiParola.Location = New System.Drawing.Point(389, 448)
        Me.CommandRipetiParola.Name = "CommandRipetiParola"
        Me.CommandRipetiParola.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandRipetiParola.Size = New System.Drawing.Size(182, 72)
        Me.CommandRipetiParola.TabIndex = 7
        Me.CommandRipetiParola.Text = "&Mostra ancora"
        Me.CommandRipetiParola.UseVisualStyleBackColor = False
        Me.CommandRipetiParola.Visible = False
        '
        'LabelParolaDaLeggere
        '
        Me.LabelParolaDaLeggere.BackColor = System.Drawing.Color.Transparent
        Me.LabelParolaDaLeggere.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelParolaDaLeggere.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelParolaDaLeggere.Location = New System.Drawing.Point(45, 63)
        Me.LabelParolaDaLeggere.Name = "LabelParolaDaLeggere"
        Me.LabelParolaDaLeggere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelParolaDaLeggere.Size = New System.Drawing.Size(874, 174)
        Me.LabelParolaDaLeggere.TabIndex = 0
        Me.LabelParolaDaLeggere.Text = "Label2"
        Me.LabelParolaDaLeggere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CtrlEsattiErratiOrizzontale1
        '
        Me.CtrlEsattiErratiOrizzontale1.BackColor = System.Drawing.Color.Transparent
        Me.CtrlEsattiErratiOrizzontale1.ColoreEtichette = System.Drawing.Color.Black
        Me.CtrlEsattiErratiOrizzontale1.DimensioneFont = 10
        Me.CtrlEsattiErratiOrizzontale1.Location = New System.Drawing.Point(697, 577)
        Me.CtrlEsattiErratiOrizzontale1.Name = "CtrlEsattiErratiOrizzontale1"
        Me.CtrlEsattiErratiOrizzontale1.Size = New System.Drawing.Size(251, 82)
        Me.CtrlEsattiErratiOrizzontale1.StringaErrati = "Errati"
        Me.CtrlEsattiErratiOrizzontale1.StringaEsatti = "Esatti"
        Me.CtrlEsattiErratiOrizzontale1.TabIndex = 14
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
        'ButtonCancella
        '
        Me.ButtonCancella.BackgroundImage = CType(resources.GetObject("ButtonCancella.BackgroundImage"), System.Drawing.Image)
        Me.ButtonCancella.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        ExtendedBackgroundProperties1.ImageLayoutStyle = CType(64, FengariSystem.Windows.Forms.ImageLayoutStyles)
        Me.WinFormResizer1.SetExtendedBackground(Me.ButtonCancella, ExtendedBackgroundProperties1)
        Me.ButtonCancella.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancella.Location = New System.Drawing.Point(755, 448)
        Me.ButtonCancella.Name = "ButtonCancella"
        Me.ButtonCancella.Size = New System.Drawing.Size(75, 72)
        Me.ButtonCancella.TabIndex = 54
        Me.ButtonCancella.Text = "&C"
        Me.ButtonCancella.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ButtonCancella.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblLista, Me.lblTempo, Me.LblCorretti, Me.LblRipetizioni, Me.lblErrati})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 695)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(960, 25)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblLista
        '
        Me.lblLista.Name = "lblLista"
        Me.lblLista.Size = New System.Drawing.Size(154, 20)
        Me.lblLista.Text = "ToolStripStatusLabel1"
        '
        'lblTempo
        '
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(154, 20)
        Me.lblTempo.Text = "ToolStripStatusLabel1"
        '
        'LblCorretti
        '
        Me.LblCorretti.Name = "LblCorretti"
        Me.LblCorretti.Size = New System.Drawing.Size(74, 20)
        Me.LblCorretti.Text = "Corretti: 0"
        '
        'LblRipetizioni
        '
        Me.LblRipetizioni.Name = "LblRipetizioni"
        Me.LblRipetizioni.Size = New System.Drawing.Size(91, 20)
        Me.LblRipetizioni.Text = "Ripetizioni:0"
        '
        'lblErrati
        '
        Me.lblErrati.Name = "lblErrati"
        Me.lblErrati.Size = New System.Drawing.Size(104, 20)
        Me.lblErrati.Text = "Non corretti: 0"
        '
        'FormConScrittura
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ClientSize = New System.Drawing.Size(960, 720)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonCancella)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.CtrlEsattiErratiOrizzontale1)
        Me.Controls.Add(Me.TextParolaDaScrivere)
        Me.Controls.Add(Me.LabelParolaDaLeggere)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.CommandMostraParola)
        Me.Controls.Add(Me.CommandRipetiParola)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(10, 35)
        Me.Name = "FormConScrittura"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CtrlEsattiErratiOrizzontale1 As LibreriaBririvex.ctrlEsattiErratiOrizzontale
    Friend WithEvents WinFormResizer1 As FengariSystem.Windows.Forms.WinFormResizer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LblCorretti As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblRipetizioni As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblErrati As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblLista As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents EserciziEseguitiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApriFoglioOpenOfficeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonCancella As System.Windows.Forms.Button
    Friend WithEvents PDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTempo As System.Windows.Forms.ToolStripStatusLabel

End Class
