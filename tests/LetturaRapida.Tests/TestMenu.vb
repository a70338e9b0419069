Imports System.IO
Imports Programma = LetturaRapida.My.MyProject

Public Class TestMenu
    <Fact>
    Public Sub IlMenuApreSchermateInformazioniEDocumentazione()
        Ricomincia()
        ' A recording xdg-open, the program Mono hands documents to, stands first on the PATH.
        Dim Cartella As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim Aperto As String = Path.Combine(Cartella, "aperto.txt")
        ' The script overwrites aperto.txt with its first argument, which is the path it was asked
        ' to open.
        File.WriteAllText(Path.Combine(Cartella, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & Aperto & vbLf)
        ' Waiting for chmod makes the script executable before PATH points at it.
        Process.Start("chmod", "+x " & Path.Combine(Cartella, "xdg-open")).WaitForExit()
        ' Prepending puts the folder ahead of any real xdg-open; PATH is not restored later in
        ' this test.
        Environment.SetEnvironmentVariable("PATH", Cartella & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Esegui(Sub()
                   Programma.Forms.FormMenu.mnuAbout.PerformClick()
                   ' The About item must leave exactly "FormInformazioni" in Risposte.
                   Assert.Equal({"FormInformazioni"}, Risposte)
                   Programma.Forms.FormMenu.mnuDocum.PerformClick()
               End Sub)
        ' Polls up to 50 times, 100 ms apart (about 5 s), because the document opens in a separate
        ' process. The Length check skips a file that exists but is still empty.
        For i As Integer = 1 To 50
            If File.Exists(Aperto) AndAlso New FileInfo(Aperto).Length > 0 Then Exit For
            Attendi(100)
        Next
        ' Trim drops the newline echo adds after the path.
        Assert.Equal(Path.Combine(Programma.Application.Info.DirectoryPath, "letturarapida.pdf"), File.ReadAllText(Aperto).Trim())
        Esegui(Sub()
                   ' Each exercise hides the menu while it is shown, and its mnuEsci brings the
                   ' menu back for the next button.
                   Programma.Forms.FormMenu._Command1_0.PerformClick()
                   Assert.True(Programma.Forms.FormConScrittura.Visible)
                   Assert.False(Programma.Forms.FormMenu.Visible)
                   Programma.Forms.FormConScrittura.mnuEsci.PerformClick()
                   Programma.Forms.FormMenu.Button1.PerformClick()
                   Assert.True(Programma.Forms.FormSoloLettura.Visible)
                   Programma.Forms.FormSoloLettura.mnuEsci.PerformClick()
                   Programma.Forms.FormMenu.mnuConfig.PerformClick()
                   Assert.True(Programma.Forms.FormConfigura.Visible)
               End Sub)
    End Sub
End Class
