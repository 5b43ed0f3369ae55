' Shows the main menu, where each exercise button writes three shared settings in ModuloBase and
' then opens FormEs1. The settings are the exercise number, a shape count and a place count. The
' Load handler applies the shared icon and cursor through ImpostaForm. OnPaint redraws a
' horizontal gradient background each time the form paints.
Option Explicit On
Friend Class FormMenu

    ''' <summary>
    ''' The base paint runs first, so the gradient is drawn over it with the same Graphics on every
    ''' repaint.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        LibBririvex.clsColoriForm.SfumaFormOrizzontale(0, Me, e.Graphics)
    End Sub

    Private Sub mnuInformazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInformazioni.Click
        LibBririvex.clsInformazioni.InformazioniMie("Simmetria 1°", "versione 2.0", 0, False)
    End Sub

    Private Sub FormMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImpostaForm(Me)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The menu is closed first, and Application.Exit then ends the message loop for every
        ' other open form as well.
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The settings are assigned before Show, so they are already set when FormEs1 opens.
        ' Exercises 1 to 3 differ only in this number.
        QualeEsercizio = 1
        QuanteForme = 6
        QuantiPosti = 28
        FormEs1.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        QualeEsercizio = 2
        QuanteForme = 6
        QuantiPosti = 28
        FormEs1.Show()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        QualeEsercizio = 3
        QuanteForme = 6
        QuantiPosti = 28
        FormEs1.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        QualeEsercizio = 4
        QuanteForme = 6
        ' Exercises 4 to 6 use 21 places instead of 28.
        QuantiPosti = 21
        FormEs1.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        QualeEsercizio = 5
        QuanteForme = 6
        QuantiPosti = 21
        FormEs1.Show()
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The last exercise uses the same six shapes and 21 places as exercises 4 and 5.
        QualeEsercizio = 6
        QuanteForme = 6
        QuantiPosti = 21
        FormEs1.Show()
    End Sub

End Class
