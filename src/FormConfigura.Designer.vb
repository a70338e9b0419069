<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfigura
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents mnuEsci As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents CheckMM As System.Windows.Forms.CheckBox
    Public WithEvents HScrollDiminuisciOgniQuanteLivello As System.Windows.Forms.HScrollBar
    Public WithEvents OptionCambiaLivello As System.Windows.Forms.RadioButton
    Public WithEvents OptionNessunCambiamento As System.Windows.Forms.RadioButton
    Public WithEvents HScrollVelocita As System.Windows.Forms.HScrollBar
    Public WithEvents HScrollLivello As System.Windows.Forms.HScrollBar
    Public WithEvents OptionOrdineSequenziale As System.Windows.Forms.RadioButton
    Public WithEvents OptionOrdineCasuale As System.Windows.Forms.RadioButton
    Public WithEvents minuscolo As System.Windows.Forms.RadioButton
    Public WithEvents maiuscolo As System.Windows.Forms.RadioButton
    Public WithEvents corsivo As System.Windows.Forms.RadioButton
    Public WithEvents HScrollAumentaOgniQuanteLivello As System.Windows.Forms.HScrollBar
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents LabelVelocita As System.Windows.Forms.Label
    Public WithEvents LabelLivello As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents CommandSceltaColoreBottoni As System.Windows.Forms.Button
    Public WithEvents CommandSceltaSfondoTesto As System.Windows.Forms.Button
    Public WithEvents CommandSceltaColoreFont As System.Windows.Forms.Button
    Public WithEvents CommandSceltaFont As System.Windows.Forms.Button
    Public WithEvents CommandSceltaColori As System.Windows.Forms.Button
    Public WithEvents CommandVerificaColore As System.Windows.Forms.Button
    Public WithEvents LabelFont1 As System.Windows.Forms.Label
    Public WithEvents LabelFont2 As System.Windows.Forms.Label
    Public WithEvents FramePerSfondo As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents CheckSuoni As System.Windows.Forms.CheckBox
    Friend WithEvents WinFormResizer1 As FengariSystem.Windows.Forms.WinFormResizer
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckUsaPuntatoreGrande As System.Windows.Forms.CheckBox
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConfigura))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuEsci = New System.Windows.Forms.ToolStripMenuItem()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckMM = New System.Windows.Forms.CheckBox()
        Me.HScrollDiminuisciOgniQuanteLivello = New System.Windows.Forms.HScrollBar()
        Me.OptionCambiaLivello = New System.Windows.Forms.RadioButton()
        Me.OptionNessunCambiamento = New System.Windows.Forms.RadioButton()
        Me.HScrollVelocita = New System.Windows.Forms.HScrollBar()
        Me.HScrollLivello = New System.Windows.Forms.HScrollBar()
        Me.OptionOrdineSequenziale = New System.Windows.Forms.RadioButton()
        Me.OptionOrdineCasuale = New System.Windows.Forms.RadioButton()
        Me.minuscolo = New System.Windows.Forms.RadioButton()
        Me.maiuscolo = New System.Windows.Forms.RadioButton()
        Me.corsivo = New System.Windows.Forms.RadioButton()
        Me.HScrollAumentaOgniQuanteLivello = New System.Windows.Forms.HScrollBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelVelocita = New System.Windows.Forms.Label()
        Me.LabelLivello = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.CommandSceltaColoreBottoni = New System.Windows.Forms.Button()
        Me.CommandSceltaSfondoTesto = New System.Windows.Forms.Button()
        Me.CommandSceltaColoreFont = New System.Windows.Forms.Button()
        Me.CommandSceltaFont = New System.Windows.Forms.Button()
        Me.CommandSceltaColori = New System.Windows.Forms.Button()
        Me.FramePerSfondo = New System.Windows.Forms.GroupBox()
        Me.CommandVerificaColore = New System.Windows.Forms.Button()
        Me.LabelFont1 = New System.Windows.Forms.Label()
        Me.LabelFont2 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckSuoni = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.WinFormResizer1 = New FengariSystem.Windows.Forms.WinFormResizer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckUsaPuntatoreGrande = New System.Windows.Forms.CheckBox()
        Me.MainMenu1.SuspendLayout()
        Me.FramePerSfondo.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEsci})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(960, 28)
        Me.MainMenu1.TabIndex = 64
        '
        'mnuEsci
        '
        Me.mnuEsci.Name = "mnuEsci"
        Me.mnuEsci.Size = New System.Drawing.Size(58, 24)
        Me.mnuEsci.Text = "&Menu"
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(187, 523)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(162, 53)
        Me.Command3.TabIndex = 54
        Me.Command3.Text = "Nuova lista"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(187, 582)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(162, 53)
        Me.Command2.TabIndex = 47
        Me.Command2.Text = "Salva"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(366, 65)
        Me.Text1.MaxLength = 0
        Me.Text1.Multiline = True
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text1.Size = New System.Drawing.Size(562, 572)
        Me.Text1.TabIndex = 45
        Me.Text1.Text = "Text1"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(340, 197)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckMM
        '
        Me.CheckMM.BackColor = System.Drawing.Color.Transparent
        Me.CheckMM.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMM.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMM.Location = New System.Drawing.Point(40, 541)
        Me.CheckMM.Name = "CheckMM"
        Me.CheckMM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMM.Size = New System.Drawing.Size(600, 22)
        Me.CheckMM.TabIndex = 48
        Me.CheckMM.Text = "Verifica la corrispondenza maiuscolo - minuscolo"
        Me.CheckMM.UseVisualStyleBackColor = False
        '
        'HScrollDiminuisciOgniQuanteLivello
        '
        Me.HScrollDiminuisciOgniQuanteLivello.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScrollDiminuisciOgniQuanteLivello.LargeChange = 1
        Me.HScrollDiminuisciOgniQuanteLivello.Location = New System.Drawing.Point(421, 100)
        Me.HScrollDiminuisciOgniQuanteLivello.Maximum = 20
        Me.HScrollDiminuisciOgniQuanteLivello.Minimum = 3
        Me.HScrollDiminuisciOgniQuanteLivello.Name = "HScrollDiminuisciOgniQuanteLivello"
        Me.HScrollDiminuisciOgniQuanteLivello.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScrollDiminuisciOgniQuanteLivello.Size = New System.Drawing.Size(436, 20)
        Me.HScrollDiminuisciOgniQuanteLivello.TabIndex = 32
        Me.HScrollDiminuisciOgniQuanteLivello.TabStop = True
        Me.HScrollDiminuisciOgniQuanteLivello.Value = 3
        '
        'OptionCambiaLivello
        '
        Me.OptionCambiaLivello.BackColor = System.Drawing.Color.Transparent
        Me.OptionCambiaLivello.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionCambiaLivello.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCambiaLivello.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCambiaLivello.Location = New System.Drawing.Point(14, 85)
        Me.OptionCambiaLivello.Name = "OptionCambiaLivello"
        Me.OptionCambiaLivello.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionCambiaLivello.Size = New System.Drawing.Size(342, 37)
        Me.OptionCambiaLivello.TabIndex = 30
        Me.OptionCambiaLivello.TabStop = True
        Me.OptionCambiaLivello.Text = "cambia automaticamente livello"
        Me.OptionCambiaLivello.UseVisualStyleBackColor = False
        '
        'OptionNessunCambiamento
        '
        Me.OptionNessunCambiamento.BackColor = System.Drawing.Color.Transparent
        Me.OptionNessunCambiamento.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionNessunCambiamento.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionNessunCambiamento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionNessunCambiamento.Location = New System.Drawing.Point(14, 20)
        Me.OptionNessunCambiamento.Name = "OptionNessunCambiamento"
        Me.OptionNessunCambiamento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionNessunCambiamento.Size = New System.Drawing.Size(342, 37)
        Me.OptionNessunCambiamento.TabIndex = 28
        Me.OptionNessunCambiamento.TabStop = True
        Me.OptionNessunCambiamento.Text = "nessun cambiamento automatico"
        Me.OptionNessunCambiamento.UseVisualStyleBackColor = False
        '
        'HScrollVelocita
        '
        Me.HScrollVelocita.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScrollVelocita.LargeChange = 1
        Me.HScrollVelocita.Location = New System.Drawing.Point(353, 378)
        Me.HScrollVelocita.Maximum = 150
        Me.HScrollVelocita.Minimum = 1
        Me.HScrollVelocita.Name = "HScrollVelocita"
        Me.HScrollVelocita.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScrollVelocita.Size = New System.Drawing.Size(540, 20)
        Me.HScrollVelocita.TabIndex = 24
        Me.HScrollVelocita.TabStop = True
        Me.HScrollVelocita.Value = 15
        '
        'HScrollLivello
        '
        Me.HScrollLivello.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScrollLivello.LargeChange = 1
        Me.HScrollLivello.Location = New System.Drawing.Point(381, 35)
        Me.HScrollLivello.Maximum = 10
        Me.HScrollLivello.Minimum = 1
        Me.HScrollLivello.Name = "HScrollLivello"
        Me.HScrollLivello.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScrollLivello.Size = New System.Drawing.Size(512, 20)
        Me.HScrollLivello.TabIndex = 23
        Me.HScrollLivello.TabStop = True
        Me.HScrollLivello.Value = 1
        '
        'OptionOrdineSequenziale
        '
        Me.OptionOrdineSequenziale.BackColor = System.Drawing.Color.Transparent
        Me.OptionOrdineSequenziale.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionOrdineSequenziale.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionOrdineSequenziale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionOrdineSequenziale.Location = New System.Drawing.Point(17, 15)
        Me.OptionOrdineSequenziale.Name = "OptionOrdineSequenziale"
        Me.OptionOrdineSequenziale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionOrdineSequenziale.Size = New System.Drawing.Size(312, 42)
        Me.OptionOrdineSequenziale.TabIndex = 22
        Me.OptionOrdineSequenziale.TabStop = True
        Me.OptionOrdineSequenziale.Text = "Parole in ordine sequenziale"
        Me.OptionOrdineSequenziale.UseVisualStyleBackColor = False
        '
        'OptionOrdineCasuale
        '
        Me.OptionOrdineCasuale.BackColor = System.Drawing.Color.Transparent
        Me.OptionOrdineCasuale.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionOrdineCasuale.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionOrdineCasuale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionOrdineCasuale.Location = New System.Drawing.Point(17, 56)
        Me.OptionOrdineCasuale.Name = "OptionOrdineCasuale"
        Me.OptionOrdineCasuale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionOrdineCasuale.Size = New System.Drawing.Size(285, 42)
        Me.OptionOrdineCasuale.TabIndex = 21
        Me.OptionOrdineCasuale.TabStop = True
        Me.OptionOrdineCasuale.Text = "Parole in ordine casuale"
        Me.OptionOrdineCasuale.UseVisualStyleBackColor = False
        '
        'minuscolo
        '
        Me.minuscolo.BackColor = System.Drawing.Color.Transparent
        Me.minuscolo.Cursor = System.Windows.Forms.Cursors.Default
        Me.minuscolo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minuscolo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.minuscolo.Location = New System.Drawing.Point(12, 65)
        Me.minuscolo.Name = "minuscolo"
        Me.minuscolo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.minuscolo.Size = New System.Drawing.Size(167, 38)
        Me.minuscolo.TabIndex = 16
        Me.minuscolo.TabStop = True
        Me.minuscolo.Text = "minuscolo"
        Me.minuscolo.UseVisualStyleBackColor = False
        '
        'maiuscolo
        '
        Me.maiuscolo.BackColor = System.Drawing.Color.Transparent
        Me.maiuscolo.Cursor = System.Windows.Forms.Cursors.Default
        Me.maiuscolo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maiuscolo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.maiuscolo.Location = New System.Drawing.Point(12, 25)
        Me.maiuscolo.Name = "maiuscolo"
        Me.maiuscolo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.maiuscolo.Size = New System.Drawing.Size(159, 32)
        Me.maiuscolo.TabIndex = 15
        Me.maiuscolo.TabStop = True
        Me.maiuscolo.Text = "MAIUSCOLO"
        Me.maiuscolo.UseVisualStyleBackColor = False
        '
        'corsivo
        '
        Me.corsivo.BackColor = System.Drawing.Color.Transparent
        Me.corsivo.Cursor = System.Windows.Forms.Cursors.Default
        Me.corsivo.Font = New System.Drawing.Font("Indis1", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.corsivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.corsivo.Location = New System.Drawing.Point(12, 109)
        Me.corsivo.Name = "corsivo"
        Me.corsivo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.corsivo.Size = New System.Drawing.Size(159, 46)
        Me.corsivo.TabIndex = 14
        Me.corsivo.TabStop = True
        Me.corsivo.Text = "corsivo"
        Me.corsivo.UseVisualStyleBackColor = False
        '
        'HScrollAumentaOgniQuanteLivello
        '
        Me.HScrollAumentaOgniQuanteLivello.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScrollAumentaOgniQuanteLivello.LargeChange = 1
        Me.HScrollAumentaOgniQuanteLivello.Location = New System.Drawing.Point(421, 35)
        Me.HScrollAumentaOgniQuanteLivello.Maximum = 20
        Me.HScrollAumentaOgniQuanteLivello.Minimum = 3
        Me.HScrollAumentaOgniQuanteLivello.Name = "HScrollAumentaOgniQuanteLivello"
        Me.HScrollAumentaOgniQuanteLivello.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScrollAumentaOgniQuanteLivello.Size = New System.Drawing.Size(436, 20)
        Me.HScrollAumentaOgniQuanteLivello.TabIndex = 33
        Me.HScrollAumentaOgniQuanteLivello.TabStop = True
        Me.HScrollAumentaOgniQuanteLivello.Value = 3
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(418, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(352, 22)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Label6"
        '
        'LabelVelocita
        '
        Me.LabelVelocita.BackColor = System.Drawing.Color.Transparent
        Me.LabelVelocita.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelVelocita.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVelocita.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelVelocita.Location = New System.Drawing.Point(349, 346)
        Me.LabelVelocita.Name = "LabelVelocita"
        Me.LabelVelocita.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelVelocita.Size = New System.Drawing.Size(536, 32)
        Me.LabelVelocita.TabIndex = 26
        Me.LabelVelocita.Text = "Label2"
        Me.LabelVelocita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelLivello
        '
        Me.LabelLivello.BackColor = System.Drawing.Color.Transparent
        Me.LabelLivello.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelLivello.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLivello.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelLivello.Location = New System.Drawing.Point(377, 15)
        Me.LabelLivello.Name = "LabelLivello"
        Me.LabelLivello.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelLivello.Size = New System.Drawing.Size(362, 20)
        Me.LabelLivello.TabIndex = 25
        Me.LabelLivello.Text = "LabelLivello"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(418, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(352, 22)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Label5"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(605, 428)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(242, 62)
        Me.Command1.TabIndex = 42
        Me.Command1.Text = "Colore font lettura"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'CommandSceltaColoreBottoni
        '
        Me.CommandSceltaColoreBottoni.BackColor = System.Drawing.SystemColors.Control
        Me.CommandSceltaColoreBottoni.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandSceltaColoreBottoni.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandSceltaColoreBottoni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandSceltaColoreBottoni.Location = New System.Drawing.Point(105, 508)
        Me.CommandSceltaColoreBottoni.Name = "CommandSceltaColoreBottoni"
        Me.CommandSceltaColoreBottoni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandSceltaColoreBottoni.Size = New System.Drawing.Size(242, 62)
        Me.CommandSceltaColoreBottoni.TabIndex = 40
        Me.CommandSceltaColoreBottoni.Text = "Colore pulsanti"
        Me.CommandSceltaColoreBottoni.UseVisualStyleBackColor = False
        '
        'CommandSceltaSfondoTesto
        '
        Me.CommandSceltaSfondoTesto.BackColor = System.Drawing.SystemColors.Control
        Me.CommandSceltaSfondoTesto.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandSceltaSfondoTesto.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandSceltaSfondoTesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandSceltaSfondoTesto.Location = New System.Drawing.Point(605, 508)
        Me.CommandSceltaSfondoTesto.Name = "CommandSceltaSfondoTesto"
        Me.CommandSceltaSfondoTesto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandSceltaSfondoTesto.Size = New System.Drawing.Size(242, 62)
        Me.CommandSceltaSfondoTesto.TabIndex = 39
        Me.CommandSceltaSfondoTesto.Text = "Colore sfondo testo"
        Me.CommandSceltaSfondoTesto.UseVisualStyleBackColor = False
        '
        'CommandSceltaColoreFont
        '
        Me.CommandSceltaColoreFont.BackColor = System.Drawing.SystemColors.Control
        Me.CommandSceltaColoreFont.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandSceltaColoreFont.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandSceltaColoreFont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandSceltaColoreFont.Location = New System.Drawing.Point(355, 428)
        Me.CommandSceltaColoreFont.Name = "CommandSceltaColoreFont"
        Me.CommandSceltaColoreFont.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandSceltaColoreFont.Size = New System.Drawing.Size(242, 62)
        Me.CommandSceltaColoreFont.TabIndex = 38
        Me.CommandSceltaColoreFont.Text = "Colore font scrittura"
        Me.CommandSceltaColoreFont.UseVisualStyleBackColor = False
        '
        'CommandSceltaFont
        '
        Me.CommandSceltaFont.BackColor = System.Drawing.SystemColors.Control
        Me.CommandSceltaFont.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandSceltaFont.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandSceltaFont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandSceltaFont.Location = New System.Drawing.Point(105, 428)
        Me.CommandSceltaFont.Name = "CommandSceltaFont"
        Me.CommandSceltaFont.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandSceltaFont.Size = New System.Drawing.Size(242, 62)
        Me.CommandSceltaFont.TabIndex = 37
        Me.CommandSceltaFont.Text = "Font"
        Me.CommandSceltaFont.UseVisualStyleBackColor = False
        '
        'CommandSceltaColori
        '
        Me.CommandSceltaColori.BackColor = System.Drawing.SystemColors.Control
        Me.CommandSceltaColori.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandSceltaColori.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandSceltaColori.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandSceltaColori.Location = New System.Drawing.Point(355, 508)
        Me.CommandSceltaColori.Name = "CommandSceltaColori"
        Me.CommandSceltaColori.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandSceltaColori.Size = New System.Drawing.Size(242, 62)
        Me.CommandSceltaColori.TabIndex = 36
        Me.CommandSceltaColori.Text = "Colore sfondo"
        Me.CommandSceltaColori.UseVisualStyleBackColor = False
        '
        'FramePerSfondo
        '
        Me.FramePerSfondo.BackColor = System.Drawing.SystemColors.Control
        Me.FramePerSfondo.Controls.Add(Me.CommandVerificaColore)
        Me.FramePerSfondo.Controls.Add(Me.LabelFont1)
        Me.FramePerSfondo.Controls.Add(Me.LabelFont2)
        Me.FramePerSfondo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FramePerSfondo.Location = New System.Drawing.Point(100, 3)
        Me.FramePerSfondo.Name = "FramePerSfondo"
        Me.FramePerSfondo.Padding = New System.Windows.Forms.Padding(0)
        Me.FramePerSfondo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FramePerSfondo.Size = New System.Drawing.Size(752, 372)
        Me.FramePerSfondo.TabIndex = 17
        Me.FramePerSfondo.TabStop = False
        '
        'CommandVerificaColore
        '
        Me.CommandVerificaColore.BackColor = System.Drawing.SystemColors.Control
        Me.CommandVerificaColore.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandVerificaColore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandVerificaColore.Location = New System.Drawing.Point(300, 320)
        Me.CommandVerificaColore.Name = "CommandVerificaColore"
        Me.CommandVerificaColore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandVerificaColore.Size = New System.Drawing.Size(192, 42)
        Me.CommandVerificaColore.TabIndex = 49
        Me.CommandVerificaColore.UseVisualStyleBackColor = False
        '
        'LabelFont1
        '
        Me.LabelFont1.BackColor = System.Drawing.Color.Transparent
        Me.LabelFont1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelFont1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFont1.Location = New System.Drawing.Point(30, 30)
        Me.LabelFont1.Name = "LabelFont1"
        Me.LabelFont1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelFont1.Size = New System.Drawing.Size(692, 132)
        Me.LabelFont1.TabIndex = 41
        Me.LabelFont1.Text = "Esempio di font e colore del testo da leggere"
        Me.LabelFont1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelFont2
        '
        Me.LabelFont2.BackColor = System.Drawing.Color.White
        Me.LabelFont2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelFont2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFont2.Location = New System.Drawing.Point(30, 180)
        Me.LabelFont2.Name = "LabelFont2"
        Me.LabelFont2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelFont2.Size = New System.Drawing.Size(692, 132)
        Me.LabelFont2.TabIndex = 18
        Me.LabelFont2.Text = "Esempio di font e colore del testo da scrivere"
        Me.LabelFont2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(960, 692)
        Me.TabControl1.TabIndex = 65
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.CheckSuoni)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.OptionOrdineCasuale)
        Me.TabPage1.Controls.Add(Me.OptionOrdineSequenziale)
        Me.TabPage1.Controls.Add(Me.LabelLivello)
        Me.TabPage1.Controls.Add(Me.CheckMM)
        Me.TabPage1.Controls.Add(Me.HScrollVelocita)
        Me.TabPage1.Controls.Add(Me.HScrollLivello)
        Me.TabPage1.Controls.Add(Me.LabelVelocita)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(952, 659)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Scelte didattiche"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(378, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(504, 95)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Label2"
        '
        'CheckSuoni
        '
        Me.CheckSuoni.BackColor = System.Drawing.Color.Transparent
        Me.CheckSuoni.Checked = True
        Me.CheckSuoni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckSuoni.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckSuoni.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSuoni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckSuoni.Location = New System.Drawing.Point(40, 591)
        Me.CheckSuoni.Name = "CheckSuoni"
        Me.CheckSuoni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckSuoni.Size = New System.Drawing.Size(600, 22)
        Me.CheckSuoni.TabIndex = 55
        Me.CheckSuoni.Text = "Utilizza suoni di rinforzo"
        Me.CheckSuoni.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.corsivo)
        Me.Panel2.Controls.Add(Me.minuscolo)
        Me.Panel2.Controls.Add(Me.maiuscolo)
        Me.Panel2.Location = New System.Drawing.Point(26, 319)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(227, 179)
        Me.Panel2.TabIndex = 54
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.OptionCambiaLivello)
        Me.Panel1.Controls.Add(Me.OptionNessunCambiamento)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.HScrollAumentaOgniQuanteLivello)
        Me.Panel1.Controls.Add(Me.HScrollDiminuisciOgniQuanteLivello)
        Me.Panel1.Location = New System.Drawing.Point(26, 154)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(867, 145)
        Me.Panel1.TabIndex = 53
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Command1)
        Me.TabPage3.Controls.Add(Me.FramePerSfondo)
        Me.TabPage3.Controls.Add(Me.CommandSceltaColoreBottoni)
        Me.TabPage3.Controls.Add(Me.CommandSceltaFont)
        Me.TabPage3.Controls.Add(Me.CommandSceltaSfondoTesto)
        Me.TabPage3.Controls.Add(Me.CommandSceltaColori)
        Me.TabPage3.Controls.Add(Me.CommandSceltaColoreFont)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(952, 659)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Font e colori"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Controls.Add(Me.ListBox1)
        Me.TabPage4.Controls.Add(Me.Text1)
        Me.TabPage4.Controls.Add(Me.Command3)
        Me.TabPage4.Controls.Add(Me.Command2)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(952, 659)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Liste di parole"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(366, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(562, 45)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(13, 523)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(162, 53)
        Me.Button1.TabIndex = 56
        Me.Button1.Text = "Apri lista"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(13, 17)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(336, 204)
        Me.ListBox1.TabIndex = 55
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CheckUsaPuntatoreGrande)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(952, 659)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Modalità di input"
        Me.TabPage2.UseVisualStyleBackColor = True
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(65, 266)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(430, 60)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Il software è interamente utilizzabile da tastiera," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "quindi utili" & _
    "zabile con tastiere esterne, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "anche a scansione"
        '
        'CheckUsaPuntatoreGrande
        '
        Me.CheckUsaPuntatoreGrande.AutoSize = True
        Me.CheckUsaPuntatoreGrande.Location = New System.Drawing.Point(69, 76)
        Me.CheckUsaPuntatoreGrande.Name = "CheckUsaPuntatoreGrande"
        Me.CheckUsaPuntatoreGrande.Size = New System.Drawing.Size(494, 24)
        Me.CheckUsaPuntatoreGrande.TabIndex = 1
        Me.CheckUsaPuntatoreGrande.Text = "Permetti al software di utilizzare un puntatore grande"
        Me.CheckUsaPuntatoreGrande.UseVisualStyleBackColor = True
        '
        'FormConfigura
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(960, 720)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 27)
        Me.Name = "FormConfigura"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.FramePerSfondo.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
