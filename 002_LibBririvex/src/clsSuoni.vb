''' <summary>
''' Suona un file .wav senza fermare la finestra.
''' </summary>
Public Class clsSuoni
    Private m_Lettore As New System.Media.SoundPlayer

    'percorso del file .wav da suonare
    Public Property FileName() As String
        Get
            Return m_Lettore.SoundLocation
        End Get
        Set(ByVal Percorso As String)
            m_Lettore.SoundLocation = Percorso
        End Set
    End Property

    Public Sub Play()
        m_Lettore.Play()
    End Sub

    Public Sub Stoppa()
        m_Lettore.Stop()
    End Sub

End Class
