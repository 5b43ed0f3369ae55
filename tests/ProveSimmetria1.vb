Imports System.Reflection
Imports AxShockwaveFlashObjects
Imports Simmetria1
Imports Xunit

Public Class ProveSimmetria1

    'fa girare i messaggi delle finestre finché la condizione è vera, per 5 secondi al più
    Private Shared Function Attendi(ByVal Condizione As Func(Of Boolean)) As Boolean
        ' DoEvents lets timers and form events run on this thread while waiting, and the short
        ' sleep keeps the loop from spinning; the condition is checked once more after the
        ' deadline, so its last value decides.
        Dim Fine As Date = Now.AddSeconds(5)
        While Not Condizione() AndAlso Now < Fine
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return Condizione()
    End Function

    Private Shared Function Posti(ByVal Es As FormEs1) As Integer()
        ' Reads the private Posti array of the exercise form; the tests treat index 0 as unused
        ' and indexes 1 to 6 as the six chosen places.
        Return GetType(FormEs1).GetField("Posti", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Es)
    End Function

    'apre l'esercizio del pulsante del menu e aspetta che i sei posti siano colorati
    Private Shared Function ApriEsercizio(ByVal Pulsante As String) As FormEs1
        ' My.Forms returns the project's default instance, so each call gets the same form object
        ' until it is disposed.
        Dim Menu As FormMenu = Global.Simmetria1.My.MyProject.Forms.FormMenu
        Menu.Show()
        CType(Menu.Controls(Pulsante), Button).PerformClick()
        Dim Es As FormEs1 = Global.Simmetria1.My.MyProject.Forms.FormEs1
        Assert.True(Attendi(Function() Posti(Es)(6) <> 0))
        Return Es
    End Function

    'il clic sul posto n, come lo manda il filmato
    Private Shared Sub Clic(ByVal Es As FormEs1, ByVal n As Integer)
        ' Visual Basic keeps the handlers of the FSCommand event in a private field named
        ' FSCommandEvent; invoking it calls them as the control would on a click, without a mouse.
        Dim Evento As [Delegate] = GetType(AxShockwaveFlash).GetField("FSCommandEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Es.AxShockwaveFlash1)
        Evento.DynamicInvoke(Es.AxShockwaveFlash1, New _IShockwaveFlashEvents_FSCommandEvent("Oggetto(" & n & ")"))
    End Sub

    Private Shared Sub Esci(ByVal Es As FormEs1)
        Es.EsciToolStripMenuItem.PerformClick()
        ' Leaving the exercise must dispose its form and bring the menu back into view.
        Assert.True(Es.IsDisposed)
        Assert.True(Global.Simmetria1.My.MyProject.Forms.FormMenu.Visible)
    End Sub

    <Fact>
    Public Sub IlMenuSiApreSfumatoEConLeInformazioni()
        Dim Menu As FormMenu = Global.Simmetria1.My.MyProject.Forms.FormMenu
        Menu.Show()
        Dim Immagine As New Bitmap(Menu.Width, Menu.Height)
        Menu.DrawToBitmap(Immagine, New Rectangle(Point.Empty, Menu.Size))
        ' The left edge equals the menu's back colour and the right edge is white, as a horizontal
        ' fade from back colour to white draws it.
        Assert.Equal(Menu.BackColor.ToArgb, Immagine.GetPixel(0, Menu.Height - 2).ToArgb)
        Assert.Equal(Color.White.ToArgb, Immagine.GetPixel(Menu.Width - 1, Menu.Height - 2).ToArgb)

        Menu.mnuInformazioni.PerformClick()
        Dim Informazioni As Form = Application.OpenForms("FormInformazioni")
        Assert.Equal("Simmetria 1°", Informazioni.Controls("LabelNomeSw").Text)
        Assert.Equal("versione 2.0", Informazioni.Controls("LabelVersione").Text)
        Informazioni.Close()
    End Sub

    <Theory>
    <InlineData("Button3", 1, 28, 4, 5)>
    <InlineData("Button7", 2, 28, 6, 7)>
    <InlineData("Button9", 3, 28, 4, 7)>
    <InlineData("Button1", 4, 21, 0, 1)>
    <InlineData("Button2", 5, 21, 2, 3)>
    <InlineData("Button4", 6, 21, 0, 3)>
    Public Sub OgniPulsanteApreIlSuoEsercizio(ByVal Pulsante As String, ByVal Esercizio As Integer, ByVal QuantiPostiAttesi As Integer, ByVal PrimoFotogramma As Integer, ByVal UltimoFotogramma As Integer)
        Dim Es As FormEs1 = ApriEsercizio(Pulsante)
        Assert.Equal(Esercizio, QualeEsercizio)
        Assert.Equal(QuantiPostiAttesi, QuantiPosti)
        ' The frame is the last word of the control's text, which ends with the frame number.
        Dim Fotogramma As Integer = CInt(Es.AxShockwaveFlash1.Text.Split(" "c).Last)
        Assert.InRange(Fotogramma, PrimoFotogramma, UltimoFotogramma)
        Dim Scelti() As Integer = Posti(Es).Skip(1).ToArray
        Assert.Equal(6, Scelti.Distinct.Count)
        Assert.All(Scelti, Sub(n) Assert.InRange(n, 1, QuantiPostiAttesi))
        Esci(Es)
    End Sub

    <Fact>
    Public Sub UnClicSulPostoColoratoEEsattoAltroveEErrato()
        Dim Es As FormEs1 = ApriEsercizio("Button3")
        Clic(Es, Posti(Es)(1))
        ' The first number from 1 to 28 that is not a chosen place gives a wrong click.
        Clic(Es, Enumerable.Range(1, 28).Except(Posti(Es)).First)
        Assert.Equal("1", Es.CtrlEsattiErratiVerticale1.Controls("LabelNumeroEsatti").Text)
        Assert.Equal("1", Es.CtrlEsattiErratiVerticale1.Controls("LabelNumeroErrati").Text)
        Esci(Es)
    End Sub

    <Fact>
    Public Sub SeiPostiTrovatiFannoPartireUnNuovoEsercizio()
        Dim Es As FormEs1 = ApriEsercizio("Button3")
        Dim Filmato As String = Es.AxShockwaveFlash1.Movie
        For Each n As Integer In Posti(Es).Skip(1).ToArray
            Clic(Es, n)
        Next
        Assert.Equal("6", Es.CtrlEsattiErratiVerticale1.Controls("LabelNumeroEsatti").Text)
        ' After the sixth correct click a new movie must load and Timer1 must stop, which may take
        ' time, so the check waits.
        Assert.True(Attendi(Function() Es.AxShockwaveFlash1.Movie <> Filmato AndAlso Not Es.Timer1.Enabled))
        Esci(Es)
    End Sub

End Class
