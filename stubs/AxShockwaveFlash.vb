' Segnaposto (stand-in) del controllo ActiveX Shockwave Flash, che qui non si può avere.
' Non riproduce filmati: mostra il nome del filmato e il fotogramma, e 28 posti numerati
' che SetVariable colora e segna come trovati; un clic su un posto non trovato manda FSCommand.
Namespace AxShockwaveFlashObjects

    Public Class _IShockwaveFlashEvents_FSCommandEvent
        Public command As String

        Public Sub New(ByVal command As String)
            Me.command = command
        End Sub
    End Class

    Public Class AxShockwaveFlash
        Implements System.ComponentModel.ISupportInitialize

        Private Const QuantiPosti As Integer = 28
        Private Const Colonne As Integer = 7
        Private Const AltezzaTitolo As Integer = 30

        Private m_Movie As String = ""
        Private m_Fotogramma As Integer = 0
        Private m_Colori(QuantiPosti) As Color
        Private m_Trovati(QuantiPosti) As Boolean
        Private m_QualeOggetto As Integer = 0

        Public Event FSCommand(ByVal sender As Object, ByVal e As _IShockwaveFlashEvents_FSCommandEvent)

        'lo stato salvato del controllo ActiveX: il segnaposto non lo usa
        Public Property OcxState() As AxHost.State

        'un filmato nuovo riparte con tutti i posti bianchi e nessuno trovato
        Public Property Movie() As String
            Get
                Return m_Movie
            End Get
            Set(ByVal Percorso As String)
                m_Movie = Percorso
                ReDim m_Colori(QuantiPosti)
                ReDim m_Trovati(QuantiPosti)
                AggiornaTitolo()
            End Set
        End Property

        Public Sub GotoFrame(ByVal Fotogramma As Integer)
            m_Fotogramma = Fotogramma
            AggiornaTitolo()
        End Sub

        'il segnaposto non riproduce nulla, quindi non c'è nulla da fermare
        Public Sub [Stop]()
        End Sub

        'QualeOggetto = "n" sceglie il posto n, "ns" lo segna anche come trovato;
        'TestoColore.QualeColore = "RRGGBB" colora il posto scelto
        Public Sub SetVariable(ByVal Nome As String, ByVal Valore As String)
            Select Case Nome
                Case "QualeOggetto"
                    m_QualeOggetto = CInt(Valore.TrimEnd("s"c))
                    If Valore.EndsWith("s") Then m_Trovati(m_QualeOggetto) = True
                Case "TestoColore.QualeColore"
                    m_Colori(m_QualeOggetto) = Color.FromArgb(Convert.ToInt32("FF" & Valore, 16))
            End Select
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private Sub AggiornaTitolo()
            Me.Text = m_Movie.Substring(m_Movie.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1) & "  fotogramma " & m_Fotogramma
            Invalidate()
        End Sub

        'il rettangolo del posto n, in una griglia di 7 colonne e 4 righe sotto il titolo
        Private Function Posto(ByVal n As Integer) As Rectangle
            Dim Larghezza As Integer = ClientSize.Width \ Colonne
            Dim Altezza As Integer = (ClientSize.Height - AltezzaTitolo) \ (QuantiPosti \ Colonne)
            Dim Riquadro As New Rectangle(((n - 1) Mod Colonne) * Larghezza, AltezzaTitolo + ((n - 1) \ Colonne) * Altezza, Larghezza, Altezza)
            Riquadro.Inflate(-6, -6)
            Return Riquadro
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawString(Me.Text, Me.Font, Brushes.Black, 6, 6)
            For n As Integer = 1 To QuantiPosti
                Dim Riquadro As Rectangle = Posto(n)
                Dim Colore As Color = IIf(m_Colori(n).IsEmpty, Color.White, m_Colori(n))
                Using Pennello As New SolidBrush(Colore), Penna As New Pen(Color.Black, IIf(m_Trovati(n), 5, 1))
                    e.Graphics.FillRectangle(Pennello, Riquadro)
                    e.Graphics.DrawRectangle(Penna, Riquadro)
                End Using
                e.Graphics.DrawString(n.ToString & IIf(m_Trovati(n), " trovato", ""), Me.Font, Brushes.Black, Riquadro.X + 4, Riquadro.Y + 4)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For n As Integer = 1 To QuantiPosti
                If Posto(n).Contains(e.Location) AndAlso Not m_Trovati(n) Then
                    RaiseEvent FSCommand(Me, New _IShockwaveFlashEvents_FSCommandEvent("Oggetto(" & n & ")"))
                End If
            Next
        End Sub

    End Class

End Namespace
