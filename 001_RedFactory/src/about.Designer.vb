<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class about
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.thiwebcrea = New System.Windows.Forms.Label()
        Me.Loader = New System.Windows.Forms.Timer(Me.components)
        Me.redfactofinal = New System.Windows.Forms.Label()
        Me.garmezo = New System.Windows.Forms.Label()
        Me.selvazo = New System.Windows.Forms.Label()
        Me.jalnerio = New System.Windows.Forms.Label()
        Me.link = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'thiwebcrea
        '
        Me.thiwebcrea.AutoSize = True
        Me.thiwebcrea.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.thiwebcrea.ForeColor = System.Drawing.Color.White
        Me.thiwebcrea.Location = New System.Drawing.Point(172, 35)
        Me.thiwebcrea.Name = "thiwebcrea"
        Me.thiwebcrea.Size = New System.Drawing.Size(185, 20)
        Me.thiwebcrea.TabIndex = 1
        Me.thiwebcrea.Text = "SelvaZo Creative 2007"
        '
        'Loader
        '
        Me.Loader.Enabled = True
        Me.Loader.Interval = 10
        '
        'redfactofinal
        '
        Me.redfactofinal.AutoSize = True
        Me.redfactofinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.redfactofinal.ForeColor = System.Drawing.Color.White
        Me.redfactofinal.Location = New System.Drawing.Point(184, 6)
        Me.redfactofinal.Name = "redfactofinal"
        Me.redfactofinal.Size = New System.Drawing.Size(168, 24)
        Me.redfactofinal.TabIndex = 2
        Me.redfactofinal.Text = "RedFactory 3.0.1"
        '
        'garmezo
        '
        Me.garmezo.AutoSize = True
        Me.garmezo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo.ForeColor = System.Drawing.Color.White
        Me.garmezo.Location = New System.Drawing.Point(167, 71)
        Me.garmezo.Name = "garmezo"
        Me.garmezo.Size = New System.Drawing.Size(159, 16)
        Me.garmezo.TabIndex = 3
        Me.garmezo.Text = "Développement  GARMEZO"
        '
        'selvazo
        '
        Me.selvazo.AutoSize = True
        Me.selvazo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selvazo.ForeColor = System.Drawing.Color.White
        Me.selvazo.Location = New System.Drawing.Point(201, 103)
        Me.selvazo.Name = "selvazo"
        Me.selvazo.Size = New System.Drawing.Size(130, 16)
        Me.selvazo.TabIndex = 4
        Me.selvazo.Text = "Installation  SELVAZO"
        '
        'jalnerio
        '
        Me.jalnerio.AutoSize = True
        Me.jalnerio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jalnerio.ForeColor = System.Drawing.Color.White
        Me.jalnerio.Location = New System.Drawing.Point(199, 134)
        Me.jalnerio.Name = "jalnerio"
        Me.jalnerio.Size = New System.Drawing.Size(124, 16)
        Me.jalnerio.TabIndex = 5
        Me.jalnerio.Text = "Graphisme  JALNERIO"
        '
        'link
        '
        Me.link.ActiveLinkColor = System.Drawing.Color.Gainsboro
        Me.link.AutoSize = True
        Me.link.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.link.LinkColor = System.Drawing.Color.Gray
        Me.link.Location = New System.Drawing.Point(179, 170)
        Me.link.Name = "link"
        Me.link.Size = New System.Drawing.Size(180, 24)
        Me.link.TabIndex = 6
        Me.link.TabStop = True
        Me.link.Text = "www.SelvaZo.com"
        '
        'about
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlText
        Me.ClientSize = New System.Drawing.Size(536, 227)
        Me.Controls.Add(Me.link)
        Me.Controls.Add(Me.jalnerio)
        Me.Controls.Add(Me.selvazo)
        Me.Controls.Add(Me.garmezo)
        Me.Controls.Add(Me.redfactofinal)
        Me.Controls.Add(Me.thiwebcrea)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "about"
        Me.Opacity = 0.9
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A propos"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents thiwebcrea As System.Windows.Forms.Label
    Friend WithEvents Loader As System.Windows.Forms.Timer
    Friend WithEvents redfactofinal As System.Windows.Forms.Label
    Friend WithEvents garmezo As System.Windows.Forms.Label
    Friend WithEvents selvazo As System.Windows.Forms.Label
    Friend WithEvents jalnerio As System.Windows.Forms.Label
    Friend WithEvents link As System.Windows.Forms.LinkLabel
End Class
