Imports System.IO
Imports LetturaRapida
Imports Programma = LetturaRapida.My.MyProject
Imports Impostazioni = LetturaRapida.My.MySettings

Public Class TestEsercizi
    ''' <summary>
    ''' Flattens the counter control into one line. It takes each child's text, turns newlines into
    ''' spaces, and joins the texts with single spaces in the reverse of the Controls order. The
    ''' asserts in this class compare against that form, for example "Esatti 1 Errati 1".
    ''' </summary>
    Private Shared Function Conteggi(ByVal Contatore As Control) As String
        Return String.Join(" ", Contatore.Controls.Cast(Of Control).Reverse().Select(Function(c) c.Text.Replace(vbNewLine, " ")))
    End Function

    ''' <summary>
    ''' After one right answer, one repeat and one wrong answer, the status bar and the counters
    ''' say so, and "Azzera conteggio" clears the counters.
    ''' </summary>
    Private Shared Sub UnaPerTipoPoiAzzera(ByVal Barra As StatusStrip, ByVal Contatore As Control, ByVal Azzera As ToolStripItem)
        ' The trailing space in each expected prefix keeps a count such as 10 or 11 from passing
        ' as 1.
        Assert.StartsWith("Corretti: 1 ", Barra.Items("LblCorretti").Text)
        Assert.StartsWith("Ripetizioni: 1 ", Barra.Items("LblRipetizioni").Text)
        Assert.StartsWith("Non corretti: 1 ", Barra.Items("lblErrati").Text)
        Assert.Equal("Esatti 1 Errati 1", Conteggi(Contatore))
        ' Only the counter control is checked after the reset; the status bar labels are not
        ' asserted again.
        Azzera.PerformClick()
        Assert.Equal("Esatti 0 Errati 0", Conteggi(Contatore))
    End Sub

    <Fact>
    Public Sub CopiaDelTestoContaGiusteSbagliateERipetizioni()
        ' Every test in these files calls Ricomincia first, before touching any form or setting.
        Ricomincia()
        ' Declared outside the lambda so the word read inside Esegui can be checked against the
        ' list file afterwards.
        Dim Parola As String = Nothing
        Esegui(Sub()
                   ' Turned on before the exercise opens, so the whole run goes through the code
                   ' path with this setting enabled.
                   Impostazioni.Default.SuoniRinforzo = True
                   Programma.Forms.FormMenu._Command1_0.PerformClick()
                   Programma.Forms.FormConScrittura.CommandMostraParola.PerformClick()
                   Assert.True(Programma.Forms.FormConScrittura.LabelParolaDaLeggere.Visible)
                   Parola = Programma.Forms.FormConScrittura.LabelParolaDaLeggere.Text
               End Sub)
        ' The first word comes from lista4.txt, the starting level in these tests. In TestRegole
        ' three right answers lead to level 5.
        Assert.Contains(Parola, File.ReadAllLines(CartellaListe & "lista4.txt"))
        ' The pause lets the word's display time run out; the next block expects the label to be
        ' hidden again.
        Attendi(400)
        Esegui(Sub()
                   Dim Esercizio As FormConScrittura = Programma.Forms.FormConScrittura
                   Assert.False(Esercizio.LabelParolaDaLeggere.Visible)
                   ' Showing the word again is what produces "Ripetizioni: 1" in the status bar.
                   Esercizio.CommandRipetiParola.PerformClick()
                   Assert.True(Esercizio.LabelParolaDaLeggere.Visible)
                   ' A wrong answer followed by the right word gives exactly one error and one
                   ' correct answer.
                   Scrivi(Esercizio.TextParolaDaScrivere, "sbagliata")
                   Scrivi(Esercizio.TextParolaDaScrivere, Parola)
                   UnaPerTipoPoiAzzera(Esercizio.StatusStrip1, Esercizio.CtrlEsattiErratiOrizzontale1, Esercizio.mnuAzzera)
                   ' In this form ButtonCancella only empties the answer box. In FormSoloLettura
                   ' the same button counts as a wrong answer.
                   Esercizio.ButtonCancella.PerformClick()
                   Assert.Equal("", Esercizio.TextParolaDaScrivere.Text)
                   Dim Dimensione As Single = Esercizio.LabelParolaDaLeggere.Font.Size
                   Esercizio.mnuaumenta.PerformClick()
                   ' Each click of the enlarge item adds 2 points, and the reduce item takes them
                   ' back, so the size returns to the starting value.
                   Assert.Equal(Dimensione + 2, Esercizio.LabelParolaDaLeggere.Font.Size)
                   Esercizio.mnuriduci.PerformClick()
                   Assert.Equal(Dimensione, Esercizio.LabelParolaDaLeggere.Font.Size)
                   ' Leaving the exercise brings the menu form back into view.
                   Esercizio.mnuEsci.PerformClick()
                   Assert.True(Programma.Forms.FormMenu.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub SoloLetturaSegnaGiustaConAvantiESbagliataConC()
        Ricomincia()
        Esegui(Sub()
                   ' Button1 opens the read-only exercise, which has no answer box to type in.
                   Programma.Forms.FormMenu.Button1.PerformClick()
                   Dim Esercizio As FormSoloLettura = Programma.Forms.FormSoloLettura
                   Esercizio.CommandMostraParola.PerformClick()
                   Assert.Contains(Esercizio.LabelParolaDaLeggere.Text, File.ReadAllLines(CartellaListe & "lista4.txt"))
                   ' PulsanteAvanti marks the shown word as read correctly.
                   Esercizio.PulsanteAvanti.PerformClick()
                   Esercizio.CommandMostraParola.PerformClick()
                   ' Here ButtonCancella marks the word as wrong. The repeat click then adds one
                   ' repetition, so the totals match the writing test.
                   Esercizio.ButtonCancella.PerformClick()
                   Esercizio.CommandRipetiParola.PerformClick()
                   UnaPerTipoPoiAzzera(Esercizio.StatusStrip1, Esercizio.CtrlEsattiErratiOrizzontale1, Esercizio.mnuAzzera)
               End Sub)
    End Sub
End Class
