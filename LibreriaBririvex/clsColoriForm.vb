Imports System.Drawing.Drawing2D

Public Class clsColoriForm
    ''' <summary>
    ''' Paints the form's client area with a horizontal gradient between its BackColor and white.
    ''' Verso 1 puts the BackColor on the left; any other value puts it on the right.
    ''' </summary>
    Public Shared Sub SfumaFormOrizzontale(ByVal Verso As Integer, ByVal QualeForm As Form, ByVal Grafica As Graphics)
        Dim Area As Rectangle = QualeForm.ClientRectangle
        If Area.Width = 0 OrElse Area.Height = 0 Then Exit Sub
        Dim Inizio As Color = QualeForm.BackColor
        Dim Fine As Color = Color.White
        If Verso <> 1 Then
            Inizio = Color.White
            Fine = QualeForm.BackColor
        End If
        Using Pennello As New LinearGradientBrush(Area, Inizio, Fine, LinearGradientMode.Horizontal)
            Grafica.FillRectangle(Pennello, Area)
        End Using
    End Sub
End Class
