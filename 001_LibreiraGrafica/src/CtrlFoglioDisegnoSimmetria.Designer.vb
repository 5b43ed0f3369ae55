<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlFoglioDisegnoSimmetria
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo dispose per pulire l'elenco dei componenti.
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
        Me.PictureBoxFoglio = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxFoglio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxFoglio
        '
        Me.PictureBoxFoglio.BackColor = System.Drawing.Color.White
        Me.PictureBoxFoglio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxFoglio.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxFoglio.Name = "PictureBoxFoglio"
        Me.PictureBoxFoglio.Size = New System.Drawing.Size(700, 700)
        Me.PictureBoxFoglio.TabIndex = 0
        Me.PictureBoxFoglio.TabStop = False
        '
        'ctrlFoglioDisegno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PictureBoxFoglio)
        Me.Name = "ctrlFoglioDisegno"
        Me.Size = New System.Drawing.Size(700, 700)
        CType(Me.PictureBoxFoglio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxFoglio As System.Windows.Forms.PictureBox

End Class
