Imports System.IO
Imports System.Media
Imports System.Threading

Public Class clsSuoni
    Public Property FileName As String

    ''' <summary>
    ''' Plays the .wav file to its end.
    ''' </summary>
    Public Sub PlaySync()
        Using Lettore As New SoundPlayer(FileName)
            Lettore.Load()
            Dim Riproduzione As New Thread(AddressOf Lettore.PlaySync)
            Riproduzione.IsBackground = True
            Riproduzione.Start()
            ' Where no sound device can be opened, Mono's player never ends: it is stopped once the
            ' sound's own length has passed, and that counts as a failure.
            If Not Riproduzione.Join(DurataMillisecondi() + 500) Then
                Lettore.Stop()
                Throw New IOException("Nessun dispositivo audio per " & FileName)
            End If
        End Using
    End Sub

    Private Function DurataMillisecondi() As Integer
        ' A .wav file's header holds its bytes per second at offset 28, before 44 bytes of header.
        Dim Dati() As Byte = File.ReadAllBytes(FileName)
        Return CInt((Dati.Length - 44) * 1000L / BitConverter.ToInt32(Dati, 28))
    End Function
End Class
