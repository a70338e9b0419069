' Stand-in for the third-party layout component FengariSystem.Windows.Forms.WinFormResizer,
' which no registry serves: only the members that the program's designer files call.
' It scales the Target form's controls (bounds and font sizes) from the client size the form had
' at EndInit to its current one.
Imports System.ComponentModel

Public Enum ImageLayoutStyles
    Zoom = 64
End Enum

Public Class ExtendedBackgroundProperties
    Public Property ImageLayoutStyle As ImageLayoutStyles
End Class

Public Class WinFormResizer
    Inherits Component
    Implements ISupportInitialize

    Private ReadOnly LimitiOriginali As New Dictionary(Of Control, Rectangle)
    Private DimensioneOriginale As Size
    Private RapportoCaratteri As Single = 1
    Private WithEvents Modulo As Form

    Public Property Name As String
    Public Property MaintainAspectRatio As Boolean
    Public Property ReferenceDpi As Integer
    Public Property ReferenceWidth As Integer
    Public Property ReferenceHeight As Integer
    Public Property SaveTargetBounds As Boolean

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Property Target As Form
        Get
            Return Modulo
        End Get
        Set(ByVal value As Form)
            Modulo = value
        End Set
    End Property

    Public Sub SetExtendedBackground(ByVal controllo As Control, ByVal proprieta As ExtendedBackgroundProperties)
        If proprieta.ImageLayoutStyle = ImageLayoutStyles.Zoom Then controllo.BackgroundImageLayout = ImageLayout.Zoom
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        If Modulo Is Nothing Then Exit Sub
        DimensioneOriginale = Modulo.ClientSize
        RegistraControlli(Modulo)
    End Sub

    Private Sub RegistraControlli(ByVal contenitore As Control)
        For Each controllo As Control In contenitore.Controls
            LimitiOriginali(controllo) = controllo.Bounds
            RegistraControlli(controllo)
        Next
    End Sub

    Private Sub Modulo_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Modulo.Resize
        Dim nuova As Size = Modulo.ClientSize
        If DimensioneOriginale.Width = 0 OrElse DimensioneOriginale.Height = 0 OrElse nuova.Width = 0 OrElse nuova.Height = 0 Then Exit Sub
        Dim rx As Single = CSng(nuova.Width / DimensioneOriginale.Width)
        Dim ry As Single = CSng(nuova.Height / DimensioneOriginale.Height)
        If MaintainAspectRatio Then
            rx = Math.Min(rx, ry)
            ry = rx
        End If
        Dim rapporto As Single = Math.Min(rx, ry)
        Dim fattore As Single = rapporto / RapportoCaratteri
        RapportoCaratteri = rapporto
        ' Only controls with a font of their own are scaled: the others take the one of their parent.
        Dim conCarattere As New List(Of Control)
        For Each controllo As Control In LimitiOriginali.Keys
            If Not ReferenceEquals(controllo.Font, controllo.Parent.Font) Then conCarattere.Add(controllo)
        Next
        Modulo.SuspendLayout()
        If fattore <> 1 Then
            Modulo.Font = Scala(Modulo.Font, fattore)
            For Each controllo As Control In conCarattere
                controllo.Font = Scala(controllo.Font, fattore)
            Next
        End If
        For Each coppia As KeyValuePair(Of Control, Rectangle) In LimitiOriginali
            Dim r As Rectangle = coppia.Value
            coppia.Key.Bounds = New Rectangle(CInt(r.X * rx), CInt(r.Y * ry), CInt(r.Width * rx), CInt(r.Height * ry))
        Next
        Modulo.ResumeLayout()
    End Sub

    Private Shared Function Scala(ByVal carattere As Font, ByVal fattore As Single) As Font
        Return New Font(carattere.FontFamily, carattere.Size * fattore, carattere.Style, carattere.Unit)
    End Function
End Class
