<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class redicon
    Inherits System.Windows.Forms.Form

    'Form reremplace la méthode Dispose pour nettoyer la liste des composants.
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Garmezo_Start_ico = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.rednaapp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Garmezo_logoff = New System.Windows.Forms.Timer(Me.components)
        Me.garmezo_last = New System.Windows.Forms.Timer(Me.components)
        Me.QuitterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.rednaapp.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(294, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "RedFactory   SelvaZo Creative    Garmezo Dev' 2007"
        '
        'Garmezo_Start_ico
        '
        Me.Garmezo_Start_ico.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Garmezo_Start_ico.BalloonTipText = "Créer un MKV de A à Z !"
        Me.Garmezo_Start_ico.BalloonTipTitle = "Red Factory"
        Me.Garmezo_Start_ico.ContextMenuStrip = Me.rednaapp
        Me.Garmezo_Start_ico.Text = "Red Factory"
        Me.Garmezo_Start_ico.Visible = True
        '
        'rednaapp
        '
        Me.rednaapp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitterToolStripMenuItem1})
        Me.rednaapp.Name = "rednaapp"
        Me.rednaapp.Size = New System.Drawing.Size(153, 48)
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        '
        'Garmezo_logoff
        '
        Me.Garmezo_logoff.Enabled = True
        '
        'garmezo_last
        '
        Me.garmezo_last.Enabled = True
        Me.garmezo_last.Interval = 1000
        '
        'QuitterToolStripMenuItem1
        '
        Me.QuitterToolStripMenuItem1.Name = "QuitterToolStripMenuItem1"
        Me.QuitterToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.QuitterToolStripMenuItem1.Text = "Quitter"
        '
        'redicon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(323, 44)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Location = New System.Drawing.Point(-10000, -10000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "redicon"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SelvaZo Creative"
        Me.rednaapp.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Garmezo_Start_ico As System.Windows.Forms.NotifyIcon
    Friend WithEvents Garmezo_logoff As System.Windows.Forms.Timer
    Friend WithEvents garmezo_last As System.Windows.Forms.Timer
    Friend WithEvents rednaapp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
