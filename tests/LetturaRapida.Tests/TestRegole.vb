Imports System.IO
Imports LetturaRapida
Imports Programma = LetturaRapida.My.MyProject
Imports Impostazioni = LetturaRapida.My.MySettings

Public Class TestRegole
    ''' <summary>
    ''' Opens the writing exercise through Leggi and returns the form, so later Esegui blocks in the
    ''' same test can drive it.
    ''' </summary>
    Private Shared Function ApriCopia() As FormConScrittura
        Return Leggi(Function()
                         Programma.Forms.FormMenu._Command1_0.PerformClick()
                         Return Programma.Forms.FormConScrittura
                     End Function)
    End Function

    ''' <summary>
    ''' Each round shows a new word and types exactly the label text, so every round counts as one
    ''' right answer.
    ''' </summary>
    Private Shared Sub Giuste(ByVal Esercizio As FormConScrittura, ByVal Quante As Integer)
        For i As Integer = 1 To Quante
            Esercizio.CommandMostraParola.PerformClick()
            Scrivi(Esercizio.TextParolaDaScrivere, Esercizio.LabelParolaDaLeggere.Text)
        Next
    End Sub

    ''' <summary>
    ''' No new word is shown, and each answer differs ("sbagliata1", "sbagliata2"...). As the first
    ''' test shows, an identical wrong answer repeated is counted only once.
    ''' </summary>
    Private Shared Sub Sbagliate(ByVal Esercizio As FormConScrittura, ByVal Quante As Integer)
        For i As Integer = 1 To Quante
            Scrivi(Esercizio.TextParolaDaScrivere, "sbagliata" & i)
        Next
    End Sub

    <Fact>
    Public Sub LaRispostaSegueLaRegolaDelleMaiuscoleSenzaSpaziEUnErroreContaUnaVolta()
        Ricomincia()
        ' With sequential order the words of lista4 come as finestra, giardino, bambino.
        Impostazioni.Default.OrdineCasuale = False
        Dim Esercizio As FormConScrittura = ApriCopia()
        Esegui(Sub()
                   Esercizio.CommandMostraParola.PerformClick()
                   ' Case matching starts off, so the upper-case "FINESTRA" counts as right.
                   Scrivi(Esercizio.TextParolaDaScrivere, "FINESTRA")
                   Assert.StartsWith("Corretti: 1 ", Esercizio.LblCorretti.Text)
                   Impostazioni.Default.CorrispondenzaMM = True
                   Esercizio.CommandMostraParola.PerformClick()
                   Scrivi(Esercizio.TextParolaDaScrivere, "GIARDINO")
                   ' With case matching on, "GIARDINO" is wrong, and typing it a second time
                   ' leaves the error count at 1.
                   Scrivi(Esercizio.TextParolaDaScrivere, "GIARDINO")
                   Assert.StartsWith("Non corretti: 1 ", Esercizio.lblErrati.Text)
                   ' Surrounding spaces are ignored: "  giardino " is accepted as the second right
                   ' answer.
                   Scrivi(Esercizio.TextParolaDaScrivere, "  giardino ")
                   Assert.StartsWith("Corretti: 2 ", Esercizio.LblCorretti.Text)
                   ' With UsaMaiuscolo on, upper-case "BAMBINO" counts as right even while case
                   ' matching is still on.
                   Impostazioni.Default.UsaMaiuscolo = True
                   Esercizio.CommandMostraParola.PerformClick()
                   Scrivi(Esercizio.TextParolaDaScrivere, "BAMBINO")
                   Assert.StartsWith("Corretti: 3 ", Esercizio.LblCorretti.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub IlLivelloSaleEScendeDopoLeSoglieESiFermaAgliEstremi()
        Ricomincia()
        ' Both thresholds are 3, so three right answers go up one level and three wrong ones go
        ' down one.
        Impostazioni.Default.AumentaOgniQuanteLivello = 3
        Impostazioni.Default.DiminuisciOgniQuanteLivello = 3
        Dim Esercizio As FormConScrittura = ApriCopia()
        Esegui(Sub()
                   Giuste(Esercizio, 3)
                   ' Three right answers move from the starting level 4 to level 5, and the list
                   ' label switches to lista5.
                   Assert.Equal(5, Impostazioni.Default.LivelloScelto)
                   Assert.StartsWith("lista in uso : lista5 ", Esercizio.lblLista.Text)
                   Sbagliate(Esercizio, 3)
                   Assert.Equal(4, Impostazioni.Default.LivelloScelto)
                   ' At the top level there is no higher list, so three right answers turn
                   ' CambioLivello off and the level stays the same.
                   Impostazioni.Default.LivelloScelto = QuantiLivelli
                   Giuste(Esercizio, 3)
                   Assert.False(Impostazioni.Default.CambioLivello)
                   Assert.Equal(QuantiLivelli, Impostazioni.Default.LivelloScelto)
                   ' Level changes are re-enabled, and the level set to 1, to check the same stop
                   ' at the bottom end.
                   Impostazioni.Default.CambioLivello = True
                   Impostazioni.Default.LivelloScelto = 1
                   Sbagliate(Esercizio, 3)
                   Assert.False(Impostazioni.Default.CambioLivello)
                   Assert.Equal(1, Impostazioni.Default.LivelloScelto)
               End Sub)
        ' The four messages must appear in this order and with this exact text, including the two
        ' spaces before the number.
        Assert.Equal({"Il livello ora è impostato a  5", "Il livello ora è impostato a  4",
                      "Non vi sono più livelli successivi. Il passaggio di livello viene disabilitato.",
                      "Non vi sono più livelli precedenti. Il passaggio di livello viene disabilitato."}, Risposte)
    End Sub

    <Fact>
    Public Sub InSoloLetturaIlLivelloSaleConAvantiEScendeConC()
        Ricomincia()
        Impostazioni.Default.AumentaOgniQuanteLivello = 3
        Impostazioni.Default.DiminuisciOgniQuanteLivello = 3
        Esegui(Sub()
                   Programma.Forms.FormMenu.Button1.PerformClick()
                   Dim Esercizio As FormSoloLettura = Programma.Forms.FormSoloLettura
                   ' Each of the three rounds shows a word and confirms it with Avanti, counting
                   ' three right answers.
                   For i As Integer = 1 To 3
                       Esercizio.CommandMostraParola.PerformClick()
                       Esercizio.PulsanteAvanti.PerformClick()
                   Next
                   Assert.Equal(5, Impostazioni.Default.LivelloScelto)
                   Assert.StartsWith("lista in uso : lista5 ", Esercizio.lblLista.Text)
                   ' One word is shown, then ButtonCancella is pressed three times on it; that
                   ' counts three errors and goes back to level 4.
                   Esercizio.CommandMostraParola.PerformClick()
                   For i As Integer = 1 To 3
                       Esercizio.ButtonCancella.PerformClick()
                   Next
                   Assert.Equal(4, Impostazioni.Default.LivelloScelto)
               End Sub)
    End Sub

    <Fact>
    Public Sub LeListeSaltanoLeRigheVuoteEInOrdineSequenzialeRicominciano()
        Ricomincia()
        ' Blank and whitespace-only lines are mixed in; only the five real words should ever be
        ' shown.
        File.WriteAllText(CartellaListe & "lista1.txt", String.Join(vbCrLf, {"uno", "", "   ", "due", "tre", "quattro", "cinque"}))
        Impostazioni.Default.LivelloScelto = 2
        Impostazioni.Default.OrdineCasuale = False
        Impostazioni.Default.DiminuisciOgniQuanteLivello = 3
        Dim Esercizio As FormConScrittura = ApriCopia()
        Dim Parole As New List(Of String)
        Esegui(Sub()
                   ' Past the fifth word of lista2, three errors go down to the five words of lista1.
                   For i As Integer = 1 To 6
                       Esercizio.GeneraEsercizio()
                   Next
                   ' Three errors drop from level 2 to level 1, so the next words come from the
                   ' rewritten lista1.
                   Sbagliate(Esercizio, 3)
                   ' Six words from a five-word list: the sixth shows that the list starts again
                   ' at "uno".
                   For i As Integer = 1 To 6
                       Esercizio.GeneraEsercizio()
                       Parole.Add(Esercizio.LabelParolaDaLeggere.Text)
                   Next
                   Esercizio.mnuEsci.PerformClick()
                   ' The level is reset to 2 so the read-only exercise also drops to lista1 after
                   ' three errors.
                   Impostazioni.Default.LivelloScelto = 2
                   Programma.Forms.FormMenu.Button1.PerformClick()
                   Dim Lettura As FormSoloLettura = Programma.Forms.FormSoloLettura
                   For i As Integer = 1 To 6
                       Lettura.GeneraEsercizio()
                   Next
                   For i As Integer = 1 To 3
                       Lettura.ButtonCancella.PerformClick()
                   Next
                   ' The first word shown after the drop is "uno" again, the start of the new
                   ' list.
                   Lettura.CommandMostraParola.PerformClick()
                   Parole.Add(Lettura.LabelParolaDaLeggere.Text)
                   Lettura.mnuEsci.PerformClick()
                   Programma.Forms.FormMenu.mnuConfig.PerformClick()
               End Sub)
        Assert.Equal({"uno", "due", "tre", "quattro", "cinque", "uno", "uno"}, Parole)
        Attendi(200)
        ' After the pause, the settings form is expected to list the first three non-blank words
        ' of lista1, each followed by a newline.
        Assert.Equal("uno" & vbNewLine & "due" & vbNewLine & "tre" & vbNewLine, Leggi(Function() Programma.Forms.FormConfigura.Label2.Text))
    End Sub
End Class
