' A user control for freehand painting: holding the left button stamps filled circles of the
' chosen colour and size onto an off-screen bitmap that a picture box displays. NuovoFoglio sizes
' that bitmap to the control, fills it with a background colour and points the shared Foglio
' surface at it. The mouse handlers draw through Foglio, so NuovoFoglio must run first, as the
' constructor ensures.
Imports System.Drawing

Public Class ctrlFoglioDisegno
    ' ----- VARIABILI PUBBLICHE -----
    Public Foglio As Graphics

    ' ----- VARIABILI DI LIVELLO MODULARE -----
    Private m_MiaBitmap As New Bitmap(700, 700)
    Private m_DimensionePennello As Integer = 15
    Private m_ColorePennello As Color = Color.Blue
    Private m_MioPennello As Brush = New SolidBrush(Color.Blue)

    Public Sub New()
        ' .............................................
        ' ... inizializzo controllo
        InitializeComponent()
        ' .............................................
        ' ... inizializzo foglio
        NuovoFoglio(Color.White)
        ' .............................................
    End Sub

    Public Property ColorePennello() As Color
        Get
            Return m_ColorePennello
        End Get
        Set(ByVal Value As Color)
            m_ColorePennello = Value
            ' The previous brush is released before the new colour's brush replaces it, since
            ' DisegnaPunto paints with whatever brush is current.
            m_MioPennello.Dispose()
            m_MioPennello = New SolidBrush(m_ColorePennello)
        End Set
    End Property

    Public Property DimensionePennello() As Integer
        Get
            Return m_DimensionePennello
        End Get
        Set(ByVal Value As Integer)
            m_DimensionePennello = Value
        End Set
    End Property

    Public Sub SalvaImmagine(ByVal Percorso As String)
        Dim MiaBitmapMiniatura As Image
        ' The thumbnail is 400 by 400 pixels whatever the sheet's proportions, and it is written
        ' as PNG whatever extension Percorso has.
        MiaBitmapMiniatura = PictureBoxFoglio.Image.GetThumbnailImage(400, 400, Nothing, IntPtr.Zero)
        MiaBitmapMiniatura.Save(Percorso, System.Drawing.Imaging.ImageFormat.Png)
        MiaBitmapMiniatura.Dispose()
    End Sub

    Public Sub NuovoFoglio(ByVal QualeColore As Color)
        Dim MioSfondo As New SolidBrush(QualeColore)
        ' The old bitmap is kept until the picture box shows the new one, then disposed.
        Dim VecchiaBitmap As Bitmap = m_MiaBitmap
        PictureBoxFoglio.Width = Me.Width
        PictureBoxFoglio.Height = Me.Height
        ' The bitmap takes the picture box's size once the picture box is resized to the control.
        m_MiaBitmap = New Bitmap(PictureBoxFoglio.Width, PictureBoxFoglio.Height)
        ' .............................................
        ' ... imposto foglio su bitmap
        If Foglio IsNot Nothing Then Foglio.Dispose()
        Foglio = Graphics.FromImage(m_MiaBitmap)
        ' .............................................
        ' ... disegno rettangolo di sfondo
        Foglio.FillRectangle(MioSfondo, 0, 0, Me.Width, Me.Height)
        Foglio.DrawImage(m_MiaBitmap, 0, 0)
        '  ------------------------------------------
        PictureBoxFoglio.Image = m_MiaBitmap
        VecchiaBitmap.Dispose()
        MioSfondo.Dispose()
    End Sub

    Private Sub PictureBoxFoglio_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxFoglio.MouseDown
        Foglio.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed
        If e.Button = Windows.Forms.MouseButtons.Left Then
            DisegnaPunto(e.X, e.Y)
        End If
    End Sub

    Private Sub PictureBoxFoglio_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxFoglio.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            DisegnaPunto(e.X, e.Y)
        End If
        Foglio.DrawImage(m_MiaBitmap, 0, 0)
        PictureBoxFoglio.Image = m_MiaBitmap
    End Sub

    Private Sub DisegnaPunto(ByVal CoordX As Integer, ByVal CoordY As Integer)
        ' The dot is centred on the cursor, as in ctrlFoglioDisegnoSimmetria.
        Dim RifX As Integer = CoordX - m_DimensionePennello / 2
        Dim RifY As Integer = CoordY - m_DimensionePennello / 2
        Foglio.FillEllipse(m_MioPennello, RifX, RifY, m_DimensionePennello, m_DimensionePennello)
    End Sub

End Class
