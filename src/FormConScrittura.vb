' Runs a timed reading-and-copying exercise: a word from the current level's list flashes for a
' set time, the pupil types it from memory and presses Enter, and the answer is checked and
' scored. Load reads the list into ElencoParole. CommandMostraParola_Click calls GeneraEsercizio
' to pick and show a word, Timer1_Tick hides it, CommandRipetiParola_Click shows it again, and
' TextParolaDaScrivere_KeyUp judges the typed text. With CambioLivello on, counts of right and
' wrong answers move the level up or down and reload the list. Each shown word is logged in
' ElencoEserciziEseguiti, which StampaScheda writes out as a table through clsOO_Testo.
Imports LibreriaBririvex

Friend Class FormConScrittura
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Words of the current list, one per non-blank line; after LeggiLista it is sized exactly to
	''' QuanteParole.
	''' </summary>
	Private ElencoParole() As String
	
	Private QuanteParole As Integer = 0
	Private MioRandom As New Random
	
	Private SpazioLabel As String = "     "
	
	Private Corretti As Integer = 0
	Private Ripetuti As Integer = 0
	Private NonCorretti As Integer = 0
    ''' <summary>
    ''' Last wrong text submitted, so pressing Enter again on the same text is not scored twice;
    ''' cleared on a right answer.
    ''' </summary>
    Private VecchiaParolaErrata As String = ""
	
	''' <summary>
	''' Right and wrong answers since the last level change, compared with the thresholds in
	''' My.Settings; both are reset together whenever the level moves.
	''' </summary>
	Private QuanteEsatte As Integer = 0
	Private QuanteErrate As Integer = 0
	
	''' <summary>
	''' Index into ElencoParole of the word on screen; starting at -1 makes the first sequential
	''' pick index 0.
	''' </summary>
	Private Caso As Integer = -1
	
    ''' <summary>
    ''' Times the current word was shown again; reset by GeneraEsercizio and logged only when the
    ''' word is typed right.
    ''' </summary>
    Private RipetizioniNellaParola As Integer = 0

    ''' <summary>
    ''' Exercise log, one row per shown word starting at row 1 (row 0 is never written): column 0
    ''' level label, 1 the word as shown, 2 repetitions needed once correct, 3 wrong attempts each
    ''' followed by vbCr.
    ''' </summary>
    Private ElencoEserciziEseguiti(1000, 3) As String
    Private QuantiEserciziEseguiti As Integer = 0

    ''' <summary>
    ''' Same setting as Timer1.Interval, in tenths of a second, shown in seconds: a value of 15
    ''' gives a 1500 ms interval and 1.5 sec.
    ''' </summary>
    Private TempoImpostato As Double = My.Settings.VelocitaPresentazioneParola / 10


    Private Sub FormConScrittura_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ImpostaForm(Me)
        TextParolaDaScrivere.Text = ""

        LabelParolaDaLeggere.Text = ""
        Me.BackColor = My.Settings.QualeColoreSfondo

        Me.TextParolaDaScrivere.BackColor = My.Settings.QualeColoreSfondoTesto
        Me.TextParolaDaScrivere.ForeColor = My.Settings.QualeColoreTesto1
        Me.LabelParolaDaLeggere.ForeColor = My.Settings.QualeColoreTesto2

        Me.CommandMostraParola.BackColor = My.Settings.ColorePulsante
        Me.CommandRipetiParola.BackColor = My.Settings.ColorePulsante

        Me.LabelParolaDaLeggere.Font = My.Settings.QualeCarattereTesto
        Me.TextParolaDaScrivere.Font = My.Settings.QualeCarattereTesto

        If My.Settings.UsaCorsivo = True Then
            ' The cursive face replaces the font family but keeps the configured size.
            Me.LabelParolaDaLeggere.Font = New Font("CDW_Corsivo", LabelParolaDaLeggere.Font.Size, FontStyle.Regular)
            Me.TextParolaDaScrivere.Font = LabelParolaDaLeggere.Font
        End If

        If My.Settings.UsaMaiuscolo = True Then
            ' Typed letters become capitals, matching the label that GeneraEsercizio uppercases
            ' under the same setting.
            Me.TextParolaDaScrivere.CharacterCasing = CharacterCasing.Upper
        End If

        ' If LeggiLista exits early, QuanteParole stays 0 and CommandMostraParola_Click reports
        ' the problem instead of showing a word.
        LeggiLista()
        Me.Timer1.Interval = My.Settings.VelocitaPresentazioneParola * 100
    End Sub
    Private Sub LeggiLista()
        Dim ParolaLetta As String
        Dim LettoreNelFile As IO.StreamReader
        Dim FlussoNelFile As IO.FileStream

        ' A saved level beyond the lists found (e.g. after list files were removed) has no name.
        If My.Settings.LivelloScelto > QuantiLivelli Then
            MsgBox("Ci sono problemi nella lettura delle liste: configurare nuovamente il livello")
            Exit Sub
        End If
        Dim NomeFile As String = CartellaListe & ElencoListe(My.Settings.LivelloScelto) & ".txt"

        If IO.File.Exists(NomeFile) = False Then
            MsgBox("Ci sono problemi nella lettura delle liste: configurare nuovamente il livello")
            Exit Sub
        End If
        ' Sized generously for reading, then cut to the real count below; QuanteParole is zeroed
        ' so a reload after a level change starts fresh.
        ReDim ElencoParole(100000)
        QuanteParole = 0

        FlussoNelFile = New IO.FileStream(NomeFile, IO.FileMode.Open, IO.FileAccess.Read)
        LettoreNelFile = New IO.StreamReader(FlussoNelFile)

        'Punta all'inizio del file
        LettoreNelFile.BaseStream.Seek(0, IO.SeekOrigin.Begin)

        'Legge fino alla fine del file, aumentando di volta in volta il contatore
        ' con elenco delle parole Segue il meccanismo :
        '      Leggi la parola
        '      *memorizza la parola
        '      incrementa il contatore (quante parole)
        Do While LettoreNelFile.Peek > -1
            ParolaLetta = LettoreNelFile.ReadLine()
            ' Blank or whitespace-only lines are skipped, so they never become words.
            If ParolaLetta.Trim = "" Then
                Continue Do
            End If

            ElencoParole(QuanteParole) = ParolaLetta
            QuanteParole = QuanteParole + 1
        Loop

        LettoreNelFile.Close()

        ' With no words read this leaves an empty array; e.g. 3 words read leave indexes 0 to 2.
        ReDim Preserve ElencoParole(QuanteParole - 1)

        ImpostaStatusBar()
    End Sub
    ''' <summary>
    ''' Rebuilds every status label from the current counters, so callers just change a counter and
    ''' call it.
    ''' </summary>
    Private Sub ImpostaStatusBar()
        lblLista.Text = "lista in uso : " & ElencoListe(My.Settings.LivelloScelto) & Me.SpazioLabel

        lblTempo.Text = "Tempo : " & Format(TempoImpostato, "##0.###") & " sec." & SpazioLabel

        Me.LblCorretti.Text = "Corretti: " & Corretti.ToString & SpazioLabel

        Me.LblRipetizioni.Text = "Ripetizioni: " & Ripetuti.ToString & SpazioLabel
        Me.lblErrati.Text = "Non corretti: " & NonCorretti.ToString & SpazioLabel
    End Sub

    Private Sub FormConScrittura_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus on the show button lets Enter start the first word.
        Me.CommandMostraParola.Focus()
    End Sub
    Private Sub mnuaumenta_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuaumenta.Click
        ' Stored in My.Settings so FormConScrittura_Load applies the new size next time.
        My.Settings.QualeCarattereTesto = New Font(My.Settings.QualeCarattereTesto.Name, My.Settings.QualeCarattereTesto.Size + 2, My.Settings.QualeCarattereTesto.Style)

        Me.LabelParolaDaLeggere.Font = My.Settings.QualeCarattereTesto
        Me.TextParolaDaScrivere.Font = My.Settings.QualeCarattereTesto
        If My.Settings.UsaCorsivo = True Then
            Me.LabelParolaDaLeggere.Font = New Font("CDW_Corsivo", LabelParolaDaLeggere.Font.Size, FontStyle.Regular)
            Me.TextParolaDaScrivere.Font = LabelParolaDaLeggere.Font
        End If

    End Sub

    Private Sub mnuriduci_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuriduci.Click
        ' Shrinking stops once the size is under 12, so this menu never goes below 10 (12 becomes
        ' 10, then nothing more).
        If My.Settings.QualeCarattereTesto.Size < 12 Then Exit Sub

        My.Settings.QualeCarattereTesto = New Font(My.Settings.QualeCarattereTesto.Name, My.Settings.QualeCarattereTesto.Size - 2, My.Settings.QualeCarattereTesto.Style)
        Me.LabelParolaDaLeggere.Font = My.Settings.QualeCarattereTesto
        Me.TextParolaDaScrivere.Font = My.Settings.QualeCarattereTesto
        If My.Settings.UsaCorsivo = True Then
            Me.LabelParolaDaLeggere.Font = New Font("CDW_Corsivo", LabelParolaDaLeggere.Font.Size, FontStyle.Regular)
            Me.TextParolaDaScrivere.Font = LabelParolaDaLeggere.Font
        End If

    End Sub

    Private Sub mnuAzzera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAzzera.Click
        ' Only this control's display is reset; Corretti, Ripetuti, NonCorretti and the exercise
        ' log keep their values.
        CtrlEsattiErratiOrizzontale1.Azzera()
    End Sub

    Public Sub mnuEsci_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEsci.Click
        FormMenu.Show()
        Me.Close()
    End Sub

    Private Sub CommandMostraParola_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandMostraParola.Click
        ' No word to show: the list holds only blank lines, or none could be read.
        If QuanteParole = 0 Then
            MsgBox("Ci sono problemi nella lettura delle liste: configurare nuovamente il livello")
            Exit Sub
        End If
        GeneraEsercizio()

        Me.Timer1.Enabled = True
        ' Re-enables the text box, which was disabled after the previous right answer.
        Me.TextParolaDaScrivere.Enabled = True

        Me.CommandMostraParola.Visible = False
        Me.LabelParolaDaLeggere.Visible = True
        TextParolaDaScrivere.Focus()
    End Sub

    Public Sub GeneraEsercizio()
        Me.TextParolaDaScrivere.Text = ""
        LabelParolaDaLeggere.Visible = True
        Me.Timer1.Enabled = True

        If My.Settings.OrdineCasuale Then
            ' Random picks are independent, so the same word can come up twice in a row.
            Caso = MioRandom.Next(QuanteParole)
        Else
            Caso = Caso + 1
            ' Sequential order wraps, e.g. with 5 words index 4 is followed by 0. After a level change
            ' to a shorter list the index can already be past its end, and it wraps too.
            If Caso >= QuanteParole Then Caso = 0
        End If

        If My.Settings.UsaMaiuscolo = True Then
            LabelParolaDaLeggere.Text = ElencoParole(Caso).ToUpper
        Else
            LabelParolaDaLeggere.Text = ElencoParole(Caso)
        End If

        ' The counter is raised before writing, so rows start at 1; AllargaSePiena receives the
        ' log and the new row index before the row is filled.
        QuantiEserciziEseguiti += 1
        AllargaSePiena(ElencoEserciziEseguiti, QuantiEserciziEseguiti)
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 0) = "Liv. " & My.Settings.LivelloScelto.ToString
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 1) = LabelParolaDaLeggere.Text
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 2) = ""
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 3) = ""

        RipetizioniNellaParola = 0
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        ' One-shot: the timer stops itself, so each showing lasts one interval; the text box stays
        ' enabled so the word can still be typed after it vanishes.
        Timer1.Enabled = False
        LabelParolaDaLeggere.Visible = False
        CommandRipetiParola.Visible = True
    End Sub

    Private Sub CommandRipetiParola_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandRipetiParola.Click
        ' RipetizioniNellaParola counts for this word only, Ripetuti for the whole session.
        RipetizioniNellaParola = RipetizioniNellaParola + 1

        Timer1.Enabled = True
        CommandRipetiParola.Visible = False
        LabelParolaDaLeggere.Visible = True
        Ripetuti += 1
        ImpostaStatusBar()

        TextParolaDaScrivere.Focus()
    End Sub

    Private Sub MostraPulsanteperProseguire()
        CommandMostraParola.Visible = True
        CommandRipetiParola.Visible = False

        Me.CommandMostraParola.Focus()
    End Sub

    Private Sub TextParolaDaScrivere_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextParolaDaScrivere.KeyUp
        ' Only Enter submits an answer; other keys just edit the text.
        If e.KeyCode <> Keys.Enter Then Exit Sub

        If Me.TextParolaDaScrivere.Text.Trim = "" Then Exit Sub
        ' Resubmitting the identical wrong text is ignored; any changed text is judged again.
        If VecchiaParolaErrata = Me.TextParolaDaScrivere.Text Then Exit Sub

        Dim ParolaCorretta As Boolean = False

        ' CorrispondenzaMM makes the match case-sensitive, against the word as shown (in capitals
        ' with UsaMaiuscolo). Otherwise both sides are uppercased. Surrounding spaces never count.
        If My.Settings.CorrispondenzaMM = True Then
            If Me.TextParolaDaScrivere.Text.Trim = LabelParolaDaLeggere.Text.Trim Then
                ParolaCorretta = True
            Else
                ParolaCorretta = False
            End If
        Else
            ' Compares with the list entry rather than the label, so UsaMaiuscolo does not matter
            ' here; e.g. a list entry "casa" typed as "CASA" passes.
            If Me.TextParolaDaScrivere.Text.ToUpper.Trim = ElencoParole(Caso).ToUpper.Trim Then
                ParolaCorretta = True
            Else
                ParolaCorretta = False
            End If
        End If

        If ParolaCorretta = True Then
            ' Disabling the box stops further Enter presses from scoring this word again until
            ' CommandMostraParola_Click enables it.
            TextParolaDaScrivere.Enabled = False
            CtrlEsattiErratiOrizzontale1.Esatto()
            SuonoSi()
            Corretti += 1
            ImpostaStatusBar()
            VecchiaParolaErrata = ""

            ' Records how many repetitions this word needed before the right answer.
            ElencoEserciziEseguiti(QuantiEserciziEseguiti, 2) = RipetizioniNellaParola.ToString

            If My.Settings.CambioLivello = True Then
                QuanteEsatte += 1
                ControllaAumentoLivello()
            Else
                MostraPulsanteperProseguire()
            End If
        Else
            CtrlEsattiErratiOrizzontale1.Errato()
            ' Wrong attempts accumulate in one cell, each ended by vbCr, for the printed sheet.
            ElencoEserciziEseguiti(QuantiEserciziEseguiti, 3) &= Me.TextParolaDaScrivere.Text & vbCr

            SuonoNo()
            NonCorretti += 1
            ImpostaStatusBar()
            VecchiaParolaErrata = Me.TextParolaDaScrivere.Text

            ' The repeat button is offered after every wrong answer; ControllaDiminuzioneLivello
            ' shows it again when the level stays.
            Me.CommandRipetiParola.Visible = True
            Me.CommandRipetiParola.Focus()
            If My.Settings.CambioLivello = True Then
                QuanteErrate += 1
                ControllaDiminuzioneLivello()
            End If
        End If
    End Sub

    Public Sub ControllaAumentoLivello()
        ' E.g. with AumentaOgniQuanteLivello at 5, the fifth right answer since the last change
        ' moves up one level; earlier ones just offer the next word. The right answers need not be
        ' consecutive.
        If QuanteEsatte < My.Settings.AumentaOgniQuanteLivello Then
            MostraPulsanteperProseguire()
        Else
            If My.Settings.LivelloScelto = QuantiLivelli Then
                MsgBox("Non vi sono più livelli successivi. Il passaggio di livello viene disabilitato.")
                ' At the top level automatic level change is switched off in the settings, so the
                ' counters are no longer raised.
                My.Settings.CambioLivello = False
                MostraPulsanteperProseguire()
                Exit Sub
            End If

            QuanteEsatte = 0
            QuanteErrate = 0

            My.Settings.LivelloScelto += 1

            ' The new list is loaded at once; the next GeneraEsercizio picks from it.
            LeggiLista()

            MsgBox("Il livello ora è impostato a  " & My.Settings.LivelloScelto.ToString)

            MostraPulsanteperProseguire()
        End If
    End Sub

    Public Sub ControllaDiminuzioneLivello()
        ' Below the threshold the pupil stays on the same word, with only the repeat button
        ' offered.
        If QuanteErrate < My.Settings.DiminuisciOgniQuanteLivello Then
            CommandMostraParola.Visible = False
            CommandRipetiParola.Visible = True
            CommandRipetiParola.Focus()
        Else
            ' At level 1 there is nothing lower, so automatic level change is switched off
            ' instead.
            If My.Settings.LivelloScelto = 1 Then
                MsgBox("Non vi sono più livelli precedenti. Il passaggio di livello viene disabilitato.")
                My.Settings.CambioLivello = False
                MostraPulsanteperProseguire()
                Exit Sub
            End If

            QuanteEsatte = 0
            QuanteErrate = 0

            My.Settings.LivelloScelto -= 1

            LeggiLista()

            MsgBox("Il livello ora è impostato a  " & My.Settings.LivelloScelto.ToString)

            MostraPulsanteperProseguire()
        End If
    End Sub

    Private Sub ButtonCancella_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancella.Click
        Me.TextParolaDaScrivere.Text = ""
        Me.TextParolaDaScrivere.Focus()
    End Sub


    Private Sub ApriFoglioOpenOfficeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApriFoglioOpenOfficeToolStripMenuItem.Click
        StampaScheda(False)
    End Sub

    Private Sub PDFToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDFToolStripMenuItem.Click
        StampaScheda(True)
    End Sub


    Private Sub StampaScheda(ByVal SePdf As Boolean)
        ' Any failure while driving OpenOffice ends the whole sheet with a message.
        Try
            If clsOO_Testo.ControllaPresenzaOpenOffice() = False Then
                MsgBox("Non trovo OpenOffice installato su questo computer", vbCritical, "Azione annullata")
                Exit Sub
            End If

            If SePdf = True Then
                ' For PDF the document is built hidden and saved by SalvaPDF at the end; otherwise
                ' a visible document is left open for the user.
                clsOO_Testo.CreaDocumentoNascosto()
            Else
                clsOO_Testo.CreaNuovoDocumento()
            End If

            clsOO_Testo.InserisciData()
            clsOO_Testo.InserisciTitolo("Lettura Rapida")
            clsOO_Testo.ScriviTesto("", 0)
            clsOO_Testo.ScriviTesto("Attività con copiatura del testo", 0)
            clsOO_Testo.ScriviTesto("Tempo impostato su " & Format(TempoImpostato, "##0.###") & " sec.", 0)
            clsOO_Testo.ScriviTesto("", 0)
            clsOO_Testo.ScriviTesto("", 0)

            ' One header row plus one row per logged word; only the third and fourth columns get a
            ' header.
            clsOO_Testo.InserisciTabella(4, QuantiEserciziEseguiti + 1)
            clsOO_Testo.InserisciTestoCentratoCella(3, 1, "Ripetizioni", 12)
            clsOO_Testo.InserisciTestoCentratoCella(4, 1, "Errori", 12)


            For t As Integer = 1 To QuantiEserciziEseguiti
                ' A failure on one row is ignored so the rest of the table is still filled.
                Try
                    clsOO_Testo.InserisciTestoCentratoCella(1, t + 1, ElencoEserciziEseguiti(t, 0), 11)
                    clsOO_Testo.InserisciTestoCentratoCella(2, t + 1, ElencoEserciziEseguiti(t, 1), 12)
                    clsOO_Testo.InserisciTestoCentratoCella(3, t + 1, ElencoEserciziEseguiti(t, 2), 11)
                    ' Trim drops the trailing vbCr appended after the last wrong attempt.
                    clsOO_Testo.InserisciTestoCentratoCella(4, t + 1, ElencoEserciziEseguiti(t, 3).Trim, 11)

                Catch ex As Exception

                End Try
            Next
            If SePdf = True Then
                clsOO_Testo.SalvaPDF()
            End If
        Catch ex As Exception
            MsgBox("Non riesco a creare il documento: " & ex.Message, vbCritical, "Azione annullata")
        End Try
    End Sub

End Class
