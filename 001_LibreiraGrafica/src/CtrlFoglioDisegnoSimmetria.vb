Imports System.Drawing.Drawing2D

''' <summary>
''' This is a square drawing sheet backed by one Bitmap. Foglio draws into that bitmap, and
''' PictureBoxFoglio shows it.
''' </summary>
Public Class ctrlFoglioDisegnoSimmetria
    Inherits System.Windows.Forms.UserControl

    'Variabili Public

    'Usata nel codice che esiste nella form che ingloba
    'questo UserControl per disegnare sul foglio.
    Public Foglio As Graphics
    'VARIABILI PRIVATE
    'questa è la bitmap che contiene quello che è stato disegnato:
    Private m_MiaBitmap As Bitmap = New Bitmap(300, 300)
    'spessore del pennello (espresso in pixel):
    Private m_DimensionePennello As Integer = 15
    'colore del pennello (di default è blu):
    Private m_ColorePennello As Color = Color.Blue
    'Pennello (di default è blu):
    Private m_MioPennello As Brush = New SolidBrush(Color.Blue)
    'Proprietà che permette di settare se usare o meno lo specchio orizzontale.
    Private m_SpecchioOrizzontale As Boolean = False
    'Proprietà che permette di settare se usare o meno lo specchio verticale.
    Private m_SpecchioVerticale As Boolean = False
    'Proprietà che permette di settare se usare o meno lo specchio diagonale1.
    Private m_SpecchioDiagonale1 As Boolean = False
    'Proprietà che permette di settare se usare o meno lo specchio diagonale2.
    Private m_SpecchioDiagonale2 As Boolean = False
    'Dimensione del foglio di riferimento
    Dim DimensioneFoglio As Integer = 0
    'Dimensione di metà foglio di riferimento (è importante)
    Dim MezzaDimensioneFoglio As Integer = 0
    'Questa variabile memorizza il NUMERO di specchi.
    'Per farlo utilizza la numerazione binaria di potenze di 2 esatte:
    'specchio orizzontale = 1
    'specchio verticale = 2
    'specchio diagonale1 = 4
    'specchio diagonale2 = 8
    Dim m_NumeroSpecchi As Integer = 0

    'PUBLIC
    'il costruttore della classe
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' This must come after InitializeComponent, because NuovoFoglio reads and resizes
        ' PictureBoxFoglio. It replaces the 300x300 starting bitmap.
        NuovoFoglio(Color.White)
    End Sub

    'Imposta il colore del pennello
    Public Property ColorePennello() As Color
        Get
            ColorePennello = m_ColorePennello
        End Get
        Set(ByVal Colore As Color)
            m_ColorePennello = Colore
            'imposta anche l'oggetto pennello
            m_MioPennello.Dispose()
            m_MioPennello = New System.Drawing.SolidBrush(m_ColorePennello)
        End Set
    End Property

    Public Property DimensionePennello() As Integer
        Get
            DimensionePennello = m_DimensionePennello
        End Get
        Set(ByVal Dimensione As Integer)
            ' This takes effect from the next dot onward. Dots already drawn keep the size they
            ' had.
            m_DimensionePennello = Dimensione
        End Set
    End Property

    Public Property SpecchioVerticale() As Boolean
        'Proprietà che permette di settare se usare o meno lo specchio verticale.
        Get
            SpecchioVerticale = m_SpecchioVerticale
        End Get
        Set(ByVal Stato As Boolean)
            ' The count follows the flag: True adds 2 once, False takes it away.
            If Stato <> m_SpecchioVerticale Then m_NumeroSpecchi += If(Stato, 2, -2)
            m_SpecchioVerticale = Stato
            If m_SpecchioVerticale = True Then
                ' The guide line is painted into the bitmap itself, so it also appears in the
                ' saved PNG until the next NuovoFoglio.
                DisegnaSpecchioVerticale()
            End If
        End Set
    End Property

    Private Sub DisegnaSpecchioVerticale()
        'questa funzione disegna una linea verticale 
        'che rappresenta lo specchio verticale.
        Dim MiaPenna As New Pen(Color.LightGray, 2)
        Foglio.DrawLine(MiaPenna, MezzaDimensioneFoglio, 0, MezzaDimensioneFoglio, DimensioneFoglio)
        MiaPenna.Dispose()
    End Sub


    Public Property SpecchioOrizzontale() As Boolean
        'Proprietà che permette di settare se usare o meno lo specchio orizzontale.
        Get
            SpecchioOrizzontale = m_SpecchioOrizzontale
        End Get
        Set(ByVal Stato As Boolean)
            If Stato <> m_SpecchioOrizzontale Then m_NumeroSpecchi += If(Stato, 1, -1)
            m_SpecchioOrizzontale = Stato
            If m_SpecchioOrizzontale = True Then
                DisegnaSpecchioOrizzontale()
            End If
        End Set
    End Property

    Private Sub DisegnaSpecchioOrizzontale()
        'questa funzione disegna una linea orizzontale 
        'che rappresenta lo specchio orizzontale.
        Dim MiaPenna As New Pen(Color.LightGray, 2)
        Foglio.DrawLine(MiaPenna, 0, MezzaDimensioneFoglio, DimensioneFoglio, MezzaDimensioneFoglio)
        MiaPenna.Dispose()
    End Sub


    Public Property SpecchioDiagonale1() As Boolean
        'Proprietà che permette di settare se usare o meno lo specchio diagonale1.
        Get
            SpecchioDiagonale1 = m_SpecchioDiagonale1
        End Get
        Set(ByVal Stato As Boolean)
            If Stato <> m_SpecchioDiagonale1 Then m_NumeroSpecchi += If(Stato, 4, -4)
            m_SpecchioDiagonale1 = Stato
            If m_SpecchioDiagonale1 = True Then
                DisegnaSpecchioDiagonale1()
            End If
        End Set
    End Property

    Private Sub DisegnaSpecchioDiagonale1()
        'questa funzione disegna una linea diagonale 
        'che rappresenta lo specchio diagonale1.
        Dim MiaPenna As New Pen(Color.LightGray, 2)
        Foglio.DrawLine(MiaPenna, DimensioneFoglio, 0, 0, DimensioneFoglio)
        MiaPenna.Dispose()
    End Sub

    Public Property SpecchioDiagonale2() As Boolean
        'Proprietà che permette di settare se usare o meno lo specchio diagonale2.
        Get
            SpecchioDiagonale2 = m_SpecchioDiagonale2
        End Get
        Set(ByVal Stato As Boolean)
            If Stato <> m_SpecchioDiagonale2 Then m_NumeroSpecchi += If(Stato, 8, -8)
            m_SpecchioDiagonale2 = Stato
            If m_SpecchioDiagonale2 = True Then
                DisegnaSpecchioDiagonale2()
            End If
        End Set
    End Property

    Private Sub DisegnaSpecchioDiagonale2()
        'questa funzione disegna una linea diagonale 
        'che rappresenta lo specchio diagonale2.
        Dim MiaPenna As New Pen(Color.LightGray, 2)
        Foglio.DrawLine(MiaPenna, 0, 0, DimensioneFoglio, DimensioneFoglio)
        MiaPenna.Dispose()
    End Sub

    Public Sub SalvaImmagine(ByVal Percorso As String)
        Dim MiniatureBitmap400 As Image
        'Deve riscalare l'immagine a 400 pixel x 400 pixel
        MiniatureBitmap400 = PictureBoxFoglio.Image.GetThumbnailImage(400, 400, Nothing, Nothing)
        MiniatureBitmap400.Save(Percorso, System.Drawing.Imaging.ImageFormat.Png)
        MiniatureBitmap400.Dispose()
    End Sub


    Public Sub NuovoFoglio(ByVal QualeColore As Color)
        Dim MioPennello As New SolidBrush(QualeColore)
        ' This turns every mirror off without drawing any guide line. Mirrors must be set again
        ' after each new sheet.
        m_NumeroSpecchi = 0
        m_SpecchioOrizzontale = False
        m_SpecchioVerticale = False
        m_SpecchioDiagonale1 = False
        m_SpecchioDiagonale2 = False
        Dim VecchiaBitmap As Bitmap = m_MiaBitmap
        PictureBoxFoglio.Width = Me.Width
        PictureBoxFoglio.Height = Me.Height
        'ridimensiona la bitmap
        m_MiaBitmap = New Bitmap(PictureBoxFoglio.Width, PictureBoxFoglio.Height)
        ' This creates a new Graphics, so settings made on the previous one, such as
        ' SmoothingMode, are lost here.
        If Foglio IsNot Nothing Then Foglio.Dispose()
        Foglio = Graphics.FromImage(m_MiaBitmap)
        Foglio.FillRectangle(MioPennello, 0, 0, Me.Width, Me.Height)
        Foglio.DrawImage(m_MiaBitmap, 0, 0)
        PictureBoxFoglio.Image = m_MiaBitmap
        VecchiaBitmap.Dispose()
        MioPennello.Dispose()
        ' Only the width is used. Every mirror formula treats the sheet as square with side
        ' DimensioneFoglio.
        DimensioneFoglio = PictureBoxFoglio.Width
        ' This rounds to even, so 700 gives 350 and 701 gives 350 as well.
        MezzaDimensioneFoglio = DimensioneFoglio / 2
    End Sub


    'PRIVATE

    Private Sub PictureBoxFoglio_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxFoglio.MouseDown
        ' This is set again on every press because NuovoFoglio may have replaced Foglio since the
        ' last press.
        Foglio.SmoothingMode = SmoothingMode.HighSpeed
        'Si è scelto di conservare gli oggetti grafici ma di unire tutti 
        'in perfezione. HighSpeed fa andare più veloce.
        '________BLOCCO PER DISEGNARE A MANO LIBERA in stato "mouse button premuto"__________
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'disegna il punto specificato
            DisegnaPunto(e.X, e.Y)
        End If
    End Sub

    Private Sub PictureBoxFoglio_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxFoglio.MouseMove
        '________BLOCCO PER DISEGNARE A MANO LIBERA in stato "mouse button premuto"__________
        If e.Button = MouseButtons.Left Then
            DisegnaPunto(e.X, e.Y)
        End If
        Foglio.DrawImage(m_MiaBitmap, 0, 0)
        ' This runs on every move, with or without a pressed button, so the box always shows the
        ' latest state of the bitmap.
        PictureBoxFoglio.Image = m_MiaBitmap
    End Sub

    'Disegna un punto
    Private Sub DisegnaPunto(ByVal CoordX As Integer, ByVal CoordY As Integer)
        Dim RifX As Integer
        Dim RifY As Integer
        'serve per trovare le coordinate che permettono 
        'di posizionare il punto al centro del cursore del mouse:
        RifX = (CoordX - m_DimensionePennello / 2)
        RifY = (CoordY - m_DimensionePennello / 2)
        '1) specchio orizzontale:
        If m_NumeroSpecchi = 1 Then
            ' The whole dot must lie in the top half, so strokes made in the bottom half leave no
            ' mark.
            If CoordY + m_DimensionePennello / 2 <= MezzaDimensioneFoglio Then
                Foglio.FillEllipse(m_MioPennello, RifX, RifY, m_DimensionePennello, m_DimensionePennello)
                ' Reflects the dot across the horizontal centre line. With side 700 (half 350),
                ' brush 15 and RifY 92, the dot spans 92..107 and the copy starts at 350 + 258 -
                ' 15 = 593, spanning 593..608.
                Dim RifY2 As Integer = MezzaDimensioneFoglio + (MezzaDimensioneFoglio - RifY) - m_DimensionePennello
                Foglio.FillEllipse(m_MioPennello, RifX, RifY2, m_DimensionePennello, m_DimensionePennello)
            End If
        End If
        '2) specchio verticale:
        If m_NumeroSpecchi = 2 Then
            If CoordX + m_DimensionePennello / 2 <= MezzaDimensioneFoglio Then
                Foglio.FillEllipse(m_MioPennello, RifX, RifY, m_DimensionePennello, m_DimensionePennello)
                Dim RifX2 As Integer = MezzaDimensioneFoglio + (MezzaDimensioneFoglio - RifX) - m_DimensionePennello
                Foglio.FillEllipse(m_MioPennello, RifX2, RifY, m_DimensionePennello, m_DimensionePennello)
            End If
        End If
        '3) specchio verticale e orizzontale contemporaneamente:
        If m_NumeroSpecchi = 3 Then
            If (CoordX + m_DimensionePennello / 2 <= MezzaDimensioneFoglio) And (CoordY + m_DimensionePennello / 2 <= MezzaDimensioneFoglio) Then
                Foglio.FillEllipse(m_MioPennello, RifX, RifY, m_DimensionePennello, m_DimensionePennello)
                Dim RifX2 As Integer = MezzaDimensioneFoglio + (MezzaDimensioneFoglio - RifX) - m_DimensionePennello
                Dim RifY2 As Integer = MezzaDimensioneFoglio + (MezzaDimensioneFoglio - RifY) - m_DimensionePennello
                Foglio.FillEllipse(m_MioPennello, RifX2, RifY, m_DimensionePennello, m_DimensionePennello)
                Foglio.FillEllipse(m_MioPennello, RifX, RifY2, m_DimensionePennello, m_DimensionePennello)
                Foglio.FillEllipse(m_MioPennello, RifX2, RifY2, m_DimensionePennello, m_DimensionePennello)
            End If
        End If
        '4) specchio diagonale1 
        If m_NumeroSpecchi = 4 Then
            If (CoordX + CoordY) + m_DimensionePennello / 2 <= DimensioneFoglio Then
                Foglio.FillEllipse(m_MioPennello, RifX, RifY, m_DimensionePennello, m_DimensionePennello)

                ' Reflection across the line x + y = DimensioneFoglio maps (x, y) to (D - y, D -
                ' x), taken on the far corner of the dot's box. With D 700, RifX 92 and RifY 192,
                ' the copy starts at (493, 593).
                Dim RifXSpecchiata As Integer = DimensioneFoglio - (RifY + m_DimensionePennello)
                Dim RifYSpecchiata As Integer = DimensioneFoglio - (RifX + m_DimensionePennello)
                Foglio.FillEllipse(m_MioPennello, RifXSpecchiata, RifYSpecchiata, m_DimensionePennello, m_DimensionePennello)
            End If
        End If
        '5) specchio diagonale2:
        If m_NumeroSpecchi = 8 Then
            ' Simplifies to CoordX + half brush <= CoordY, so only the area below the diagonal
            ' from the top-left corner takes strokes.
            If (CoordX + (DimensioneFoglio - CoordY)) + m_DimensionePennello / 2 <= DimensioneFoglio Then
                Foglio.FillEllipse(m_MioPennello, RifX, RifY, m_DimensionePennello, m_DimensionePennello)
                ' Reflection across y = x only swaps the coordinates, so the arguments are passed
                ' in swapped order.
                Foglio.FillEllipse(m_MioPennello, RifY, RifX, m_DimensionePennello, m_DimensionePennello)
            End If
        End If
        '6) specchio diagonale1 e specchio diagonale2
        If m_NumeroSpecchi = 12 Then
            ' Only the condition of the y = x diagonal is tested, so the stroke half is decided by
            ' that axis.
            If (CoordX + (DimensioneFoglio - CoordY)) + m_DimensionePennello / 2 <= DimensioneFoglio Then
                Foglio.FillEllipse(m_MioPennello, RifX, RifY, m_DimensionePennello, m_DimensionePennello)

                Dim RifXSpecchiata As Integer = DimensioneFoglio - (RifY + m_DimensionePennello)
                Dim RifYSpecchiata As Integer = DimensioneFoglio - (RifX + m_DimensionePennello)
                Foglio.FillEllipse(m_MioPennello, RifXSpecchiata, RifYSpecchiata, m_DimensionePennello, m_DimensionePennello)

                Foglio.FillEllipse(m_MioPennello, RifY, RifX, m_DimensionePennello, m_DimensionePennello)

                Dim RifXSpecchiata2 As Integer = DimensioneFoglio - (RifX + m_DimensionePennello)
                Dim RifYSpecchiata2 As Integer = DimensioneFoglio - (RifY + m_DimensionePennello)
                ' Applying both diagonal reflections gives the point reflection through the centre
                ' of the sheet.
                Foglio.FillEllipse(m_MioPennello, RifXSpecchiata2, RifYSpecchiata2, m_DimensionePennello, m_DimensionePennello)
            End If
        End If

        '7) specchio verticale, orizzontale, diagonale1 e diagonale2
        If m_NumeroSpecchi = 15 Then
            ' Strokes are accepted only in the top-left quarter and below its diagonal. The eight
            ' copies below then fill the sheet with all four axes of symmetry.
            If ((CoordX + (DimensioneFoglio - CoordY)) + m_DimensionePennello / 2 <= DimensioneFoglio) AndAlso _
            ((CoordX + m_DimensionePennello / 2 <= MezzaDimensioneFoglio) And (CoordY + m_DimensionePennello / 2 <= MezzaDimensioneFoglio)) Then
                Foglio.FillEllipse(m_MioPennello, RifX, RifY, m_DimensionePennello, m_DimensionePennello)

                Dim RifX2 As Integer = MezzaDimensioneFoglio + (MezzaDimensioneFoglio - RifX) - m_DimensionePennello
                Dim RifY2 As Integer = MezzaDimensioneFoglio + (MezzaDimensioneFoglio - RifY) - m_DimensionePennello
                Foglio.FillEllipse(m_MioPennello, RifX2, RifY, m_DimensionePennello, m_DimensionePennello)
                Foglio.FillEllipse(m_MioPennello, RifX, RifY2, m_DimensionePennello, m_DimensionePennello)
                Foglio.FillEllipse(m_MioPennello, RifX2, RifY2, m_DimensionePennello, m_DimensionePennello)

                Foglio.FillEllipse(m_MioPennello, RifX, RifY, m_DimensionePennello, m_DimensionePennello)

                Dim RifXSpecchiata As Integer = DimensioneFoglio - (RifY + m_DimensionePennello)
                Dim RifYSpecchiata As Integer = DimensioneFoglio - (RifX + m_DimensionePennello)
                Foglio.FillEllipse(m_MioPennello, RifXSpecchiata, RifYSpecchiata, m_DimensionePennello, m_DimensionePennello)

                Foglio.FillEllipse(m_MioPennello, RifY, RifX, m_DimensionePennello, m_DimensionePennello)

                Dim RifXSpecchiata2 As Integer = DimensioneFoglio - (RifX + m_DimensionePennello)
                Dim RifYSpecchiata2 As Integer = DimensioneFoglio - (RifY + m_DimensionePennello)
                Foglio.FillEllipse(m_MioPennello, RifXSpecchiata2, RifYSpecchiata2, m_DimensionePennello, m_DimensionePennello)


                Dim RifX2_2 As Integer = MezzaDimensioneFoglio + (MezzaDimensioneFoglio - RifY) - m_DimensionePennello
                'il 1 che sta ad indicare la "y" è riferito a del primo RifY (con gli 2)
                Foglio.FillEllipse(m_MioPennello, RifX2_2, RifX, m_DimensionePennello, m_DimensionePennello)

                Dim RifY2_2 As Integer = MezzaDimensioneFoglio + (MezzaDimensioneFoglio - RifX) - m_DimensionePennello
                'il 1 che sta ad indicare la "y" è riferito a del primo RifY (con gli 2)
                Foglio.FillEllipse(m_MioPennello, RifY, RifY2_2, m_DimensionePennello, m_DimensionePennello)
            End If
        End If
    End Sub

    Public Sub FoglioAQuadretti()
        'questa funzione disegna un foglio di carta a quadretti
        Dim MiaPenna As New Pen(Color.FromArgb(100, Color.Black))
        ' With a 700 sheet the spacing is 35, which gives 21 lines each way. Below 11 pixels the
        ' spacing rounds to 0, and a Step of 0 never advances the loop.
        Dim SpaziatureQuadretti As Integer = DimensioneFoglio / 20
        For CoordY As Integer = 0 To DimensioneFoglio Step SpaziatureQuadretti
            Foglio.DrawLine(MiaPenna, 0, CoordY, DimensioneFoglio, CoordY)
        Next
        For CoordX As Integer = 0 To DimensioneFoglio Step SpaziatureQuadretti
            Foglio.DrawLine(MiaPenna, CoordX, 0, CoordX, DimensioneFoglio)
        Next
        MiaPenna.Dispose()
        Foglio.DrawImage(m_MiaBitmap, 0, 0)
        PictureBoxFoglio.Image = m_MiaBitmap
    End Sub
End Class
