Imports System.IO
Imports LetturaRapida
Imports Programma = LetturaRapida.My.MyProject
Imports Impostazioni = LetturaRapida.My.MySettings

Public Class TestEsportazione
    <Fact>
    Public Sub IlPdfDegliEserciziHaTitoloIntestazioniEParole()
        Ricomincia()
        ' A random file name in the temp folder avoids clashing with earlier runs.
        Dim Pdf As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".pdf")
        ' PATH is saved so it can be restored right after the failed export.
        Dim Percorso As String = Environment.GetEnvironmentVariable("PATH")
        Esegui(Sub()
                   ' Sequential order makes the first two words of lista4 predictable: finestra,
                   ' then giardino.
                   Impostazioni.Default.OrdineCasuale = False
                   Programma.Forms.FormMenu._Command1_0.PerformClick()
                   Dim Esercizio As FormConScrittura = Programma.Forms.FormConScrittura
                   Esercizio.CommandMostraParola.PerformClick()
                   Scrivi(Esercizio.TextParolaDaScrivere, "finestra")
                   Esercizio.CommandMostraParola.PerformClick()
                   ' "zzz" is a wrong answer to giardino, so the PDF is expected to contain both
                   ' the shown word and the typed answer.
                   Scrivi(Esercizio.TextParolaDaScrivere, "zzz")
                   ' With only the temp folder on PATH the first export cannot find OpenOffice.
                   ' Risposte must then hold exactly that one message.
                   Environment.SetEnvironmentVariable("PATH", Path.GetTempPath())
                   Esercizio.PDFToolStripMenuItem.PerformClick()
                   Environment.SetEnvironmentVariable("PATH", Percorso)
                   Assert.Equal({"Non trovo OpenOffice installato su questo computer"}, Risposte)
                   ' The second export is given Pdf as Risposta and is expected to write the file
                   ' there.
                   Risposta = Pdf
                   Esercizio.PDFToolStripMenuItem.PerformClick()
               End Sub)
        ' pdftotext must be on PATH; the "-" argument sends the extracted text to standard output.
        Dim Lettura As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & Pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Testo As String = Lettura.StandardOutput.ReadToEnd()
        For Each Atteso As String In {"Lettura Rapida", "Ripetizioni", "Errori", "Liv. 4", "finestra", "giardino", "zzz"}
            Assert.Contains(Atteso, Testo)
        Next
    End Sub
End Class
