' Segnaposto (stand-in) del componente WinFormResizer, che qui non si può avere.
' Quando Target cambia dimensione, ogni controllo di Target tiene le sue proporzioni: posizione,
' dimensione e font seguono l'area client di Target, a partire da com'era a EndInit.
' Non fa alcun controllo di licenza.
Namespace FengariSystem.Windows.Forms

    Public Class WinFormResizer
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private m_AreaIniziale As Size
        Private m_Rettangoli As New Dictionary(Of Control, Rectangle)
        Private m_DimensioniFont As New Dictionary(Of Control, Single)

        Public Property Name() As String
        Public Property ReferenceDpi() As Integer
        Public Property ReferenceWidth() As Integer
        Public Property ReferenceHeight() As Integer
        Public Property SaveTargetBounds() As Boolean
        Public Property Target() As Form

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        'ricorda la disposizione che Target ha adesso
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            m_AreaIniziale = Target.ClientSize
            For Each Controllo As Control In Target.Controls
                m_Rettangoli(Controllo) = Controllo.Bounds
                m_DimensioniFont(Controllo) = Controllo.Font.Size
            Next
            AddHandler Target.Resize, AddressOf Target_Resize
        End Sub

        Private Sub Target_Resize(ByVal sender As Object, ByVal e As EventArgs)
            'una form ridotta a icona non ha area client da riempire
            If Target.ClientSize.Width = 0 OrElse Target.ClientSize.Height = 0 Then Exit Sub
            Dim ScalaX As Single = Target.ClientSize.Width / m_AreaIniziale.Width
            Dim ScalaY As Single = Target.ClientSize.Height / m_AreaIniziale.Height
            For Each Controllo As Control In m_Rettangoli.Keys
                Dim Rettangolo As Rectangle = m_Rettangoli(Controllo)
                Controllo.SetBounds(Rettangolo.X * ScalaX, Rettangolo.Y * ScalaY, Rettangolo.Width * ScalaX, Rettangolo.Height * ScalaY)
                Controllo.Font = New Font(Controllo.Font.FontFamily, m_DimensioniFont(Controllo) * Math.Min(ScalaX, ScalaY), Controllo.Font.Style)
            Next
            Target.Invalidate()
        End Sub

    End Class

End Namespace
