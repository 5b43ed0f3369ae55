''' <summary>
''' ImpostaForm copia l'icona di questa form su ogni form che imposta.
''' </summary>
Public Class FormAvvio

End Class
