' Holds the exercise settings that the menu writes for the other forms to read, plus helpers for
' form setup and sound feedback.
Option Explicit On
Friend Module ModuloBase
    Public QualeEsercizio As Integer = 0
    Public QuanteForme As Integer = 0
    Public QuantiPosti As Integer = 0

    ''' <summary>
    ''' The icon is copied from FormAvvio. Only the form and its direct child controls get the
    ''' cursor, not nested ones. "Bigmaus.cur" is a relative path, and any load failure is silently
    ''' ignored.
    ''' </summary>
    Public Sub ImpostaForm(ByRef QualeForm As System.Windows.Forms.Form)
        QualeForm.Icon = FormAvvio.Icon
        Try
            QualeForm.Cursor = New Cursor("Bigmaus.cur")
            Dim X As Control
            For Each X In QualeForm.Controls
                X.Cursor = New Cursor("Bigmaus.cur")
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each sound helper makes a new player, stops it, and plays a wav from the "suoni" folder
    ''' beside the executable.
    ''' </summary>
    Public Sub SuonoIns()
        Dim ArpaSuoni As New LibBririvex.clsSuoni

        ArpaSuoni.Stoppa()
        ArpaSuoni.FileName = My.Application.Info.DirectoryPath & "\suoni\ins.wav"
        ArpaSuoni.Play()
    End Sub

    Public Sub SuonoSi()
        Dim ArpaSuoni As New LibBririvex.clsSuoni

        ArpaSuoni.Stoppa()
        ArpaSuoni.FileName = My.Application.Info.DirectoryPath & "\suoni\si.wav"
        ArpaSuoni.Play()
    End Sub

    Public Sub SuonoNo()
        Dim ArpaSuoni As New LibBririvex.clsSuoni

        ArpaSuoni.Stoppa()
        ArpaSuoni.FileName = My.Application.Info.DirectoryPath & "\suoni\no.wav"
        ArpaSuoni.Play()
    End Sub

End Module
