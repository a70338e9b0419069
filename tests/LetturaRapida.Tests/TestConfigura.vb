Imports System.IO
Imports System.Reflection
Imports LetturaRapida
Imports Microsoft.VisualBasic.ApplicationServices
Imports Programma = LetturaRapida.My.MyProject
Imports Impostazioni = LetturaRapida.My.MySettings

Public Class TestConfigura
    ''' <summary>
    ''' Attendi sleeps, then runs DoEvents on the UI thread so the form can show. The instance is
    ''' then read through Leggi, on that same thread.
    ''' </summary>
    Private Shared Function ApriConfigurazione() As FormConfigura
        Esegui(Sub() Programma.Forms.FormMenu.mnuConfig.PerformClick())
        Attendi(200)
        Return Leggi(Function() Programma.Forms.FormConfigura)
    End Function

    ''' <summary>
    ''' Setting Value does not raise Scroll. OnScroll is then raised with EndScroll, so the form's
    ''' Scroll handler runs as it would after a user's drag.
    ''' </summary>
    Private Shared Sub Scorri(ByVal Barra As ScrollBar, ByVal Valore As Integer)
        Barra.Value = Valore
        Solleva(Barra, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, Valore))
    End Sub

    <Fact>
    Public Sub LeScelteDidatticheArrivanoAlleImpostazioniEAllEsercizio()
        Ricomincia()
        ' A saved level beyond the lists found: the exercises say so, the configuration takes the bar's level.
        Impostazioni.Default.LivelloScelto = QuantiLivelli + 1
        ' Each MessageBox runs its own modal loop. Interfaccia's timer still ticks there, records
        ' the text in Risposte and closes the box, so this one Esegui returns after all the
        ' clicks.
        Esegui(Sub()
                   Programma.Forms.FormMenu._Command1_0.PerformClick()
                   Programma.Forms.FormConScrittura.CommandMostraParola.PerformClick()
                   Programma.Forms.FormConScrittura.mnuEsci.PerformClick()
                   Programma.Forms.FormMenu.Button1.PerformClick()
                   Programma.Forms.FormSoloLettura.CommandMostraParola.PerformClick()
                   Programma.Forms.FormSoloLettura.mnuEsci.PerformClick()
               End Sub)
        ' Opening, showing a word and closing both exercise forms is expected to give the same
        ' warning four times, and nothing else.
        Assert.Equal(Enumerable.Repeat("Ci sono problemi nella lettura delle liste: configurare nuovamente il livello", 4), Risposte)
        Dim Configura As FormConfigura = ApriConfigurazione()
        ' Opening the configuration takes level 1 from the bar and saves it, before anything is
        ' changed.
        Assert.Equal("Livello 1 - lista1", Leggi(Function() Configura.LabelLivello.Text))
        Assert.Equal(1, Impostazioni.Default.LivelloScelto)
        Esegui(Sub()
                   Configura.OptionOrdineSequenziale.Checked = True
                   Configura.maiuscolo.Checked = True
                   Configura.CheckMM.Checked = True
                   Configura.CheckSuoni.Checked = True
                   Configura.OptionNessunCambiamento.Checked = True
                   Scorri(Configura.HScrollAumentaOgniQuanteLivello, 4)
                   Scorri(Configura.HScrollDiminuisciOgniQuanteLivello, 5)
                   Scorri(Configura.HScrollVelocita, 5)
                   Scorri(Configura.HScrollLivello, 2)
                   Assert.Equal("Livello 2 - lista2", Configura.LabelLivello.Text)
                   ' The settings are checked only after mnuEsci, so the form must have stored the
                   ' new values in Impostazioni by the time it closes.
                   Configura.mnuEsci.PerformClick()
               End Sub)
        With Impostazioni.Default
            ' Checking OptionOrdineSequenziale is expected to leave OrdineCasuale False. Checking
            ' OptionNessunCambiamento is expected to leave CambioLivello False.
            Assert.Equal({False, True, True, True, False}, { .OrdineCasuale, .UsaMaiuscolo, .CorrispondenzaMM, .SuoniRinforzo, .CambioLivello})
            ' CInt lets LivelloScelto sit in one Integer array with the three bar values, 4, 5, 5
            ' and 2.
            Assert.Equal({4, 5, 5, 2}, { .AumentaOgniQuanteLivello, .DiminuisciOgniQuanteLivello, .VelocitaPresentazioneParola, CInt(.LivelloScelto)})
        End With
        Esegui(Sub()
                   Programma.Forms.FormMenu._Command1_0.PerformClick()
                   Dim Esercizio As FormConScrittura = Programma.Forms.FormConScrittura
                   Assert.StartsWith("lista in uso : lista2 ", Esercizio.lblLista.Text)
                   ' The speed bar at 5 is expected to show 0.5 seconds. Format uses the current
                   ' culture, so the decimal separator matches the form's.
                   Assert.StartsWith("Tempo : " & Format(0.5, "##0.###") & " sec.", Esercizio.lblTempo.Text)
                   Esercizio.CommandMostraParola.PerformClick()
                   ' With sequential order and capitals chosen, the first word shown from lista2
                   ' is expected as CASA.
                   Assert.Equal("CASA", Esercizio.LabelParolaDaLeggere.Text)
                   Assert.Equal(CharacterCasing.Upper, Esercizio.TextParolaDaScrivere.CharacterCasing)
               End Sub)
    End Sub

    <Fact>
    Public Sub FontEColoriSceltiArrivanoAllEsercizio()
        Ricomincia()
        Dim Configura As FormConfigura = ApriConfigurazione()
        Esegui(Sub()
                   Configura.TabControl1.SelectedTab = Configura.TabPage3
                   ' Risposta is set before each click. Interfaccia's timer hands that Font or
                   ' Color to the dialog the button opens and answers OK.
                   Risposta = New Font(FontFamily.GenericSansSerif, 20)
                   Configura.CommandSceltaFont.PerformClick()
                   Dim Scelte As New Dictionary(Of Button, Color) From {
                       {Configura.CommandSceltaColoreFont, Color.Red}, {Configura.Command1, Color.Green},
                       {Configura.CommandSceltaColoreBottoni, Color.Yellow}, {Configura.CommandSceltaColori, Color.Orange},
                       {Configura.CommandSceltaSfondoTesto, Color.Pink}}
                   For Each Scelta As KeyValuePair(Of Button, Color) In Scelte
                       Risposta = Scelta.Value
                       Scelta.Key.PerformClick()
                   Next
                   ' Each button colours its own preview control, in the same order as the
                   ' dictionary.
                   Assert.Equal({Color.Red, Color.Green, Color.Yellow, Color.Orange, Color.Pink},
                                {Configura.LabelFont2.ForeColor, Configura.LabelFont1.ForeColor, Configura.CommandVerificaColore.BackColor, Configura.FramePerSfondo.BackColor, Configura.LabelFont2.BackColor})
                   Assert.Equal(20, Configura.LabelFont1.Font.Size)
                   Configura.mnuEsci.PerformClick()
                   Programma.Forms.FormMenu._Command1_0.PerformClick()
                   Dim Esercizio As FormConScrittura = Programma.Forms.FormConScrittura
                   ' The same five colours move to the exercise: font colour on the answer box,
                   ' Command1's colour on the word label, then the buttons, the form background
                   ' and the answer box background.
                   Assert.Equal({Color.Red, Color.Green, Color.Yellow, Color.Orange, Color.Pink},
                                {Esercizio.TextParolaDaScrivere.ForeColor, Esercizio.LabelParolaDaLeggere.ForeColor, Esercizio.CommandMostraParola.BackColor, Esercizio.BackColor, Esercizio.TextParolaDaScrivere.BackColor})
                   Assert.Equal(20, Esercizio.LabelParolaDaLeggere.Font.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnaListaSiApreSiSvuotaESalvataDiventaUnLivello()
        Ricomincia()
        Dim Configura As FormConfigura = ApriConfigurazione()
        ' The level count is taken before saving, so the new list must raise it by exactly one.
        Dim Livelli As Integer = QuantiLivelli
        Esegui(Sub()
                   Configura.TabControl1.SelectedTab = Configura.TabPage4
                   Configura.ListBox1.SelectedItem = "lista2"
                   Configura.Button1.PerformClick()
                   Assert.Equal("lista2", Configura.Label1.Text)
                   ' The editor is expected to hold the file's lines, each followed by a line
                   ' break, including the last.
                   Assert.Equal(String.Join(vbNewLine, File.ReadAllLines(CartellaListe & "lista2.txt")) & vbNewLine, Configura.Text1.Text)
                   Configura.Command3.PerformClick()
                   Assert.Equal("", Configura.Text1.Text)
                   Configura.Text1.Text = "alfa" & vbNewLine & "beta"
                   ' The save dialog opened by Command2 is answered with this path.
                   Risposta = CartellaListe & "lista9.txt"
                   Configura.Command2.PerformClick()
               End Sub)
        Assert.Equal({"alfa", "beta"}, File.ReadAllLines(CartellaListe & "lista9.txt"))
        Assert.Equal(Livelli + 1, QuantiLivelli)
        ' ElencoListe counts from 1, so the new list is the last level. ListBox1 counts from 0, so
        ' the same list is at QuantiLivelli - 1.
        Assert.Equal("lista9", ElencoListe(QuantiLivelli))
        Assert.Equal("lista9", Leggi(Function() Configura.ListBox1.Items(QuantiLivelli - 1)))
    End Sub

    <Fact>
    Public Sub IlPuntatoreGrandeVaSuiControlliSoloConLImpostazione()
        Ricomincia()
        ' The configuration is opened again on each pass, because the pass ends by closing the
        ' exercise with mnuEsci.
        For Each Grande As Boolean In {False, True}
            Dim Configura As FormConfigura = ApriConfigurazione()
            Esegui(Sub()
                       Configura.TabControl1.SelectedTab = Configura.TabPage2
                       Configura.CheckUsaPuntatoreGrande.Checked = Grande
                       Configura.mnuEsci.PerformClick()
                       Programma.Forms.FormMenu._Command1_0.PerformClick()
                       Dim Esercizio As FormConScrittura = Programma.Forms.FormConScrittura
                       ' A cursor 48 pixels wide is taken as the large pointer. Every direct child
                       ' of the exercise form must match the setting, not only the button.
                       Assert.Equal(Grande, Esercizio.CommandMostraParola.Cursor.Size.Width = 48)
                       Assert.All(Esercizio.Controls.Cast(Of Control), Sub(c) Assert.Equal(Grande, c.Cursor.Size.Width = 48))
                       Esercizio.mnuEsci.PerformClick()
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub UnaImpostazioneCambiataRestaDopoLUscita()
        Ricomincia()
        ' As at a new user's first start: nothing saved yet, every setting at its default.
        For Each Salvate As String In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories)
            If Salvate.Contains("LetturaRapida.Tests") Then File.Delete(Salvate)
        Next
        ' Reload drops the values Ricomincia set in memory and reads the store that was just
        ' emptied.
        Impostazioni.Default.Reload()
        Dim Configura As FormConfigura = ApriConfigurazione()
        Esegui(Sub()
                   Scorri(Configura.HScrollVelocita, 23)
                   Configura.mnuEsci.PerformClick()
                   Programma.Forms.FormMenu._Command1_1.PerformClick()
               End Sub)
        ' What the program does once its last form is closed: My.Application's Shutdown saves My.Settings.
        Esegui(Sub() GetType(WindowsFormsApplicationBase).GetMethod("OnShutdown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Programma.Application, Nothing))
        ' Reloading again reads back what OnShutdown saved, so the 23 can come only from the saved
        ' file.
        Impostazioni.Default.Reload()
        Assert.Equal(23, Impostazioni.Default.VelocitaPresentazioneParola)
        ' A setting left at its default comes back too.
        Assert.Equal(Color.LightSteelBlue, Impostazioni.Default.QualeColoreSfondo)
    End Sub
End Class
