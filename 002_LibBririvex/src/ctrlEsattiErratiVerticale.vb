''' <summary>
''' Conta le risposte esatte e quelle errate e mostra i due numeri uno sopra l'altro,
''' ciascuno sotto la sua etichetta.
''' </summary>
Public Class ctrlEsattiErratiVerticale
    Private m_Esatti As Integer = 0
    Private m_Errati As Integer = 0

    'colore delle etichette e dei numeri: le Label prendono quello del controllo
    Public Property ColoreEtichette() As Color
        Get
            Return Me.ForeColor
        End Get
        Set(ByVal Colore As Color)
            Me.ForeColor = Colore
        End Set
    End Property

    'dimensione del font delle etichette e dei numeri
    Public Property DimensioneFont() As Integer
        Get
            Return CInt(Me.Font.Size)
        End Get
        Set(ByVal Dimensione As Integer)
            Me.Font = New Font(Me.Font.FontFamily, Dimensione)
        End Set
    End Property

    Public Property StringaEsatti() As String
        Get
            Return LabelEsatti.Text
        End Get
        Set(ByVal Testo As String)
            LabelEsatti.Text = Testo
        End Set
    End Property

    Public Property StringaErrati() As String
        Get
            Return LabelErrati.Text
        End Get
        Set(ByVal Testo As String)
            LabelErrati.Text = Testo
        End Set
    End Property

    Public Sub Azzera()
        m_Esatti = 0
        m_Errati = 0
        LabelNumeroEsatti.Text = m_Esatti.ToString
        LabelNumeroErrati.Text = m_Errati.ToString
    End Sub

    Public Sub Esatto()
        m_Esatti += 1
        LabelNumeroEsatti.Text = m_Esatti.ToString
    End Sub

    Public Sub Errato()
        m_Errati += 1
        LabelNumeroErrati.Text = m_Errati.ToString
    End Sub

End Class
