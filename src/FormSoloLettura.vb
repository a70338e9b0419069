' Runs a timed reading drill. The word list for the level stored in My.Settings is read from a
' text file, and one word at a time is shown for a set time and then hidden; the user may show it
' again before it is marked right or wrong. CommandMostraParola starts a word through
' GeneraEsercizio and Timer1, Timer1_Tick hides it, and PulsanteAvanti or ButtonCancella score it.
' Every word shown adds a row to ElencoEserciziEseguiti, which StampaScheda prints. When
' CambioLivello is on, right and wrong counts since the last level change move the level and
' reload the list through LeggiLista.
Imports System.IO
Imports LibreriaBririvex.clsOO_Testo
Friend Class FormSoloLettura
    Inherits System.Windows.Forms.Form
    Private ElencoParole() As String ' contiene tutte le parole da utilizzare nell'attivita'
    ''' <summary>
    ''' Number of words loaded; only indices 0 to QuanteParole - 1 of ElencoParole are valid, and 0
    ''' means no word can be shown.
    ''' </summary>
    Private QuanteParole As Integer = 0
    Private MioRandom As Random = New Random 'variabili per generare numeri casuali

    Private SpazioLabel As String = "     " 'spazio da inserire nella status bar tra gli elementi esposti
    ''' <summary>
    ''' Session totals shown in the status bar; nothing in this form resets them.
    ''' </summary>
    Private Corretti As Integer = 0
    Private Ripetuti As Integer = 0
    Private NonCorretti As Integer = 0
    Private VecchiaParolaErrata As String = ""
    Private QuanteEsatte As Integer = 0 ' quante sono gli esatti da quando si è cambiato livello
    Private QuanteErrate As Integer = 0 'quante sono gli errati da quando si è cambiato livello
    Private Caso As Integer = -1 'variabile che contiene la posizione casuale dell'elemento 
    Private RipetizioniNellaParola As Integer = 0 ' servira` in caso di lettura rapida
    Private ErroriNellaParola As Integer = 0 ' servira` in caso di duplice tentativo
    ''' <summary>
    ''' Rows from 1 hold the session, 1000 at first; row 0 stays empty because the counter is raised
    ''' before each write. Columns: level, word, repetitions, errors.
    ''' </summary>
    Private ElencoEserciziEseguiti(1000, 3) As String
    Private QuantiEserciziEseguiti As Integer = 0
    ''' <summary>
    ''' Seconds a word stays visible, from the same setting that sets the Timer1 interval: a setting
    ''' of 15 gives 1.5 sec here and 1500 ms there. It is read once, when the form is created.
    ''' </summary>
    Private TempoImpostato As Double = My.Settings.VelocitaPresentazioneParola / 10
    Private Sub FormSoloLettura_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        ImpostaForm(Me)
        LabelParolaDaLeggere.Text = ""
        Me.BackColor = My.Settings.QualeColoreSfondo
        Me.LabelParolaDaLeggere.ForeColor = My.Settings.QualeColoreTesto2

        Me.CommandMostraParola.BackColor = My.Settings.ColorePulsante
        Me.CommandRipetiParola.BackColor = My.Settings.ColorePulsante

        Me.LabelParolaDaLeggere.Font = My.Settings.QualeCarattereTesto

        If My.Settings.UsaCorsivo = True Then
            ' The cursive font replaces the configured one but keeps its size, so the size menus
            ' can still work from the stored font.
            Me.LabelParolaDaLeggere.Font = New Font("CDW_Corsivo", LabelParolaDaLeggere.Font.Size, FontStyle.Regular)
        End If

        ' The list is loaded before the first word can be requested; on success LeggiLista also
        ' fills the status bar.
        LeggiLista()
        ' The setting is in tenths of a second, so multiplying by 100 gives milliseconds.
        Me.Timer1.Interval = My.Settings.VelocitaPresentazioneParola * 100
    End Sub

    Private Sub LeggiLista()
        'lettura della lista
        ' A saved level beyond the lists found (e.g. after list files were removed) has no name.
        If My.Settings.LivelloScelto > QuantiLivelli Then
            MsgBox("Ci sono problemi nella lettura delle liste: configurare nuovamente il livello")
            ' These early exits leave ElencoParole and QuanteParole as they were, so on first load
            ' the count stays 0 and CommandMostraParola refuses to start.
            Exit Sub
        End If
        ' The file name is the list folder, the level's list name and ".txt".
        Dim NomeFileDaLeggere As String = CartellaListe & ElencoListe(My.Settings.LivelloScelto) & ".txt"
        If Not File.Exists(NomeFileDaLeggere) Then 'controllo se esiste il file
            MsgBox("Ci sono problemi nella lettura delle liste: configurare nuovamente il livello")
            Exit Sub
        End If

        ' Words are gathered into a large fixed buffer, which is cut down to the real count after
        ' reading.
        ReDim ElencoParole(100000)
        QuanteParole = 0

        Dim myFile As New FileStream(NomeFileDaLeggere, FileMode.Open, FileAccess.Read)
        Dim mioStreamReader As New StreamReader(myFile)


        mioStreamReader.BaseStream.Seek(0, SeekOrigin.Begin)

        Dim StringaLetta As String


        While mioStreamReader.Peek() > -1
            StringaLetta = mioStreamReader.ReadLine()
            ' Lines that are empty or hold only spaces are skipped; other lines are stored as
            ' read, without trimming.
            If StringaLetta.Trim = "" Then Continue While
            ElencoParole(QuanteParole) = StringaLetta 'inserisce le parole qui
            QuanteParole = QuanteParole + 1
        End While

        mioStreamReader.Close()

        ' With no words read the bound becomes -1, which leaves a zero-length array, and
        ' QuanteParole stays 0.
        ReDim Preserve ElencoParole(QuanteParole - 1)
        ImpostaStatusBar()

    End Sub

    Private Sub ImpostaStatusBar()
        ' All labels are rebuilt from the current counters, so this is called after every change
        ' to them.
        lblLista.Text = "lista in uso : " & ElencoListe(My.Settings.LivelloScelto) & SpazioLabel
        lblTempo.Text = "Tempo : " & Format(TempoImpostato, "##0.###") & " sec." & SpazioLabel
        LblCorretti.Text = "Corretti: " & Corretti.ToString & SpazioLabel
        LblRipetizioni.Text = "Ripetizioni: " & Ripetuti.ToString & SpazioLabel
        lblErrati.Text = "Non corretti: " & NonCorretti.ToString & SpazioLabel
    End Sub

    Private Sub FormSoloLettura_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        CommandMostraParola.Focus()
    End Sub

    Private Sub mnuaumenta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuaumenta.Click
        ' The size grows 2 points in the stored setting; cursive is then reapplied at the new
        ' size.
        My.Settings.QualeCarattereTesto = New Font(My.Settings.QualeCarattereTesto.Name, My.Settings.QualeCarattereTesto.Size + 2, My.Settings.QualeCarattereTesto.Style)
        Me.LabelParolaDaLeggere.Font = My.Settings.QualeCarattereTesto
        If My.Settings.UsaCorsivo = True Then
            Me.LabelParolaDaLeggere.Font = New Font("CDW_Corsivo", LabelParolaDaLeggere.Font.Size, FontStyle.Regular)
        End If
    End Sub

    Private Sub mnuriduci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuriduci.Click
        ' Shrinking stops once the size is below 12, so each step starts from at least 12 and the
        ' result is never under 10: for example, 13 goes to 11 and then stops.
        If My.Settings.QualeCarattereTesto.Size < 12 Then
            Exit Sub
        End If

        My.Settings.QualeCarattereTesto = New Font(My.Settings.QualeCarattereTesto.Name, My.Settings.QualeCarattereTesto.Size - 2, My.Settings.QualeCarattereTesto.Style)
        Me.LabelParolaDaLeggere.Font = My.Settings.QualeCarattereTesto

        If My.Settings.UsaCorsivo = True Then
            Me.LabelParolaDaLeggere.Font = New Font("CDW_Corsivo", LabelParolaDaLeggere.Font.Size, FontStyle.Regular)
        End If
    End Sub

    Private Sub mnuAzzera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAzzera.Click
        ' Only the control's display is reset; the status-bar counters and the session record keep
        ' their values.
        CtrlEsattiErratiOrizzontale1.Azzera()
    End Sub

    Public Sub mnuEsci_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles mnuEsci.Click
        FormMenu.Show()
        Me.Close()
    End Sub

    Private Sub CommandMostraParola_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles CommandMostraParola.Click
        ' No word to show: the list holds only blank lines, or none could be read.
        If QuanteParole = 0 Then
            MsgBox("Ci sono problemi nella lettura delle liste: configurare nuovamente il livello")
            Exit Sub
        End If
        GeneraEsercizio()
        ' The word stays visible until Timer1 ticks.
        Timer1.Enabled = True
        CommandMostraParola.Visible = False
        LabelParolaDaLeggere.Visible = True

    End Sub
    Public Sub GeneraEsercizio()
        LabelParolaDaLeggere.Visible = True
        Timer1.Enabled = True
        If My.Settings.OrdineCasuale = True Then
            ' Next(QuanteParole) returns 0 to QuanteParole - 1, and the same word may come up
            ' twice in a row.
            Caso = MioRandom.Next(QuanteParole)
        Else
            ' Caso starts at -1, so sequential order begins with the first word and wraps to 0
            ' after the last, or when a level change has left it past the end of a shorter list.
            Caso += 1
            If Caso >= QuanteParole Then
                Caso = 0
            End If
        End If

        ' The record stores the label text, so uppercase display is also what gets printed.
        If My.Settings.UsaMaiuscolo Then
            LabelParolaDaLeggere.Text = ElencoParole(Caso).ToUpper
        Else
            LabelParolaDaLeggere.Text = ElencoParole(Caso)
        End If

        ' The counter is raised before the write, so the first exercise lands in row 1;
        ' AllargaSePiena gets the new index before anything is stored there.
        QuantiEserciziEseguiti += 1
        AllargaSePiena(ElencoEserciziEseguiti, QuantiEserciziEseguiti)
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 0) = "Liv. " & My.Settings.LivelloScelto.ToString
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 1) = LabelParolaDaLeggere.Text
        ' Repetitions and errors stay blank until PulsanteAvanti fills them for this row.
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 2) = ""
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 3) = ""
        RipetizioniNellaParola = 0
        ErroriNellaParola = 0
    End Sub
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles Timer1.Tick
        ' Disabling the timer makes each showing a single fixed-length flash.
        Timer1.Enabled = False
        LabelParolaDaLeggere.Visible = False
        CommandRipetiParola.Visible = True
    End Sub

    Private Sub CommandRipetiParola_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles CommandRipetiParola.Click
        ' A repetition counts both toward this word's row and toward the session total.
        RipetizioniNellaParola += 1
        Timer1.Enabled = True
        CommandRipetiParola.Visible = False
        LabelParolaDaLeggere.Visible = True
        Ripetuti += 1
        ImpostaStatusBar()

    End Sub
    Private Sub MostraPulsanteperProseguire()
        ' This returns the form to waiting for a new word.
        CommandMostraParola.Visible = True
        CommandRipetiParola.Visible = False
        CommandMostraParola.Focus()
    End Sub

    Public Sub ControllaAumentoLivello()
        ' controlla se sono state fatte abbastanza esercizi esatti per aumentare il livello
        If QuanteEsatte < My.Settings.AumentaOgniQuanteLivello Then
            MostraPulsanteperProseguire()
            Exit Sub
        End If
        ' At the last level, automatic level change is switched off in the settings rather than
        ' moving past the end.
        If My.Settings.LivelloScelto = QuantiLivelli Then
            MsgBox("Non vi sono più livelli successivi. Il passaggio di livello viene disabilitato.")
            My.Settings.CambioLivello = False
            MostraPulsanteperProseguire()
            Exit Sub
        End If

        ' Both counters restart, so the next change needs a full new count. Caso is not reset, so
        ' in sequential order it carries over into the new list.
        QuanteEsatte = 0
        QuanteErrate = 0
        My.Settings.LivelloScelto = My.Settings.LivelloScelto + 1
        LeggiLista()
        MsgBox("Il livello ora è impostato a  " & My.Settings.LivelloScelto.ToString)
        MostraPulsanteperProseguire()

    End Sub

    Public Sub ControllaDiminuzioneLivello()
        ' controlla se sono state fatte abbastanza esercizi errati per diminuire il livello
        If QuanteErrate < My.Settings.DiminuisciOgniQuanteLivello Then
            CommandMostraParola.Visible = False
            CommandRipetiParola.Visible = True

            CommandRipetiParola.Focus()
            Exit Sub
        End If
        If My.Settings.LivelloScelto = 1 Then
            MsgBox("Non vi sono più livelli precedenti. Il passaggio di livello viene disabilitato.")
            My.Settings.CambioLivello = False
            ' At level 1 the drill moves on to a new word, so the current word's row keeps blank
            ' repetitions and errors.
            MostraPulsanteperProseguire()
            Exit Sub
        End If

        QuanteEsatte = 0
        QuanteErrate = 0
        My.Settings.LivelloScelto = My.Settings.LivelloScelto - 1
        LeggiLista()
        MsgBox("Il livello ora è impostato a  " & My.Settings.LivelloScelto.ToString)
        ' After a drop the current word is also left behind, with its row's last two columns
        ' blank.
        MostraPulsanteperProseguire()
    End Sub

    Private Sub ApriFoglioOpenOfficeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApriFoglioOpenOfficeToolStripMenuItem.Click
        StampaScheda(False)
    End Sub

    Private Sub PDFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PDFToolStripMenuItem.Click
        StampaScheda(True)

    End Sub
    Private Sub StampaScheda(ByVal SePdf As Boolean)
        Try
            ' OpenOffice is checked before any document is created, so a missing installation
            ' creates nothing.
            If ControllaPresenzaOpenOffice() = False Then
                MsgBox("Non trovo OpenOffice installato su questo computer", vbCritical, "Azione annullata")
                Exit Sub
            End If


            If SePdf = True Then
                CreaDocumentoNascosto()
            Else
                CreaNuovoDocumento()
            End If

            InserisciData()
            InserisciTitolo("Lettura Rapida")

            ScriviTesto("", 0)
            ScriviTesto("Attività con copiatura del testo", 0)
            ScriviTesto("Tempo impostato su " & Format(TempoImpostato, "##0.###") & " sec.", 0)
            ScriviTesto("", 0)
            ScriviTesto("", 0)
            ' The table has four columns and one header row plus one row per exercise; only
            ' columns 3 and 4 get header text.
            InserisciTabella(4, QuantiEserciziEseguiti + 1)
            InserisciTestoCentratoCella(3, 1, "Ripetizioni", 12)
            InserisciTestoCentratoCella(4, 1, "Errori", 12)

            Dim puntatore As Integer

            For puntatore = 1 To QuantiEserciziEseguiti
                Try
                    ' Record row n goes to table row n + 1, below the header. An error on one row
                    ' skips that row, and the loop continues with the rest.
                    InserisciTestoCentratoCella(1, puntatore + 1, ElencoEserciziEseguiti(puntatore, 0), 11)
                    InserisciTestoCentratoCella(2, puntatore + 1, ElencoEserciziEseguiti(puntatore, 1), 12)
                    InserisciTestoCentratoCella(3, puntatore + 1, ElencoEserciziEseguiti(puntatore, 2), 11)
                    InserisciTestoCentratoCella(4, puntatore + 1, ElencoEserciziEseguiti(puntatore, 3).Trim, 11)
                Catch ex As Exception

                End Try

            Next


            If SePdf = True Then
                ' Both choices write the same content; only the PDF choice finishes with SalvaPDF.
                SalvaPDF()
            End If
        Catch ex As Exception
            ' Any failure outside the per-row loop stops the printout and shows the error message.
            MsgBox("Non riesco a creare il documento: " & ex.Message, vbCritical, "Azione annullata")
        End Try

    End Sub

    Private Sub PulsanteAvanti_Click(sender As Object, e As EventArgs) Handles PulsanteAvanti.Click

        CtrlEsattiErratiOrizzontale1.Esatto()
        SuonoSi()
        ' memorizzazione dell'attivita'
        Corretti = Corretti + 1
        ImpostaStatusBar()
        VecchiaParolaErrata = ""
        ' The row gets this word's repetitions and the wrong marks it collected before being
        ' marked correct.
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 2) = RipetizioniNellaParola.ToString
        ElencoEserciziEseguiti(QuantiEserciziEseguiti, 3) = ErroriNellaParola.ToString
        ' gestione del livello, se su cambiamento automatico
        If My.Settings.CambioLivello Then
            QuanteEsatte = QuanteEsatte + 1
            ControllaAumentoLivello()
        Else 'se non c'è cambiamento di livello si prosegue
            MostraPulsanteperProseguire()
        End If
    End Sub

    Private Sub ButtonCancella_Click(sender As Object, e As EventArgs) Handles ButtonCancella.Click

        CtrlEsattiErratiOrizzontale1.Errato()
        ' Errors add up for the current word until a correct mark writes them into its row.
        ErroriNellaParola = ErroriNellaParola + 1
        SuonoNo()

        NonCorretti = NonCorretti + 1
        ImpostaStatusBar()
        ' After a wrong mark the same word can be shown again; no new word is drawn.
        CommandRipetiParola.Visible = True
        CommandRipetiParola.Focus()
        If My.Settings.CambioLivello Then
            QuanteErrate = QuanteErrate + 1
            ControllaDiminuzioneLivello()

        End If
    End Sub
End Class
