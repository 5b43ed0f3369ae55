''' <summary>
''' Fills the information window with a program name and version and shows it modal or modeless.
''' When Secondi is positive, a timer is started first with the window stored in its Tag, and the
''' timer's first tick stops it and closes that window.
''' </summary>
Public Class clsInformazioni

    ' Secondi: dopo quanti secondi la finestra si chiude da sola (0 = resta aperta); Modale: True la apre con ShowDialog.
    Public Shared Sub InformazioniMie(ByVal NomeSw As String, ByVal Versione As String, ByVal Secondi As Integer, ByVal Modale As Boolean)
        Dim MiaForm As New FormInformazioni
        MiaForm.LabelNomeSw.Text = NomeSw
        MiaForm.LabelVersione.Text = Versione
        If Secondi > 0 Then
            Dim Orologio As New Timer
            ' Milliseconds: 3 seconds gives 3000.
            Orologio.Interval = Secondi * 1000
            Orologio.Tag = MiaForm
            AddHandler Orologio.Tick, AddressOf ChiudiInformazioni
            Orologio.Start()
        End If
        If Modale Then
            MiaForm.ShowDialog()
        Else
            MiaForm.Show()
        End If
    End Sub

    Private Shared Sub ChiudiInformazioni(ByVal sender As Object, ByVal e As EventArgs)
        Dim Orologio As Timer = CType(sender, Timer)
        Orologio.Stop()
        CType(Orologio.Tag, Form).Close()
    End Sub

End Class
