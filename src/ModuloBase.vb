' Shared helpers for the program's forms and lists: they give each form the same icon, maximized
' size, navy background and optional large cursor, play the right and wrong feedback sounds, copy
' a folder tree, order list names and grow exercise tables. The public fields hold the lists
' folder, a level count and up to 1001 list names for other code to share.
Imports System.IO
Imports System.Windows.Forms
Imports LibreriaBririvex
Imports LibreriaBririvex.Keyboard

Module ModuloBase
    ''' <summary>
    ''' Built from the user's Documents folder and ending in a backslash, so a list file name can be
    ''' appended directly.
    ''' </summary>
    Public CartellaListe As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\ProgrammiBririvex\LetturaRapida\Liste\"
    Public QuantiLivelli As Integer = 0
    Public ElencoListe(1000) As String
    Public Sub ImpostaForm(ByRef QualeForm As Form)


        QualeForm.Icon = FormAvvio.Icon

        QualeForm.WindowState = FormWindowState.Maximized

        QualeForm.BackColor = Color.Navy

        Try
            If My.Settings.UsaPuntatoreGrande Then
                ' The cursor file is a relative path; if loading fails, the empty Catch leaves the
                ' default cursor in place.
                QualeForm.Cursor = New Cursor("Bigmaus.cur")
                Dim mycontrol As Control
                ' Only the form's direct controls are changed, not controls nested inside
                ' containers.
                For Each mycontrol In QualeForm.Controls
                    mycontrol.Cursor = New Cursor("Bigmaus.cur")
                Next
            End If
        Catch ex As Exception
        End Try

    End Sub

    Public Sub SuonoSi()
        Try
            If My.Settings.SuoniRinforzo = False Then Exit Sub
            Dim Suono As New clsSuoni
            Suono.FileName = My.Application.Info.DirectoryPath & "\suoni\si.wav"
            Suono.PlaySync()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub SuonoNo()
        Try
            If My.Settings.SuoniRinforzo = False Then Exit Sub
            Dim Suono As New clsSuoni
            Suono.FileName = My.Application.Info.DirectoryPath & "\suoni\no.wav"
            Suono.PlaySync()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub CopiaCartellaEContenuto(ByVal CartellaOrigine As String, ByVal NomeCartellaDestinazione As String)
        ' A trailing separator lets each entry name be appended directly to the destination path.
        If NomeCartellaDestinazione(NomeCartellaDestinazione.Length - 1) <> Path.DirectorySeparatorChar Then
            NomeCartellaDestinazione &= Path.DirectorySeparatorChar
        End If
        If Not Directory.Exists(NomeCartellaDestinazione) Then
            Directory.CreateDirectory(NomeCartellaDestinazione)
        End If
        Dim Elemento As String
        Dim Elementi As String() = Directory.GetFileSystemEntries(CartellaOrigine)
        For Each Elemento In Elementi
            If Directory.Exists(Elemento) Then
                ' Subfolders are copied recursively under the same name inside the destination.
                CopiaCartellaEContenuto(Elemento, NomeCartellaDestinazione & Path.GetFileName(Elemento))
            Else
                ' Passing True replaces files that already exist at the destination.
                File.Copy(Elemento, NomeCartellaDestinazione & Path.GetFileName(Elemento), True)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The order of the levels: shorter names come first, then text order, so "lista2" comes before
    ''' "lista10". Nothing (the empty slot 0) has length 0 and sorts first.
    ''' </summary>
    Public Function ConfrontaNomiListe(ByVal a As String, ByVal b As String) As Integer
        If Len(a) = Len(b) Then Return String.Compare(a, b)
        Return Len(a) - Len(b)
    End Function

    ''' <summary>
    ''' Copies a full table of exercises into one twice as long before row Riga is written:
    ''' ReDim Preserve keeps only the last dimension.
    ''' </summary>
    Public Sub AllargaSePiena(ByRef Tabella(,) As String, ByVal Riga As Integer)
        If Riga <= Tabella.GetUpperBound(0) Then Exit Sub
        Dim PiuRighe(Riga * 2, Tabella.GetUpperBound(1)) As String
        ' Arrays are laid out row by row and the column count is unchanged, so for example a 3×4
        ' table's 12 cells land exactly in rows 0–2 of the 7×4 copy.
        Array.Copy(Tabella, PiuRighe, Tabella.Length)
        Tabella = PiuRighe
    End Sub

End Module
