Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Programma = LetturaRapida.My.MyProject
Imports Impostazioni = LetturaRapida.My.MySettings

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, and answers the windows that
''' would wait for a user: message boxes, modal forms and the file, colour and font dialogs.
''' </summary>
Public Module Interfaccia
    Private Ponte As Control
    Private Fine As Boolean
    ''' <summary>What the next dialog answers: a file name, a Color or a Font; Nothing cancels.</summary>
    Public Risposta As Object
    ''' <summary>The text of each message box and the name of each modal form answered.</summary>
    Public ReadOnly Risposte As New List(Of String)
    Public ListeAllAvvio() As String
    Public MenuDopoAvvio As Boolean

    Public Sub Esegui(ByVal Azione As Action)
        If Ponte Is Nothing Then Prepara()
        Ponte.Invoke(Azione)
    End Sub

    Public Function Leggi(Of T)(ByVal Valore As Func(Of T)) As T
        Dim Risultato As T
        Esegui(Sub() Risultato = Valore())
        Return Risultato
    End Function

    ''' <summary>Lets the UI thread run for a while, e.g. for a word's timer.</summary>
    Public Sub Attendi(ByVal Millisecondi As Integer)
        Thread.Sleep(Millisecondi)
        Esegui(Sub() Application.DoEvents())
    End Sub

    ''' <summary>The program's start, once per test run: FormAvvio, then "Avvio".</summary>
    Public Sub Avvia()
        If ListeAllAvvio IsNot Nothing Then Exit Sub
        Esegui(Sub() Programma.Forms.FormAvvio.Show())
        Attendi(200)
        Esegui(Sub()
                   ListeAllAvvio = CType(ElencoListe.Clone(), String())
                   Programma.Forms.FormAvvio.Command1.PerformClick()
                   MenuDopoAvvio = Programma.Forms.FormMenu.Visible
               End Sub)
    End Sub

    ''' <summary>Each test starts from the menu, with the default settings, sounds off and quick words.</summary>
    Public Sub Ricomincia()
        Avvia()
        Esegui(Sub()
                   For Each Finestra As Form In Application.OpenForms.Cast(Of Form).ToList()
                       Finestra.Close()
                   Next
                   Impostazioni.Default.Reset()
                   Impostazioni.Default.SuoniRinforzo = False
                   Impostazioni.Default.VelocitaPresentazioneParola = 1
                   Programma.Forms.FormMenu.Show()
               End Sub)
        Risposte.Clear()
        Risposta = Nothing
    End Sub

    ''' <summary>Raises a protected event method, such as OnKeyUp, as the user's action would.</summary>
    Public Sub Solleva(ByVal Controllo As Control, ByVal Metodo As String, ByVal Argomenti As EventArgs)
        Controllo.GetType().GetMethod(Metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Controllo, {Argomenti})
    End Sub

    Public Sub Scrivi(ByVal Casella As TextBox, ByVal Testo As String)
        Casella.Text = Testo
        Solleva(Casella, "OnKeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    Private Sub Prepara()
        Directory.SetCurrentDirectory(Programma.Application.Info.DirectoryPath)
        Dim Pronto As New ManualResetEvent(False)
        Dim Filo As New Thread(Sub()
                                   Ponte = New Control
                                   Ponte.CreateControl()
                                   Dim Orologio As New Windows.Forms.Timer With {.Interval = 50}
                                   AddHandler Orologio.Tick, AddressOf Rispondi
                                   Orologio.Start()
                                   Pronto.Set()
                                   ' "Esci" ends the message loop, as it ends the program; the tests go on.
                                   Do
                                       Application.Run()
                                   Loop Until Fine
                               End Sub)
        Filo.SetApartmentState(ApartmentState.STA)
        Filo.IsBackground = True
        Filo.Start()
        Pronto.WaitOne()
        ' The UI thread ends before the tests' domain is unloaded.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                             Fine = True
                                                             Ponte.Invoke(Sub() Application.ExitThread())
                                                             Filo.Join()
                                                         End Sub
    End Sub

    Private Sub Rispondi(ByVal sender As Object, ByVal e As EventArgs)
        For Each Finestra As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not Finestra.Modal Then Continue For
            Select Case Finestra.GetType().Name
                Case "MessageBoxForm"
                    Risposte.Add(CStr(Campo(Finestra, "msgbox_text")))
                    Finestra.Close()
                Case "DialogForm"
                    Dim Dialogo As Object = Campo(Finestra, "owner")
                    If TypeOf Dialogo Is FileDialog Then
                        ' Mono's file dialog takes a name only from its own box and button.
                        Campo(Dialogo, "fileNameComboBox").Text = Risposta
                        Campo(Dialogo, If(Risposta Is Nothing, "cancelButton", "openSaveButton")).PerformClick()
                    Else
                        If Risposta IsNot Nothing Then CallByName(Dialogo, If(TypeOf Dialogo Is ColorDialog, "Color", "Font"), CallType.Set, Risposta)
                        Finestra.DialogResult = If(Risposta Is Nothing, DialogResult.Cancel, DialogResult.OK)
                    End If
                Case Else
                    Risposte.Add(Finestra.Name)
                    Finestra.Close()
            End Select
        Next
    End Sub

    Private Function Campo(ByVal Oggetto As Object, ByVal Nome As String) As Object
        Dim Tipo As Type = Oggetto.GetType()
        Do While Tipo.GetField(Nome, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            Tipo = Tipo.BaseType
        Loop
        Return Tipo.GetField(Nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Oggetto)
    End Function
End Module
