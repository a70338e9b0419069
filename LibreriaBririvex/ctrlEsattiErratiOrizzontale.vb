''' <summary>
''' Shows side by side how many answers are right and how many are wrong.
''' </summary>
Public Class ctrlEsattiErratiOrizzontale
    Inherits UserControl

    Private ReadOnly EtichettaEsatti As New Label
    Private ReadOnly EtichettaErrati As New Label
    Private QuantiEsatti As Integer = 0
    Private QuantiErrati As Integer = 0
    Private TestoEsatti As String = "Esatti"
    Private TestoErrati As String = "Errati"
    Private Dimensione As Integer = 10

    Public Sub New()
        ' EtichettaErrati is added first, so it stays at the front of the z-order. WinForms docks
        ' in reverse z-order, so EtichettaEsatti takes the left strip and EtichettaErrati, made
        ' Fill below, takes what remains.
        For Each Etichetta As Label In {EtichettaErrati, EtichettaEsatti}
            Etichetta.TextAlign = ContentAlignment.MiddleCenter
            Etichetta.BackColor = Color.Transparent
            Etichetta.Dock = DockStyle.Left
            Controls.Add(Etichetta)
        Next
        EtichettaErrati.Dock = DockStyle.Fill
        ' Gives the labels their text before any count, for example "Esatti" over "0".
        Aggiorna()
    End Sub

    ''' <summary>
    ''' The getter reads only EtichettaEsatti. The setter keeps both labels the same colour, so
    ''' either label would give the same answer.
    ''' </summary>
    Public Property ColoreEtichette As Color
        Get
            Return EtichettaEsatti.ForeColor
        End Get
        Set(ByVal value As Color)
            EtichettaEsatti.ForeColor = value
            EtichettaErrati.ForeColor = value
        End Set
    End Property

    Public Property DimensioneFont As Integer
        Get
            Return Dimensione
        End Get
        Set(ByVal value As Integer)
            Dimensione = value
            ' The font is built from the control's own font family in bold, and the same Font
            ' object is shared by both labels.
            EtichettaEsatti.Font = New Font(Font.FontFamily, value, FontStyle.Bold)
            EtichettaErrati.Font = EtichettaEsatti.Font
        End Set
    End Property

    Public Property StringaEsatti As String
        Get
            Return TestoEsatti
        End Get
        Set(ByVal value As String)
            TestoEsatti = value
            ' The caption is shown at once, and the counts are kept.
            Aggiorna()
        End Set
    End Property

    Public Property StringaErrati As String
        Get
            Return TestoErrati
        End Get
        Set(ByVal value As String)
            TestoErrati = value
            Aggiorna()
        End Set
    End Property

    Public Sub Esatto()
        QuantiEsatti += 1
        Aggiorna()
    End Sub

    Public Sub Errato()
        QuantiErrati += 1
        Aggiorna()
    End Sub

    Public Sub Azzera()
        QuantiEsatti = 0
        QuantiErrati = 0
        Aggiorna()
    End Sub

    Private Sub Aggiorna()
        ' Each label shows its caption above its count. After two calls to Esatto, the left label
        ' reads "Esatti", a line break, then "2".
        EtichettaEsatti.Text = TestoEsatti & vbNewLine & QuantiEsatti.ToString
        EtichettaErrati.Text = TestoErrati & vbNewLine & QuantiErrati.ToString
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        ' Integer division decides the split. A width of 201 gives the left label 100 pixels, and
        ' the Fill label gets the other 101.
        EtichettaEsatti.Width = Width \ 2
    End Sub
End Class
