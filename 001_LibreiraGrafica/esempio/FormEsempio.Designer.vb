<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEsempio
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.CtrlFoglioDisegno1 = New LibreiraGrafica.ctrlFoglioDisegno()
        Me.CtrlFoglioDisegnoSimmetria1 = New LibreiraGrafica.ctrlFoglioDisegnoSimmetria()
        Me.SuspendLayout()
        '
        'CtrlFoglioDisegno1
        '
        Me.CtrlFoglioDisegno1.Location = New System.Drawing.Point(0, 0)
        Me.CtrlFoglioDisegno1.Name = "CtrlFoglioDisegno1"
        Me.CtrlFoglioDisegno1.Size = New System.Drawing.Size(700, 700)
        Me.CtrlFoglioDisegno1.TabIndex = 0
        '
        'CtrlFoglioDisegnoSimmetria1
        '
        Me.CtrlFoglioDisegnoSimmetria1.Location = New System.Drawing.Point(710, 0)
        Me.CtrlFoglioDisegnoSimmetria1.Name = "CtrlFoglioDisegnoSimmetria1"
        Me.CtrlFoglioDisegnoSimmetria1.Size = New System.Drawing.Size(700, 700)
        Me.CtrlFoglioDisegnoSimmetria1.TabIndex = 1
        '
        'FormEsempio
        '
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(1410, 700)
        Me.Controls.Add(Me.CtrlFoglioDisegno1)
        Me.Controls.Add(Me.CtrlFoglioDisegnoSimmetria1)
        Me.Name = "FormEsempio"
        Me.Text = "LibreiraGrafica"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtrlFoglioDisegno1 As LibreiraGrafica.ctrlFoglioDisegno
    Friend WithEvents CtrlFoglioDisegnoSimmetria1 As LibreiraGrafica.ctrlFoglioDisegnoSimmetria

End Class
