''' <summary>
''' Runs a Flash exercise in rounds. Each round picks a movie and a frame based on QualeEsercizio,
''' and Timer1 then sends six distinct random positions, each with a colour, to the movie. FSCommand
''' events report the clicked object, which is matched against Posti to mark right or wrong on
''' CtrlEsattiErratiVerticale1. Reaching QuanteForme correct clicks starts Timer2, which begins the
''' next round. Posti and Colori use indices 1 to 6 only.
''' </summary>
Public Class FormEs1
    Dim MioRandom As New Random
    Dim Posti(6) As Integer
    Dim Colori(6) As String
    Dim QuanteFormeFatte As Integer = 0
    ''' <summary>
    ''' Flipped every round, so consecutive rounds alternate between the two movie files.
    ''' </summary>
    Dim UsoA As Boolean = False

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        FormMenu.Show()
        Me.Close()
    End Sub

    Private Sub FormEs1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' visualizza vuoti
        CtrlEsattiErratiVerticale1.Azzera()

    End Sub
    Private Sub FormEs1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        GeneraEsercizio()

    End Sub

    Private Sub GeneraEsercizio()
        UsoA = Not UsoA
        If UsoA Then
            AxShockwaveFlash1.Movie = My.Application.Info.DirectoryPath & "\swf\1\1a.swf"
        Else
            AxShockwaveFlash1.Movie = My.Application.Info.DirectoryPath & "\swf\1\1b.swf"
        End If
        ' Reset here so the completion count checked in the FSCommand handler starts from zero
        ' each round.
        QuanteFormeFatte = 0
        Select Case QualeEsercizio
            Case 1
                ' Random.Next excludes its upper bound, so this picks frame 4 or 5. Case 3 spans 4
                ' to 7, the union of cases 1 and 2, and case 6 likewise spans cases 4 and 5.
                AxShockwaveFlash1.GotoFrame(MioRandom.Next(4, 6))
                AxShockwaveFlash1.Stop()
            Case 2

                AxShockwaveFlash1.GotoFrame(MioRandom.Next(6, 8))
                AxShockwaveFlash1.Stop()
            Case 3
                AxShockwaveFlash1.GotoFrame(MioRandom.Next(4, 8))
                AxShockwaveFlash1.Stop()
            Case 4
                AxShockwaveFlash1.GotoFrame(MioRandom.Next(0, 2))
                AxShockwaveFlash1.Stop()
            Case 5
                AxShockwaveFlash1.GotoFrame(MioRandom.Next(2, 4))
                AxShockwaveFlash1.Stop()
            Case 6
                AxShockwaveFlash1.GotoFrame(MioRandom.Next(0, 4))
                AxShockwaveFlash1.Stop()
        End Select
        ' Positions and colours are assigned later, in Timer1_Tick.
        Timer1.Start()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        GeneraEsercizio()

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim PostiPosOk() As Integer
        Dim i, j, k As Integer

        ' Stopped at once so the tick runs only once per round.
        Timer1.Stop()

        ReDim PostiPosOk(QuantiPosti)

        ' Fills the pool 1 to QuantiPosti and leaves slot 0 unused. A drawn slot is set to 0 to
        ' mark it taken.
        For i = 1 To QuantiPosti
            PostiPosOk(i) = i
        Next

        ' Redraws until it finds an untaken slot, so the six positions are distinct. QuantiPosti
        ' must be at least 6 or the While never ends.
        For i = 1 To 6
            j = MioRandom.Next(1, QuantiPosti + 1)
            While PostiPosOk(j) = 0
                j = MioRandom.Next(1, QuantiPosti + 1)
            End While
            Posti(i) = PostiPosOk(j)
            PostiPosOk(j) = 0
        Next

        Colori(1) = "FF0033"
        Colori(2) = "FF33FF"
        Colori(3) = "33FF00"
        Colori(4) = "FFFF00"
        Colori(5) = "99CC00"
        Colori(6) = "FF99FF"

        For k = 1 To 6
            AxShockwaveFlash1.SetVariable("QualeOggetto", Posti(k).ToString)
            AxShockwaveFlash1.SetVariable("TestoColore.QualeColore", Colori(k))
        Next
    End Sub

    Private Sub AxShockwaveFlash1_FSCommand(ByVal sender As System.Object, ByVal e As AxShockwaveFlashObjects._IShockwaveFlashEvents_FSCommandEvent) Handles AxShockwaveFlash1.FSCommand
        Dim Quale As String
        Dim i As Integer
        Dim IlControllatore As Boolean

        Quale = e.command

        ' Drops the first 8 characters and the last one, so an 11-character command yields
        ' characters 9 and 10. CInt below throws if that text is not numeric.
        Quale = Mid(Quale, 9, Len(Quale) - 9)
        IlControllatore = False

        ' Because positions are distinct, at most one slot matches.
        For i = 1 To 6
            If CInt(Quale) = Posti(i) Then
                AxShockwaveFlash1.SetVariable("QualeOggetto", Posti(i).ToString & "s")
                AxShockwaveFlash1.SetVariable("TestoColore.QualeColore", Colori(i))
                CtrlEsattiErratiVerticale1.Esatto()
                QuanteFormeFatte += 1
                IlControllatore = True
                If QuanteFormeFatte = QuanteForme Then
                    SuonoSi()
                    Timer2.Start()
                Else
                    SuonoIns()
                End If
            End If
        Next
        If Not IlControllatore Then
            CtrlEsattiErratiVerticale1.Errato()
            SuonoNo()
        End If


    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Stopped before the new round so it fires only once.
        Timer2.Stop()
        GeneraEsercizio()
    End Sub
End Class
