Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMenu
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMenu))
        Me.WinFormResizer1 = New FengariSystem.Windows.Forms.WinFormResizer(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDocum = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInformazioni = New System.Windows.Forms.ToolStripMenuItem
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WinFormResizer1
        '
        Me.WinFormResizer1.Name = "WinFormResizer1"
        Me.WinFormResizer1.ReferenceDpi = 120
        Me.WinFormResizer1.ReferenceHeight = 900
        Me.WinFormResizer1.ReferenceWidth = 1440
        Me.WinFormResizer1.SaveTargetBounds = False
        Me.WinFormResizer1.Target = Me
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInfo})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(800, 28)
        Me.MainMenu1.TabIndex = 8
        '
        'mnuInfo
        '
        Me.mnuInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDocum, Me.mnuInformazioni})
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.Size = New System.Drawing.Size(105, 24)
        Me.mnuInfo.Text = "&Informazioni"
        '
        'mnuDocum
        '
        Me.mnuDocum.Image = CType(resources.GetObject("mnuDocum.Image"), System.Drawing.Image)
        Me.mnuDocum.Name = "mnuDocum"
        Me.mnuDocum.Size = New System.Drawing.Size(189, 24)
        Me.mnuDocum.Text = "documentazione"
        Me.mnuDocum.Visible = False
        '
        'mnuInformazioni
        '
        Me.mnuInformazioni.Name = "mnuInformazioni"
        Me.mnuInformazioni.Size = New System.Drawing.Size(189, 24)
        Me.mnuInformazioni.Text = "about"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(538, 488)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(230, 80)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "&Esci"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(22, 60)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(230, 80)
        Me.Button3.TabIndex = 0
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(22, 160)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(230, 80)
        Me.Button7.TabIndex = 1
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(22, 260)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(230, 80)
        Me.Button9.TabIndex = 2
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(22, 361)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(230, 80)
        Me.Button1.TabIndex = 10
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(288, 60)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(230, 80)
        Me.Button2.TabIndex = 11
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(288, 160)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(230, 80)
        Me.Button4.TabIndex = 12
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'FormMenu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(158, 102)
        Me.Name = "FormMenu"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WinFormResizer1 As FengariSystem.Windows.Forms.WinFormResizer
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDocum As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInformazioni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
