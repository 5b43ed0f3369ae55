''' <summary>
''' Esempio della libreria: un foglio a mano libera e, accanto, un foglio a quadretti con gli specchi.
''' </summary>
Public Class FormEsempio

    'il primo argomento è la somma degli specchi: 1 orizzontale, 2 verticale, 4 diagonale1, 8 diagonale2
    Public Shared Sub Main(ByVal Argomenti() As String)
        Dim Specchi As Integer = 0
        If Argomenti.Length > 0 Then Specchi = CInt(Argomenti(0))
        Dim MiaForm As New FormEsempio
        With MiaForm.CtrlFoglioDisegnoSimmetria1
            .FoglioAQuadretti()
            .SpecchioOrizzontale = (Specchi And 1) <> 0
            .SpecchioVerticale = (Specchi And 2) <> 0
            .SpecchioDiagonale1 = (Specchi And 4) <> 0
            .SpecchioDiagonale2 = (Specchi And 8) <> 0
        End With
        Application.Run(MiaForm)
    End Sub

    'alla chiusura salva i due fogli nella cartella di lavoro
    Private Sub FormEsempio_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        CtrlFoglioDisegno1.SalvaImmagine("foglio.png")
        CtrlFoglioDisegnoSimmetria1.SalvaImmagine("simmetria.png")
    End Sub

End Class
