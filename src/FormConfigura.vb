' Settings screen that loads the stored preferences into its controls and writes each change back
' to My.Settings as soon as a control changes, so it has no separate apply step.
' ImpostaConfigurazioni fills the controls when the form is shown and can be called again to
' refresh them. The level scrollbar is an index into ElencoListe, whose names start at index 1,
' and QuantiLivelli is the bar's maximum. The word-list section previews and edits text files in
' CartellaListe, and after a save it rebuilds ElencoListe and QuantiLivelli so the level bar and
' list box match the files on disk.
Imports LibreriaBririvex
Imports System.IO
Imports NorronorSystem.Programmi

Partial Friend Class FormConfigura


  ''' <summary>
  ''' Questa procedura viene eseguita all'apertura della videata
  ''' </summary>
  Private Sub FormConfigura_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    ' Filling the controls here raises their CheckedChanged handlers, which write the same values
    ' back to My.Settings, so loading leaves the settings as they were.
    ImpostaConfigurazioni()

  End Sub


  ''' <summary>
  ''' imposta i valori letti nella configurazione
  ''' </summary>
  ''' <remarks>Usata per aggiornare i dati nella videata dopo un import</remarks>
  Public Sub ImpostaConfigurazioni()

    ' Each radio button's handler keeps OrdineCasuale in step, so whichever assignment raises an
    ' event stores the same value.
    OptionOrdineCasuale.Checked = My.Settings.OrdineCasuale
    OptionOrdineSequenziale.Checked = Not My.Settings.OrdineCasuale

    '***livello
    HScrollLivello.Maximum = QuantiLivelli
    Try
      ' A value outside Minimum..Maximum throws ArgumentOutOfRangeException. Maximum is set to
      ' QuantiLivelli first, and the catch leaves the bar at its previous position, which then
      ' becomes the saved level, e.g. after list files were removed.
      HScrollLivello.Value = My.Settings.LivelloScelto
    Catch ex As Exception
      My.Settings.LivelloScelto = HScrollLivello.Value
    End Try
    ' After the Try block, LivelloScelto and the bar's Value are equal, so the label and the file
    ' preview use the same level.
    LabelLivello.Text = "Livello " & HScrollLivello.Value.ToString & " - " & ElencoListe(My.Settings.LivelloScelto)

    OptionCambiaLivello.Checked = My.Settings.CambioLivello
    OptionNessunCambiamento.Checked = Not My.Settings.CambioLivello

    HScrollAumentaOgniQuanteLivello.Value = My.Settings.AumentaOgniQuanteLivello
    HScrollDiminuisciOgniQuanteLivello.Value = My.Settings.DiminuisciOgniQuanteLivello
    ' Setting a scrollbar's Value in code does not raise Scroll, so the labels that the Scroll
    ' handlers normally update are written here directly.
    Label5.Text = "Aumenta livello dopo " & HScrollAumentaOgniQuanteLivello.Value.ToString & " parole esatte"
    Label6.Text = "Diminuisci livello dopo " & HScrollDiminuisciOgniQuanteLivello.Value.ToString & " errori"
    HScrollAumentaOgniQuanteLivello.Visible = My.Settings.CambioLivello
    HScrollDiminuisciOgniQuanteLivello.Visible = My.Settings.CambioLivello

    '***corsivo/prestampato
    maiuscolo.Checked = My.Settings.UsaMaiuscolo
    corsivo.Checked = My.Settings.UsaCorsivo

    '***velocità
    HScrollVelocita.Value = My.Settings.VelocitaPresentazioneParola
    ' The setting is in tenths of a second; for example, 15 becomes 1.5 and is shown as "1.50
    ' secondi".
    LabelVelocita.Text = "Velocità = " & Format(My.Settings.VelocitaPresentazioneParola / 10, "##0.00") & " secondi"

    '********************
    '* più opzioni 
    '********************
    '***corrispondenza maiuscolo - minuscolo
    CheckMM.Checked = My.Settings.CorrispondenzaMM

    '***Usa suoni
    CheckSuoni.Checked = My.Settings.SuoniRinforzo

    '*************************
    '* FONT E COLORI
    '*************************
    '***font
    LabelFont1.Font = My.Settings.QualeCarattereTesto
    LabelFont2.Font = My.Settings.QualeCarattereTesto

    '***colore testo scrivere
    LabelFont2.ForeColor = My.Settings.QualeColoreTesto1

    '***colore testo leggere
    LabelFont1.ForeColor = My.Settings.QualeColoreTesto2

    '***colore pulsanti
    CommandVerificaColore.BackColor = My.Settings.ColorePulsante

    '***sfondo esterno
    FramePerSfondo.BackColor = My.Settings.QualeColoreSfondo
    '***sfondo testo
    LabelFont2.BackColor = My.Settings.QualeColoreSfondoTesto

    '********************
    '* puntatore grande
    '********************
    CheckUsaPuntatoreGrande.Checked = My.Settings.UsaPuntatoreGrande

    '********************
    '* liste di parole
    '********************

    ListBox1.Items.Clear()
    ' Slot 0 of ElencoListe is unused, so list-box item i-1 holds the name for level i.
    For i As Integer = 1 To ElencoListe.Length - 1
      ListBox1.Items.Add(ElencoListe(i))
    Next

    Label2.Text = ""
    ' No separator is added between the parts, so CartellaListe must already end with one for this
    ' path to point into the folder.
    Dim NomeFileDaScorrere As String = CartellaListe & ElencoListe(My.Settings.LivelloScelto) & ".txt"
    ' Returning here also skips the clearing of Text1 and Label1 at the end of the method.
    If Not File.Exists(NomeFileDaScorrere) Then
      Exit Sub
    End If

    Dim Flusso As FileStream = New FileStream(NomeFileDaScorrere, FileMode.Open, FileAccess.Read)
    Dim r As StreamReader = New StreamReader(Flusso)
    r.BaseStream.Seek(0, SeekOrigin.Begin)

    'inserisce le prime righe della lista nell'etichetta
    Try
      Dim t As String
      ' At most five lines are read, and blank lines count toward the five without being shown.
      ' With a three-line file, the fourth ReadLine returns Nothing, t.Trim throws, and the empty
      ' Catch ends the preview after three lines.
      For i As Integer = 1 To 5
        t = r.ReadLine()
        If t.Trim <> "" Then
          Label2.Text &= t & vbNewLine
        End If
      Next
    Catch ex As Exception

    End Try
    ' Closing the reader also closes the FileStream opened above, and this runs whether or not the
    ' loop threw.
    r.Close()


    Text1.Text = ""
    Label1.Text = ""


  End Sub

  '********************
  '* impostazioni didattiche
  '********************

  '***Ordine lettura
  Private Sub OptionOrdineSequenziale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionOrdineSequenziale.CheckedChanged
    ' Both radio handlers write the same setting. Whichever button toggles keeps OrdineCasuale in
    ' step with OptionOrdineCasuale.
    My.Settings.OrdineCasuale = Not OptionOrdineSequenziale.Checked
  End Sub

  Private Sub OptionOrdineCasuale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionOrdineCasuale.CheckedChanged
    My.Settings.OrdineCasuale = OptionOrdineCasuale.Checked
  End Sub

  '***livello
  Private Sub HScrollLivello_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollLivello.Scroll
    ' Scroll fires repeatedly while the thumb is dragged, so the setting, the label and the
    ' five-line preview are refreshed on each step.
    My.Settings.LivelloScelto = HScrollLivello.Value
    LabelLivello.Text = "Livello " & HScrollLivello.Value.ToString & " - " & ElencoListe(My.Settings.LivelloScelto)

    ' This preview repeats the one in ImpostaConfigurazioni, so a change to how the list is read
    ' must be made in both places.
    Label2.Text = ""
    Dim NomeFileDaScorrere As String = CartellaListe & ElencoListe(My.Settings.LivelloScelto) & ".txt"
    If Not File.Exists(NomeFileDaScorrere) Then
      Exit Sub
    End If

    Dim Flusso As FileStream = New FileStream(NomeFileDaScorrere, FileMode.Open, FileAccess.Read)
    Dim r As StreamReader = New StreamReader(Flusso)
    r.BaseStream.Seek(0, SeekOrigin.Begin)

    'inserisce le prime righe della lista nell'etichetta
    Try
      Dim t As String
      For i As Integer = 1 To 5
        t = r.ReadLine()
        If t.Trim <> "" Then
          Label2.Text &= t & vbNewLine
        End If
      Next
    Catch ex As Exception

    End Try
    r.Close()

  End Sub

  ''' <summary>
  ''' The label and the setting are both taken from the bar's current Value, so they always show the
  ''' same count.
  ''' </summary>
  Private Sub HScrollAumentaOgniQuanteLivello_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollAumentaOgniQuanteLivello.Scroll
    Label5.Text = "Aumenta livello dopo " & HScrollAumentaOgniQuanteLivello.Value.ToString & " parole esatte"
    My.Settings.AumentaOgniQuanteLivello = HScrollAumentaOgniQuanteLivello.Value
  End Sub

  Private Sub HScrollDiminuisciOgniQuanteLivello_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollDiminuisciOgniQuanteLivello.Scroll
    Label6.Text = "Diminuisci livello dopo " & HScrollDiminuisciOgniQuanteLivello.Value.ToString & " errori"
    My.Settings.DiminuisciOgniQuanteLivello = HScrollDiminuisciOgniQuanteLivello.Value
  End Sub


  '***corsivo/prestampato
  Private Sub maiuscolo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maiuscolo.CheckedChanged
    ' Together with corsivo_CheckedChanged, this keeps at most one of UsaMaiuscolo and UsaCorsivo
    ' True after a user change.
    My.Settings.UsaMaiuscolo = maiuscolo.Checked
    If My.Settings.UsaMaiuscolo Then
      My.Settings.UsaCorsivo = False
    End If
  End Sub

  Private Sub corsivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles corsivo.CheckedChanged
    My.Settings.UsaCorsivo = corsivo.Checked
    If My.Settings.UsaCorsivo Then
      My.Settings.UsaMaiuscolo = False
    End If
  End Sub

  '***velocità
  Private Sub HScrollVelocita_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollVelocita.Scroll
    ' Same tenths-of-a-second scale as the load code; for example, 25 is shown as "2.50 secondi".
    My.Settings.VelocitaPresentazioneParola = HScrollVelocita.Value
    LabelVelocita.Text = "Velocità = " & Format(My.Settings.VelocitaPresentazioneParola / 10, "##0.00") & " secondi"
  End Sub

  '********************
  '* più opzioni 
  '********************
  '***corrispondenza maiuscolo - minuscolo
  Private Sub CheckMM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMM.CheckedChanged
    My.Settings.CorrispondenzaMM = CheckMM.Checked
  End Sub

  '***Usa suoni
  Private Sub CheckSuoni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSuoni.CheckedChanged
    My.Settings.SuoniRinforzo = CheckSuoni.Checked
  End Sub

  '***Nessun cambiamento
  Private Sub OptionNessunCambiamento_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptionNessunCambiamento.CheckedChanged
    ' CambioLivello is not written here, because unchecking OptionCambiaLivello raises its own
    ' handler, which stores False.
    If OptionNessunCambiamento.Checked Then
      HScrollAumentaOgniQuanteLivello.Visible = False
      HScrollDiminuisciOgniQuanteLivello.Visible = False
      Label5.Visible = False
      Label6.Visible = False
    End If
  End Sub


  '***modifica l'aumento/diminuzione del livello
  Private Sub OptionCambiaLivello_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptionCambiaLivello.CheckedChanged
    ' This runs on both check and uncheck, so it is the single place where CambioLivello is saved
    ' from the radio pair.
    My.Settings.CambioLivello = OptionCambiaLivello.Checked
    If OptionCambiaLivello.Checked Then
      ' The stored counts are reapplied before the bars become visible. This does not raise
      ' Scroll, so Label5 and Label6 keep the text set at load.
      HScrollAumentaOgniQuanteLivello.Value = My.Settings.AumentaOgniQuanteLivello
      HScrollDiminuisciOgniQuanteLivello.Value = My.Settings.DiminuisciOgniQuanteLivello
      HScrollAumentaOgniQuanteLivello.Visible = True
      HScrollDiminuisciOgniQuanteLivello.Visible = True
      Label5.Visible = True
      Label6.Visible = True
    End If
  End Sub

  '********************
  '* font e colori
  '********************
  '***font
  Private Sub CommandSceltaFont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandSceltaFont.Click
    ' The dialog opens on the current font. Effects and colour are hidden because colours are
    ' chosen with separate buttons.
    Dim FinestraFontColori As New FontDialog()

    FinestraFontColori.Font = My.Settings.QualeCarattereTesto
    FinestraFontColori.ShowEffects = False
    FinestraFontColori.ShowColor = False

    If FinestraFontColori.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      ' One font setting serves both sample labels, so both are updated.
      My.Settings.QualeCarattereTesto = FinestraFontColori.Font

      LabelFont1.Font = My.Settings.QualeCarattereTesto
      LabelFont2.Font = My.Settings.QualeCarattereTesto
    End If
  End Sub

  ''' <summary>
  ''' QualeColoreTesto1 is shown on LabelFont2, the same mapping used in ImpostaConfigurazioni.
  ''' </summary>
  Private Sub CommandSceltaColoreFont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandSceltaColoreFont.Click
    Dim FinestraFontColori As New ColorDialog()
    FinestraFontColori.AllowFullOpen = True
    FinestraFontColori.Color = My.Settings.QualeColoreTesto1
    If FinestraFontColori.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      My.Settings.QualeColoreTesto1 = FinestraFontColori.Color
      LabelFont2.ForeColor = My.Settings.QualeColoreTesto1
    End If
  End Sub

  ''' <summary>
  ''' QualeColoreTesto2 is shown on LabelFont1, matching the load code.
  ''' </summary>
  Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
    Dim FinestraFontColori As New ColorDialog()
    FinestraFontColori.AllowFullOpen = True
    FinestraFontColori.Color = My.Settings.QualeColoreTesto2
    If FinestraFontColori.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      My.Settings.QualeColoreTesto2 = FinestraFontColori.Color
      LabelFont1.ForeColor = My.Settings.QualeColoreTesto2
    End If
  End Sub

  ''' <summary>
  ''' CommandVerificaColore acts as the sample that shows the chosen button colour.
  ''' </summary>
  Private Sub CommandSceltaColoreBottoni_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandSceltaColoreBottoni.Click
    Dim FinestraFontColori As New ColorDialog()
    FinestraFontColori.AllowFullOpen = True
    FinestraFontColori.Color = My.Settings.ColorePulsante
    If FinestraFontColori.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      My.Settings.ColorePulsante = FinestraFontColori.Color
      CommandVerificaColore.BackColor = My.Settings.ColorePulsante
    End If
  End Sub

  ''' <summary>
  ''' The outer background colour is previewed on FramePerSfondo.
  ''' </summary>
  Private Sub CommandSceltaColori_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandSceltaColori.Click
    Dim FinestraFontColori As New ColorDialog()
    FinestraFontColori.AllowFullOpen = True
    FinestraFontColori.Color = My.Settings.QualeColoreSfondo
    If FinestraFontColori.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      My.Settings.QualeColoreSfondo = FinestraFontColori.Color
      FramePerSfondo.BackColor = My.Settings.QualeColoreSfondo
    End If
  End Sub

  ''' <summary>
  ''' The text background colour is previewed behind LabelFont2 only, together with the writing
  ''' colour.
  ''' </summary>
  Private Sub CommandSceltaSfondoTesto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandSceltaSfondoTesto.Click
    Dim FinestraFontColori As New ColorDialog()
    FinestraFontColori.AllowFullOpen = True
    FinestraFontColori.Color = My.Settings.QualeColoreSfondoTesto
    If FinestraFontColori.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      My.Settings.QualeColoreSfondoTesto = FinestraFontColori.Color
      LabelFont2.BackColor = My.Settings.QualeColoreSfondoTesto
    End If
  End Sub


  '***puntatore grande
  Private Sub CheckUsaPuntatoreGrande_CheckedChanged(sender As Object, e As EventArgs) Handles CheckUsaPuntatoreGrande.CheckedChanged
    My.Settings.UsaPuntatoreGrande = CheckUsaPuntatoreGrande.Checked
  End Sub

  ''' <summary>
  ''' The menu is shown before this form closes. Every option has already been written to
  ''' My.Settings by its handler.
  ''' </summary>
  Public Sub mnuEsci_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEsci.Click
    FormMenu.Show()
    Me.Close()
  End Sub

  '********************
  '* liste di parole
  '********************

  Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
    ' The dialog opens in CartellaListe and lists only .txt files. The editor text is written
    ' exactly as it is, replacing any file with the chosen name.
    Dim FinestraSalvaLista As New SaveFileDialog

    FinestraSalvaLista.InitialDirectory = CartellaListe
    FinestraSalvaLista.Filter = "*.txt|*.txt"

    If FinestraSalvaLista.ShowDialog() <> DialogResult.OK Then Exit Sub
    Dim Scrittore As StreamWriter
    Scrittore = New StreamWriter(FinestraSalvaLista.FileName)
    Scrittore.Write(Text1.Text)
    Scrittore.Close()


    '******************************* 
    '* Riaggiorna elenco delle liste
    '*******************************
    ReDim ElencoListe(1000)
    QuantiLivelli = 0
    Dim direttorio As New System.IO.DirectoryInfo(CartellaListe)
    Dim File As IO.FileInfo
    ' Only files whose names match "lista*.txt" become levels, in this folder and its subfolders.
    ' A list saved under another name is written but not listed.
    For Each File In direttorio.GetFiles("lista*.txt", SearchOption.AllDirectories)
      QuantiLivelli += 1
      ' The last four characters are dropped; for example, "lista03.txt" becomes "lista03".
      ElencoListe(QuantiLivelli) = Mid(File.Name, 1, File.Name.Length - 4) ' tolto .txt
    Next
    ' Trims the array to QuantiLivelli+1 slots, so ElencoListe.Length - 1 equals the number of
    ' lists.
    ReDim Preserve ElencoListe(QuantiLivelli)
    ' The whole array is sorted as at the start, including the empty slot 0. Nothing sorts before
    ' any string, so names stay at indices 1..QuantiLivelli.
    Array.Sort(ElencoListe, AddressOf ConfrontaNomiListe)
    ' The bar's range follows the new count, so LivelloScelto can reach the added level.
    HScrollLivello.Maximum = QuantiLivelli

    ' Same filling as in ImpostaConfigurazioni: item i-1 is level i.
    ListBox1.Items.Clear()
    For i As Integer = 1 To ElencoListe.Length - 1
      ListBox1.Items.Add(ElencoListe(i))
    Next
  End Sub

  ' Apri una lista dalla tendina
  Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
    ' The selected name is turned into a path the same way level names are, so only lists directly
    ' in CartellaListe are opened.
    Dim NomeFileDaScorrere As String = CartellaListe & ListBox1.Text & ".txt"
    If Not File.Exists(NomeFileDaScorrere) Then
      Exit Sub
    End If
    Text1.Text = ""
    ' Label1 shows which list the editor holds, and Command3 leaves it unchanged.
    Label1.Text = ListBox1.Text
    Dim Flusso As FileStream = New FileStream(NomeFileDaScorrere, FileMode.Open, FileAccess.Read)
    Dim r As StreamReader = New StreamReader(Flusso)
    r.BaseStream.Seek(0, SeekOrigin.Begin)

    'inserisce la lista nella text-box
    Do While r.Peek() > -1

      Dim t As String = r.ReadLine()

      ' Blank lines are dropped and each kept line ends with vbNewLine, so saving with Command2
      ' writes the list without empty lines.
      If t.Trim <> "" Then
        Text1.Text &= t & vbNewLine
      End If

    Loop
    r.Close()


  End Sub

  ' Pulisci il testo della lista
  Private Sub Command3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command3.Click
    ' Only the editor text is cleared; the file on disk is unchanged until it is saved.
    Text1.Text = ""
  End Sub

End Class
