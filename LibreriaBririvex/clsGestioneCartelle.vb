Imports System.IO

Public Class clsGestioneCartelle
    ''' <summary>
    ''' Makes the program's folder, ProgrammiBririvex\NomeProgramma, under the user's documents.
    ''' </summary>
    Public Shared Sub CreaCartelle(ByVal NomeProgramma As String)
        Dim Documenti As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Directory.CreateDirectory(Path.Combine(Documenti, "ProgrammiBririvex", NomeProgramma))
    End Sub
End Class
