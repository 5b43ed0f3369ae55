Imports System.Reflection
Imports LibreiraGrafica
Imports Xunit

Public Class ProveLibreiraGrafica

    'preme il tasto sinistro del mouse sul foglio del controllo, nel punto (X, Y)
    Private Shared Sub Premi(ByVal Controllo As Control, ByVal X As Integer, ByVal Y As Integer)
        Dim Foglio As Control = Controllo.Controls("PictureBoxFoglio")
        ' OnMouseDown is protected, so it is called by reflection on the inner PictureBox named
        ' PictureBoxFoglio, raising MouseDown as one left click at (X, Y) would.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Foglio, New Object() {New MouseEventArgs(MouseButtons.Left, 1, X, Y, 0)})
    End Sub

    Private Shared Function Colore(ByVal Controllo As Control, ByVal X As Integer, ByVal Y As Integer) As Integer
        ' Reads the drawn pixel from the PictureBox image, which must be a Bitmap.
        Return CType(CType(Controllo.Controls("PictureBoxFoglio"), PictureBox).Image, Bitmap).GetPixel(X, Y).ToArgb
    End Function

    'lato del foglio: il controllo lo prende dalla sua PictureBox quando nasce
    Private Shared Function Lato(ByVal Controllo As Control) As Integer
        Return Controllo.Controls("PictureBoxFoglio").Width
    End Function

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(8)>
    <InlineData(12)>
    <InlineData(15)>
    Public Sub UnTrattoLasciaUnaCopiaInOgniSpecchio(ByVal Specchi As Integer)
        Dim Foglio As New ctrlFoglioDisegnoSimmetria
        Dim D As Integer = Lato(Foglio)
        Foglio.SpecchioOrizzontale = (Specchi And 1) <> 0
        Foglio.SpecchioVerticale = (Specchi And 2) <> 0
        Foglio.SpecchioDiagonale1 = (Specchi And 4) <> 0
        Foglio.SpecchioDiagonale2 = (Specchi And 8) <> 0
        ' With D = 400 the point is (57, 114), and the first press lands at (343, 286), its
        ' half-turn image.
        Dim Punto As New Point(D \ 7, 2 * D \ 7)

        'fuori dall'area permessa da ogni insieme di specchi: nessun segno
        Premi(Foglio, D - Punto.X, D - Punto.Y)
        ' Blue is the expected pen colour; here it must be absent.
        Assert.NotEqual(Color.Blue.ToArgb, Colore(Foglio, D - Punto.X, D - Punto.Y))

        'il punto e le sue immagini negli specchi accesi: due passi bastano, perché ogni
        'simmetria del quadrato è il prodotto di al più due specchi
        Premi(Foglio, Punto.X, Punto.Y)
        Dim Copie As New List(Of Point) From {Punto}
        For i As Integer = 1 To 2
            ' A snapshot is iterated because the list grows inside the loop. With Specchi = 3,
            ' pass one turns (57, 114) into (57, 286) and (343, 114), and pass two adds (343,
            ' 286), leaving four points after Distinct.
            For Each P As Point In Copie.ToArray
                If (Specchi And 1) <> 0 Then Copie.Add(New Point(P.X, D - P.Y))
                If (Specchi And 2) <> 0 Then Copie.Add(New Point(D - P.X, P.Y))
                ' Bit 4 maps (x, y) to (D - y, D - x) and bit 8 swaps x and y, the two diagonals.
                If (Specchi And 4) <> 0 Then Copie.Add(New Point(D - P.Y, D - P.X))
                If (Specchi And 8) <> 0 Then Copie.Add(New Point(P.Y, P.X))
            Next
            Copie = Copie.Distinct.ToList
        Next
        For Each P As Point In Copie
            Assert.Equal(Color.Blue.ToArgb, Colore(Foglio, P.X, P.Y))
        Next
    End Sub

    <Fact>
    Public Sub UnoSpecchioSpentoNonLavoraEDueVolteAccesoContaUnaVolta()
        Dim Foglio As New ctrlFoglioDisegnoSimmetria
        Dim D As Integer = Lato(Foglio)
        Foglio.SpecchioVerticale = True
        ' Switching the same mirror on twice must leave one vertical copy, and switching
        ' horizontal on then off must leave none.
        Foglio.SpecchioVerticale = True
        Foglio.SpecchioOrizzontale = True
        Foglio.SpecchioOrizzontale = False
        Premi(Foglio, 100, 200)
        Assert.Equal(Color.Blue.ToArgb, Colore(Foglio, D - 100, 200))
        Assert.NotEqual(Color.Blue.ToArgb, Colore(Foglio, 100, D - 200))
    End Sub

    <Fact>
    Public Sub NuovoFoglioCancellaIlDisegnoEGliSpecchi()
        Dim Foglio As New ctrlFoglioDisegnoSimmetria
        Dim D As Integer = Lato(Foglio)
        Foglio.SpecchioVerticale = True
        Premi(Foglio, 100, 200)
        ' A yellow new sheet must wipe the blue marks and switch the mirrors off; after turning
        ' horizontal on, only the horizontal copy is drawn and the vertical spot stays yellow.
        Foglio.NuovoFoglio(Color.Yellow)
        Assert.Equal(Color.Yellow.ToArgb, Colore(Foglio, 100, 200))
        Assert.False(Foglio.SpecchioVerticale)
        Foglio.SpecchioOrizzontale = True
        Premi(Foglio, 100, 200)
        Assert.Equal(Color.Blue.ToArgb, Colore(Foglio, 100, D - 200))
        Assert.Equal(Color.Yellow.ToArgb, Colore(Foglio, D - 100, 200))

        'dopo un cambio di misura il foglio nuovo prende la misura del controllo
        For Each Controllo As Control In New Control() {Foglio, New ctrlFoglioDisegno}
            ' With layout suspended the inner PictureBox keeps its old bounds, so the image can
            ' match the new Size only if NuovoFoglio takes it from the control itself.
            Controllo.SuspendLayout()
            Controllo.Size = New Size(D \ 2, D \ 2)
            ' Both controls are typed as Control here, so the method is called late bound by name.
            CallByName(Controllo, "NuovoFoglio", CallType.Method, Color.White)
            Assert.Equal(Controllo.Size, CType(Controllo.Controls("PictureBoxFoglio"), PictureBox).Image.Size)
        Next
    End Sub

    <Fact>
    Public Sub FoglioAQuadrettiDisegnaLeSueLinee()
        Dim Foglio As New ctrlFoglioDisegnoSimmetria
        Foglio.FoglioAQuadretti()
        ' A pixel on the top row and one on the left column must be grid lines, while (5, 5) must
        ' fall inside a square.
        Assert.NotEqual(Color.White.ToArgb, Colore(Foglio, 5, 0))
        Assert.NotEqual(Color.White.ToArgb, Colore(Foglio, 0, 5))
        Assert.Equal(Color.White.ToArgb, Colore(Foglio, 5, 5))
    End Sub

    <Fact>
    Public Sub SalvaImmagineScriveUnPngDa400Per400()
        Dim Fogli() As Control = {New ctrlFoglioDisegno, New ctrlFoglioDisegnoSimmetria}
        CType(Fogli(1), ctrlFoglioDisegnoSimmetria).SpecchioVerticale = True
        For Each Foglio As Control In Fogli
            Dim D As Integer = Lato(Foglio)
            Dim Percorso As String = IO.Path.GetTempFileName
            Premi(Foglio, D \ 7, D \ 7)
            CallByName(Foglio, "SalvaImmagine", CallType.Method, Percorso)
            ' The Bitmap keeps the file open until disposed, so Using must end before the file is
            ' deleted.
            Using Immagine As New Bitmap(Percorso)
                Assert.Equal(Imaging.ImageFormat.Png, Immagine.RawFormat)
                Assert.Equal(New Size(400, 400), Immagine.Size)
                ' The press at D \ 7 shows at 400 \ 7 in the saved image when the sheet side is
                ' 400.
                Assert.Equal(Color.Blue.ToArgb, Immagine.GetPixel(400 \ 7, 400 \ 7).ToArgb)
            End Using
            IO.File.Delete(Percorso)
        Next
    End Sub

    <Fact>
    Public Sub IlPuntoAManoLiberaECentratoSulCursore()
        Dim Foglio As New ctrlFoglioDisegno
        Foglio.ColorePennello = Color.Red
        Premi(Foglio, 100, 100)
        ' Red 6 pixels left of and 6 pixels above the press shows the dot spreads on both axes
        ' around the cursor, while (111, 111) lies outside it.
        Assert.Equal(Color.Red.ToArgb, Colore(Foglio, 94, 100))
        Assert.Equal(Color.Red.ToArgb, Colore(Foglio, 100, 94))
        Assert.NotEqual(Color.Red.ToArgb, Colore(Foglio, 111, 111))
    End Sub

End Class
