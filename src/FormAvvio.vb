' Startup form. Loading prepares the program folders and, only when the lists folder is absent,
' copies the bundled texts into it; showing then gathers every "lista*.txt" name from that folder
' and its subfolders into ElencoListe, and the button opens FormMenu and closes this form.
Imports LibreriaBririvex
Imports System.IO
Friend Class FormAvvio
    Inherits System.Windows.Forms.Form
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        clsColoriForm.SfumaFormOrizzontale(1, Me, e.Graphics)
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        FormMenu.Show()
        Me.Close()
    End Sub

    Private Sub FormAvvio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImpostaForm(Me)
        clsGestioneCartelle.CreaCartelle("LetturaRapida")
        If Not Directory.Exists(CartellaListe) Then
            Try
                CopiaCartellaEContenuto(My.Application.Info.DirectoryPath & "\TestiLetturaRapida\", CartellaListe)
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub FormAvvio_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim DirInfo As DirectoryInfo = New DirectoryInfo(CartellaListe)
        Dim Fi As FileInfo
        For Each Fi In DirInfo.GetFiles("lista*.txt", SearchOption.AllDirectories)
            ' The counter rises before storing, so names fill from index 1; "lista3.txt" loses its
            ' last four characters and becomes "lista3".
            QuantiLivelli += 1
            ElencoListe(QuantiLivelli) = Mid(Fi.Name, 1, Fi.Name.Length - 4)
        Next
        ' Keeps only indices 0 through QuantiLivelli.
        ReDim Preserve ElencoListe(QuantiLivelli) ' elimina eventuali elementi extra
        ' Shorter names come first, then text order, so "lista2" comes before "lista10".
        Array.Sort(ElencoListe, AddressOf ConfrontaNomiListe)
    End Sub
End Class
