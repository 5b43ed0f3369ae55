<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlEsattiErratiVerticale
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelEsatti = New System.Windows.Forms.Label()
        Me.LabelNumeroEsatti = New System.Windows.Forms.Label()
        Me.LabelErrati = New System.Windows.Forms.Label()
        Me.LabelNumeroErrati = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelEsatti
        '
        Me.LabelEsatti.Location = New System.Drawing.Point(0, 0)
        Me.LabelEsatti.Name = "LabelEsatti"
        Me.LabelEsatti.Size = New System.Drawing.Size(130, 35)
        Me.LabelEsatti.TabIndex = 0
        Me.LabelEsatti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelNumeroEsatti
        '
        Me.LabelNumeroEsatti.Location = New System.Drawing.Point(0, 35)
        Me.LabelNumeroEsatti.Name = "LabelNumeroEsatti"
        Me.LabelNumeroEsatti.Size = New System.Drawing.Size(130, 35)
        Me.LabelNumeroEsatti.TabIndex = 1
        Me.LabelNumeroEsatti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelErrati
        '
        Me.LabelErrati.Location = New System.Drawing.Point(0, 75)
        Me.LabelErrati.Name = "LabelErrati"
        Me.LabelErrati.Size = New System.Drawing.Size(130, 35)
        Me.LabelErrati.TabIndex = 2
        Me.LabelErrati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelNumeroErrati
        '
        Me.LabelNumeroErrati.Location = New System.Drawing.Point(0, 110)
        Me.LabelNumeroErrati.Name = "LabelNumeroErrati"
        Me.LabelNumeroErrati.Size = New System.Drawing.Size(130, 35)
        Me.LabelNumeroErrati.TabIndex = 3
        Me.LabelNumeroErrati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctrlEsattiErratiVerticale
        '
        Me.Controls.Add(Me.LabelNumeroErrati)
        Me.Controls.Add(Me.LabelErrati)
        Me.Controls.Add(Me.LabelNumeroEsatti)
        Me.Controls.Add(Me.LabelEsatti)
        Me.Name = "ctrlEsattiErratiVerticale"
        Me.Size = New System.Drawing.Size(130, 150)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelEsatti As System.Windows.Forms.Label
    Friend WithEvents LabelNumeroEsatti As System.Windows.Forms.Label
    Friend WithEvents LabelErrati As System.Windows.Forms.Label
    Friend WithEvents LabelNumeroErrati As System.Windows.Forms.Label

End Class
