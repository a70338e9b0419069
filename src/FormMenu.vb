Friend Class FormMenu
  Inherits System.Windows.Forms.Form

  Private Sub FormMenu_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    ImpostaForm(Me)
    ' Runs after ImpostaForm, so the saved setting replaces the designer background.
    Me.BackColor = My.Settings.QualeColoreSfondo
  End Sub

  Public Sub mnuConfig_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConfig.Click
    FormConfigura.Show()
    Me.Close()
  End Sub

  Private Sub _Command1_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command1_1.Click
    Try
      Application.[Exit]()
    Catch ex As Exception
      Me.Close()
    End Try
  End Sub

  Private Sub _Command1_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command1_0.Click
    ' Opens the exercise modelessly, then closes the menu once it is shown.
    FormConScrittura.Show()
    Me.Close()
  End Sub

  Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
    ' Modal, so the menu waits until the about box closes.
    FormInformazioni.ShowDialog()
  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    FormSoloLettura.Show()
    Me.Close()
  End Sub

  Private Sub mnuDocum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocum.Click
    ' The manual must sit beside the executable; Windows opens it with the associated viewer.
    ' Mono hands no document to a viewer, so there xdg-open is asked for it.
    Dim Manuale As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "letturarapida.pdf")
    Try
      If Environment.OSVersion.Platform = PlatformID.Unix Then
        System.Diagnostics.Process.Start("xdg-open", """" & Manuale & """")
      Else
        System.Diagnostics.Process.Start(Manuale)
      End If
    Catch ex As Exception
      ' A missing manual or viewer is reported instead of ending the program.
      MsgBox("Non riesco ad aprire la documentazione: " & ex.Message, vbCritical, "Azione annullata")
    End Try
  End Sub
End Class
