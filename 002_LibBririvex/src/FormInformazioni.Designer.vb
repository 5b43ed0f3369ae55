<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInformazioni
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInformazioni))
        Me.LabelVersione = New System.Windows.Forms.Label
        Me.LabelNomeSw = New System.Windows.Forms.Label
        Me.LabelInfo = New System.Windows.Forms.Label
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LabelNomeMio = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelVersione
        '
        Me.LabelVersione.AutoSize = True
        Me.LabelVersione.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersione.ForeColor = System.Drawing.Color.White
        Me.LabelVersione.Location = New System.Drawing.Point(174, 111)
        Me.LabelVersione.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelVersione.Name = "LabelVersione"
        Me.LabelVersione.Size = New System.Drawing.Size(80, 24)
        Me.LabelVersione.TabIndex = 22
        Me.LabelVersione.Text = "Versione"
        '
        'LabelNomeSw
        '
        Me.LabelNomeSw.Font = New System.Drawing.Font("Comic Sans MS", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNomeSw.ForeColor = System.Drawing.Color.White
        Me.LabelNomeSw.Location = New System.Drawing.Point(172, 11)
        Me.LabelNomeSw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelNomeSw.Name = "LabelNomeSw"
        Me.LabelNomeSw.Size = New System.Drawing.Size(409, 91)
        Me.LabelNomeSw.TabIndex = 21
        Me.LabelNomeSw.Text = "Nome del programma"
        Me.LabelNomeSw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelInfo
        '
        Me.LabelInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo.ForeColor = System.Drawing.Color.White
        Me.LabelInfo.Location = New System.Drawing.Point(13, 238)
        Me.LabelInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(561, 100)
        Me.LabelInfo.TabIndex = 20
        Me.LabelInfo.Text = "LabelInfo"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.Color.LemonChiffon
        Me.LinkLabel2.Location = New System.Drawing.Point(183, 181)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(165, 24)
        Me.LinkLabel2.TabIndex = 19
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://www.autore.example"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.LemonChiffon
        Me.LinkLabel1.Location = New System.Drawing.Point(185, 158)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(164, 24)
        Me.LinkLabel1.TabIndex = 18
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "programmi@autore.example"
        '
        'LabelNomeMio
        '
        Me.LabelNomeMio.AutoSize = True
        Me.LabelNomeMio.Font = New System.Drawing.Font("Comic Sans MS", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNomeMio.ForeColor = System.Drawing.Color.White
        Me.LabelNomeMio.Location = New System.Drawing.Point(13, 158)
        Me.LabelNomeMio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelNomeMio.Name = "LabelNomeMio"
        Me.LabelNomeMio.Size = New System.Drawing.Size(164, 35)
        Me.LabelNomeMio.TabIndex = 17
        Me.LabelNomeMio.Text = "Laura Bianchi"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 11)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(149, 75)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'FormInformazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.ForestGreen
        Me.ClientSize = New System.Drawing.Size(594, 372)
        Me.Controls.Add(Me.LabelVersione)
        Me.Controls.Add(Me.LabelNomeSw)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LabelNomeMio)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormInformazioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informazioni"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelVersione As System.Windows.Forms.Label
    Friend WithEvents LabelNomeSw As System.Windows.Forms.Label
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelNomeMio As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
