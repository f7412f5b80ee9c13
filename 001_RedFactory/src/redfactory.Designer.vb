<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class redfactory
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
        Me.red264 = New System.Windows.Forms.Button
        Me.redhide = New System.Windows.Forms.Button
        Me.redabout = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'red264
        '
        Me.red264.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.red264.Location = New System.Drawing.Point(12, 12)
        Me.red264.Name = "red264"
        Me.red264.Size = New System.Drawing.Size(260, 30)
        Me.red264.TabIndex = 1
        Me.red264.Text = "Red264 : AVS vers MP4"
        Me.red264.UseVisualStyleBackColor = True
        '
        'redhide
        '
        Me.redhide.Location = New System.Drawing.Point(12, 48)
        Me.redhide.Name = "redhide"
        Me.redhide.Size = New System.Drawing.Size(260, 23)
        Me.redhide.TabIndex = 2
        Me.redhide.Text = "Réduire dans la zone de notification"
        Me.redhide.UseVisualStyleBackColor = True
        '
        'redabout
        '
        Me.redabout.Location = New System.Drawing.Point(12, 77)
        Me.redabout.Name = "redabout"
        Me.redabout.Size = New System.Drawing.Size(260, 23)
        Me.redabout.TabIndex = 3
        Me.redabout.Text = "A propos"
        Me.redabout.UseVisualStyleBackColor = True
        '
        'redfactory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 112)
        Me.Controls.Add(Me.redabout)
        Me.Controls.Add(Me.redhide)
        Me.Controls.Add(Me.red264)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "redfactory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RedFactory"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents red264 As System.Windows.Forms.Button
    Friend WithEvents redhide As System.Windows.Forms.Button
    Friend WithEvents redabout As System.Windows.Forms.Button
End Class
