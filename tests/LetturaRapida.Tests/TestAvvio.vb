Imports System.IO
Imports LetturaRapida

Public Class TestAvvio
    <Fact>
    Public Sub AvvioCopiaEIndicizzaLeListeEApreIlMenu()
        Avvia()
        Dim Cartella As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "ProgrammiBririvex", "LetturaRapida", "Liste")
        Assert.True(File.Exists(Path.Combine(Cartella, "lista4.txt")))
        ' ListeAllAvvio is the copy of ElencoListe that Avvia takes before the menu opens. Index 0
        ' is expected to be Nothing, so level n's list sits at index n.
        Assert.Equal({Nothing, "lista1", "lista2", "lista3", "lista4", "lista5", "lista6"}, ListeAllAvvio)
        Assert.True(MenuDopoAvvio)
    End Sub
End Class
