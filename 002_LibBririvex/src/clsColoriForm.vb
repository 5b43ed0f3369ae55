Imports System.Drawing.Drawing2D

Public Class clsColoriForm

    ' QualeVerso: 0 sfuma dal colore di sfondo della form (a sinistra) al bianco (a destra), un altro valore al contrario.
    Public Shared Sub SfumaFormOrizzontale(ByVal QualeVerso As Integer, ByVal QualeForm As Form, ByVal Grafica As Graphics)
        Dim Colori() As Color = {QualeForm.BackColor, Color.White}
        If QualeVerso <> 0 Then Array.Reverse(Colori)
        Dim MioPennello As New LinearGradientBrush(QualeForm.ClientRectangle, Colori(0), Colori(1), LinearGradientMode.Horizontal)
        Grafica.FillRectangle(MioPennello, QualeForm.ClientRectangle)
        MioPennello.Dispose()
    End Sub

End Class
