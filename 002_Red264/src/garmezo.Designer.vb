<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class garmezo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.garmezo_enc = New System.Windows.Forms.Button
        Me.garmezo_copyright = New System.Windows.Forms.Label
        Me.garmezo_progress = New System.Windows.Forms.ProgressBar
        Me.Garmezo_fo_avs = New System.Windows.Forms.OpenFileDialog
        Me.garmezo_avs_c = New System.Windows.Forms.Label
        Me.garmezo_avs_p = New System.Windows.Forms.Button
        Me.garmezo_avs_t = New System.Windows.Forms.TextBox
        Me.garmezo_mp4_c = New System.Windows.Forms.Label
        Me.garmezo_mp4_t = New System.Windows.Forms.TextBox
        Me.garmezo_mp4_p = New System.Windows.Forms.Button
        Me.garmezo_inf = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.garmezo_getinf = New System.Windows.Forms.TextBox
        Me.garmezo_bitf = New System.Windows.Forms.TextBox
        Me.garmezo_bitr = New System.Windows.Forms.Label
        Me.garmezo_anim = New System.Windows.Forms.ComboBox
        Me.garmezo_quality = New System.Windows.Forms.ComboBox
        Me.garmezo_encoding = New System.Windows.Forms.ComboBox
        Me.garmezo_f = New System.Windows.Forms.TextBox
        Me.garmezo_audiof = New System.Windows.Forms.TextBox
        Me.garmezo_vidsf = New System.Windows.Forms.TextBox
        Me.garmezo_ani = New System.Windows.Forms.Label
        Me.garmezo_enco = New System.Windows.Forms.Label
        Me.garmezo_qual = New System.Windows.Forms.Label
        Me.garmezo_poids_fin = New System.Windows.Forms.Label
        Me.garmezo_poids_aud = New System.Windows.Forms.Label
        Me.garmezo_poids_vid = New System.Windows.Forms.Label
        Me.Garmezo_fs_mp4 = New System.Windows.Forms.SaveFileDialog
        Me.garmezo_ini = New System.Windows.Forms.Label
        Me.garmezo_ressource = New System.Windows.Forms.Timer(Me.components)
        Me.garmezo_mem = New System.Windows.Forms.Label
        Me.garmezo_d2v_t = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Garmezo_fo_d2v = New System.Windows.Forms.OpenFileDialog
        Me.garmezo_d2v_p = New System.Windows.Forms.Button
        Me.garmezo_stop = New System.Windows.Forms.Button
        Me.garmezo_poids_mp4 = New System.Windows.Forms.Label
        Me.garmezo_inf.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'garmezo_enc
        '
        Me.garmezo_enc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_enc.Location = New System.Drawing.Point(476, 397)
        Me.garmezo_enc.Name = "garmezo_enc"
        Me.garmezo_enc.Size = New System.Drawing.Size(75, 23)
        Me.garmezo_enc.TabIndex = 1
        Me.garmezo_enc.Text = "Encoder"
        Me.garmezo_enc.UseVisualStyleBackColor = True
        '
        'garmezo_copyright
        '
        Me.garmezo_copyright.AutoSize = True
        Me.garmezo_copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_copyright.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.garmezo_copyright.Location = New System.Drawing.Point(1, 407)
        Me.garmezo_copyright.Name = "garmezo_copyright"
        Me.garmezo_copyright.Size = New System.Drawing.Size(126, 13)
        Me.garmezo_copyright.TabIndex = 2
        Me.garmezo_copyright.Text = "© 2007 SelvaZo Creative"
        '
        'garmezo_progress
        '
        Me.garmezo_progress.Location = New System.Drawing.Point(12, 370)
        Me.garmezo_progress.Name = "garmezo_progress"
        Me.garmezo_progress.Size = New System.Drawing.Size(539, 23)
        Me.garmezo_progress.TabIndex = 3
        '
        'Garmezo_fo_avs
        '
        Me.Garmezo_fo_avs.DefaultExt = "avs"
        Me.Garmezo_fo_avs.FileName = "*.avs"
        Me.Garmezo_fo_avs.Filter = "Fichiers AVS|*.avs"
        Me.Garmezo_fo_avs.Title = "SelvaZo Creative"
        '
        'garmezo_avs_c
        '
        Me.garmezo_avs_c.AutoSize = True
        Me.garmezo_avs_c.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_avs_c.Location = New System.Drawing.Point(9, 9)
        Me.garmezo_avs_c.Name = "garmezo_avs_c"
        Me.garmezo_avs_c.Size = New System.Drawing.Size(188, 13)
        Me.garmezo_avs_c.TabIndex = 4
        Me.garmezo_avs_c.Text = "Sélectionnez votre fichier AVS :"
        '
        'garmezo_avs_p
        '
        Me.garmezo_avs_p.Location = New System.Drawing.Point(472, 25)
        Me.garmezo_avs_p.Name = "garmezo_avs_p"
        Me.garmezo_avs_p.Size = New System.Drawing.Size(79, 23)
        Me.garmezo_avs_p.TabIndex = 5
        Me.garmezo_avs_p.Text = "Parcourir"
        Me.garmezo_avs_p.UseVisualStyleBackColor = True
        '
        'garmezo_avs_t
        '
        Me.garmezo_avs_t.Location = New System.Drawing.Point(12, 25)
        Me.garmezo_avs_t.Name = "garmezo_avs_t"
        Me.garmezo_avs_t.ReadOnly = True
        Me.garmezo_avs_t.Size = New System.Drawing.Size(454, 20)
        Me.garmezo_avs_t.TabIndex = 6
        '
        'garmezo_mp4_c
        '
        Me.garmezo_mp4_c.AutoSize = True
        Me.garmezo_mp4_c.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_mp4_c.Location = New System.Drawing.Point(9, 90)
        Me.garmezo_mp4_c.Name = "garmezo_mp4_c"
        Me.garmezo_mp4_c.Size = New System.Drawing.Size(242, 13)
        Me.garmezo_mp4_c.TabIndex = 7
        Me.garmezo_mp4_c.Text = "Sélectionnez votre fichier de sortie MP4 :"
        '
        'garmezo_mp4_t
        '
        Me.garmezo_mp4_t.Location = New System.Drawing.Point(12, 106)
        Me.garmezo_mp4_t.Name = "garmezo_mp4_t"
        Me.garmezo_mp4_t.ReadOnly = True
        Me.garmezo_mp4_t.Size = New System.Drawing.Size(454, 20)
        Me.garmezo_mp4_t.TabIndex = 8
        '
        'garmezo_mp4_p
        '
        Me.garmezo_mp4_p.Location = New System.Drawing.Point(472, 103)
        Me.garmezo_mp4_p.Name = "garmezo_mp4_p"
        Me.garmezo_mp4_p.Size = New System.Drawing.Size(79, 23)
        Me.garmezo_mp4_p.TabIndex = 9
        Me.garmezo_mp4_p.Text = "Parcourir"
        Me.garmezo_mp4_p.UseVisualStyleBackColor = True
        '
        'garmezo_inf
        '
        Me.garmezo_inf.Controls.Add(Me.GroupBox1)
        Me.garmezo_inf.Controls.Add(Me.garmezo_anim)
        Me.garmezo_inf.Controls.Add(Me.garmezo_quality)
        Me.garmezo_inf.Controls.Add(Me.garmezo_encoding)
        Me.garmezo_inf.Controls.Add(Me.garmezo_f)
        Me.garmezo_inf.Controls.Add(Me.garmezo_audiof)
        Me.garmezo_inf.Controls.Add(Me.garmezo_vidsf)
        Me.garmezo_inf.Controls.Add(Me.garmezo_ani)
        Me.garmezo_inf.Controls.Add(Me.garmezo_enco)
        Me.garmezo_inf.Controls.Add(Me.garmezo_qual)
        Me.garmezo_inf.Controls.Add(Me.garmezo_poids_fin)
        Me.garmezo_inf.Controls.Add(Me.garmezo_poids_aud)
        Me.garmezo_inf.Controls.Add(Me.garmezo_poids_vid)
        Me.garmezo_inf.Location = New System.Drawing.Point(12, 131)
        Me.garmezo_inf.Name = "garmezo_inf"
        Me.garmezo_inf.Size = New System.Drawing.Size(539, 203)
        Me.garmezo_inf.TabIndex = 10
        Me.garmezo_inf.TabStop = False
        Me.garmezo_inf.Text = "Encodage:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.garmezo_getinf)
        Me.GroupBox1.Controls.Add(Me.garmezo_bitf)
        Me.GroupBox1.Controls.Add(Me.garmezo_bitr)
        Me.GroupBox1.Location = New System.Drawing.Point(319, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 172)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informations:"
        '
        'garmezo_getinf
        '
        Me.garmezo_getinf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.garmezo_getinf.Location = New System.Drawing.Point(7, 46)
        Me.garmezo_getinf.Multiline = True
        Me.garmezo_getinf.Name = "garmezo_getinf"
        Me.garmezo_getinf.ReadOnly = True
        Me.garmezo_getinf.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.garmezo_getinf.Size = New System.Drawing.Size(197, 120)
        Me.garmezo_getinf.TabIndex = 16
        '
        'garmezo_bitf
        '
        Me.garmezo_bitf.Location = New System.Drawing.Point(103, 19)
        Me.garmezo_bitf.Name = "garmezo_bitf"
        Me.garmezo_bitf.ReadOnly = True
        Me.garmezo_bitf.Size = New System.Drawing.Size(101, 20)
        Me.garmezo_bitf.TabIndex = 15
        Me.garmezo_bitf.Text = "0"
        Me.garmezo_bitf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'garmezo_bitr
        '
        Me.garmezo_bitr.AutoSize = True
        Me.garmezo_bitr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_bitr.Location = New System.Drawing.Point(6, 22)
        Me.garmezo_bitr.Name = "garmezo_bitr"
        Me.garmezo_bitr.Size = New System.Drawing.Size(91, 13)
        Me.garmezo_bitr.TabIndex = 8
        Me.garmezo_bitr.Text = "Bitrate (Kb/s) :"
        '
        'garmezo_anim
        '
        Me.garmezo_anim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.garmezo_anim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.garmezo_anim.FormattingEnabled = True
        Me.garmezo_anim.Items.AddRange(New Object() {"Activé", "Désactivé"})
        Me.garmezo_anim.Location = New System.Drawing.Point(154, 172)
        Me.garmezo_anim.Name = "garmezo_anim"
        Me.garmezo_anim.Size = New System.Drawing.Size(156, 21)
        Me.garmezo_anim.TabIndex = 18
        '
        'garmezo_quality
        '
        Me.garmezo_quality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.garmezo_quality.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.garmezo_quality.FormattingEnabled = True
        Me.garmezo_quality.Items.AddRange(New Object() {"Full", "Extra", "Best", "Good", "Normal"})
        Me.garmezo_quality.Location = New System.Drawing.Point(154, 115)
        Me.garmezo_quality.Name = "garmezo_quality"
        Me.garmezo_quality.Size = New System.Drawing.Size(156, 21)
        Me.garmezo_quality.TabIndex = 17
        '
        'garmezo_encoding
        '
        Me.garmezo_encoding.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.garmezo_encoding.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.garmezo_encoding.FormattingEnabled = True
        Me.garmezo_encoding.Items.AddRange(New Object() {"2 PASS", "VBR", "CBR", "ABR"})
        Me.garmezo_encoding.Location = New System.Drawing.Point(154, 144)
        Me.garmezo_encoding.Name = "garmezo_encoding"
        Me.garmezo_encoding.Size = New System.Drawing.Size(156, 21)
        Me.garmezo_encoding.TabIndex = 16
        '
        'garmezo_f
        '
        Me.garmezo_f.Location = New System.Drawing.Point(154, 84)
        Me.garmezo_f.Name = "garmezo_f"
        Me.garmezo_f.Size = New System.Drawing.Size(156, 20)
        Me.garmezo_f.TabIndex = 14
        Me.garmezo_f.Text = "700"
        Me.garmezo_f.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'garmezo_audiof
        '
        Me.garmezo_audiof.Location = New System.Drawing.Point(154, 54)
        Me.garmezo_audiof.Name = "garmezo_audiof"
        Me.garmezo_audiof.Size = New System.Drawing.Size(156, 20)
        Me.garmezo_audiof.TabIndex = 13
        Me.garmezo_audiof.Text = "0"
        Me.garmezo_audiof.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'garmezo_vidsf
        '
        Me.garmezo_vidsf.Location = New System.Drawing.Point(154, 23)
        Me.garmezo_vidsf.Name = "garmezo_vidsf"
        Me.garmezo_vidsf.ReadOnly = True
        Me.garmezo_vidsf.Size = New System.Drawing.Size(156, 20)
        Me.garmezo_vidsf.TabIndex = 12
        Me.garmezo_vidsf.Text = "701"
        Me.garmezo_vidsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'garmezo_ani
        '
        Me.garmezo_ani.AutoSize = True
        Me.garmezo_ani.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_ani.Location = New System.Drawing.Point(6, 178)
        Me.garmezo_ani.Name = "garmezo_ani"
        Me.garmezo_ani.Size = New System.Drawing.Size(126, 13)
        Me.garmezo_ani.TabIndex = 11
        Me.garmezo_ani.Text = "Mode Dessin Animé :"
        '
        'garmezo_enco
        '
        Me.garmezo_enco.AutoSize = True
        Me.garmezo_enco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_enco.Location = New System.Drawing.Point(6, 148)
        Me.garmezo_enco.Name = "garmezo_enco"
        Me.garmezo_enco.Size = New System.Drawing.Size(116, 13)
        Me.garmezo_enco.TabIndex = 10
        Me.garmezo_enco.Text = "Mode d'encodage :"
        '
        'garmezo_qual
        '
        Me.garmezo_qual.AutoSize = True
        Me.garmezo_qual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_qual.Location = New System.Drawing.Point(6, 118)
        Me.garmezo_qual.Name = "garmezo_qual"
        Me.garmezo_qual.Size = New System.Drawing.Size(55, 13)
        Me.garmezo_qual.TabIndex = 9
        Me.garmezo_qual.Text = "Qualité :"
        '
        'garmezo_poids_fin
        '
        Me.garmezo_poids_fin.AutoSize = True
        Me.garmezo_poids_fin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_poids_fin.Location = New System.Drawing.Point(6, 87)
        Me.garmezo_poids_fin.Name = "garmezo_poids_fin"
        Me.garmezo_poids_fin.Size = New System.Drawing.Size(103, 13)
        Me.garmezo_poids_fin.TabIndex = 7
        Me.garmezo_poids_fin.Text = "Poids final (Mo) :"
        '
        'garmezo_poids_aud
        '
        Me.garmezo_poids_aud.AutoSize = True
        Me.garmezo_poids_aud.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_poids_aud.Location = New System.Drawing.Point(6, 57)
        Me.garmezo_poids_aud.Name = "garmezo_poids_aud"
        Me.garmezo_poids_aud.Size = New System.Drawing.Size(134, 13)
        Me.garmezo_poids_aud.TabIndex = 6
        Me.garmezo_poids_aud.Text = "Poids de l'audio (Mo) :"
        '
        'garmezo_poids_vid
        '
        Me.garmezo_poids_vid.AutoSize = True
        Me.garmezo_poids_vid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_poids_vid.Location = New System.Drawing.Point(6, 26)
        Me.garmezo_poids_vid.Name = "garmezo_poids_vid"
        Me.garmezo_poids_vid.Size = New System.Drawing.Size(142, 13)
        Me.garmezo_poids_vid.TabIndex = 5
        Me.garmezo_poids_vid.Text = "Poids de la vidéo (Mo) :"
        '
        'Garmezo_fs_mp4
        '
        Me.Garmezo_fs_mp4.DefaultExt = "mp4"
        Me.Garmezo_fs_mp4.FileName = "*.mp4"
        Me.Garmezo_fs_mp4.Filter = "Fichiers MP4|*.mp4"
        Me.Garmezo_fs_mp4.Title = "SelvaZo Creative"
        '
        'garmezo_ini
        '
        Me.garmezo_ini.AutoSize = True
        Me.garmezo_ini.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_ini.Location = New System.Drawing.Point(16, 353)
        Me.garmezo_ini.Name = "garmezo_ini"
        Me.garmezo_ini.Size = New System.Drawing.Size(0, 13)
        Me.garmezo_ini.TabIndex = 11
        '
        'garmezo_ressource
        '
        Me.garmezo_ressource.Enabled = True
        Me.garmezo_ressource.Interval = 5000
        '
        'garmezo_mem
        '
        Me.garmezo_mem.AutoSize = True
        Me.garmezo_mem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_mem.Location = New System.Drawing.Point(410, 353)
        Me.garmezo_mem.Name = "garmezo_mem"
        Me.garmezo_mem.Size = New System.Drawing.Size(0, 13)
        Me.garmezo_mem.TabIndex = 12
        '
        'garmezo_d2v_t
        '
        Me.garmezo_d2v_t.Location = New System.Drawing.Point(12, 66)
        Me.garmezo_d2v_t.Name = "garmezo_d2v_t"
        Me.garmezo_d2v_t.ReadOnly = True
        Me.garmezo_d2v_t.Size = New System.Drawing.Size(454, 20)
        Me.garmezo_d2v_t.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Chemin du fichier D2V :"
        '
        'Garmezo_fo_d2v
        '
        Me.Garmezo_fo_d2v.DefaultExt = "d2v"
        Me.Garmezo_fo_d2v.FileName = "*.d2v"
        Me.Garmezo_fo_d2v.Filter = "Fichiers D2V|*.d2v"
        Me.Garmezo_fo_d2v.Title = "SelvaZo Creative"
        '
        'garmezo_d2v_p
        '
        Me.garmezo_d2v_p.Location = New System.Drawing.Point(472, 63)
        Me.garmezo_d2v_p.Name = "garmezo_d2v_p"
        Me.garmezo_d2v_p.Size = New System.Drawing.Size(79, 23)
        Me.garmezo_d2v_p.TabIndex = 15
        Me.garmezo_d2v_p.Text = "Modifier"
        Me.garmezo_d2v_p.UseVisualStyleBackColor = True
        '
        'garmezo_stop
        '
        Me.garmezo_stop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.garmezo_stop.Location = New System.Drawing.Point(395, 397)
        Me.garmezo_stop.Name = "garmezo_stop"
        Me.garmezo_stop.Size = New System.Drawing.Size(75, 23)
        Me.garmezo_stop.TabIndex = 16
        Me.garmezo_stop.Text = "Stop"
        Me.garmezo_stop.UseVisualStyleBackColor = True
        '
        'garmezo_poids_mp4
        '
        Me.garmezo_poids_mp4.AutoSize = True
        Me.garmezo_poids_mp4.Location = New System.Drawing.Point(144, 402)
        Me.garmezo_poids_mp4.Name = "garmezo_poids_mp4"
        Me.garmezo_poids_mp4.Size = New System.Drawing.Size(0, 13)
        Me.garmezo_poids_mp4.TabIndex = 17
        '
        'garmezo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(559, 422)
        Me.Controls.Add(Me.garmezo_poids_mp4)
        Me.Controls.Add(Me.garmezo_stop)
        Me.Controls.Add(Me.garmezo_d2v_p)
        Me.Controls.Add(Me.garmezo_d2v_t)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.garmezo_mem)
        Me.Controls.Add(Me.garmezo_ini)
        Me.Controls.Add(Me.garmezo_inf)
        Me.Controls.Add(Me.garmezo_mp4_p)
        Me.Controls.Add(Me.garmezo_mp4_t)
        Me.Controls.Add(Me.garmezo_mp4_c)
        Me.Controls.Add(Me.garmezo_avs_t)
        Me.Controls.Add(Me.garmezo_avs_p)
        Me.Controls.Add(Me.garmezo_avs_c)
        Me.Controls.Add(Me.garmezo_progress)
        Me.Controls.Add(Me.garmezo_copyright)
        Me.Controls.Add(Me.garmezo_enc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "garmezo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Red264"
        Me.garmezo_inf.ResumeLayout(False)
        Me.garmezo_inf.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents garmezo_enc As System.Windows.Forms.Button
    Friend WithEvents garmezo_copyright As System.Windows.Forms.Label
    Friend WithEvents garmezo_progress As System.Windows.Forms.ProgressBar
    Friend WithEvents Garmezo_fo_avs As System.Windows.Forms.OpenFileDialog
    Friend WithEvents garmezo_avs_c As System.Windows.Forms.Label
    Friend WithEvents garmezo_avs_p As System.Windows.Forms.Button
    Friend WithEvents garmezo_avs_t As System.Windows.Forms.TextBox
    Friend WithEvents garmezo_mp4_c As System.Windows.Forms.Label
    Friend WithEvents garmezo_mp4_t As System.Windows.Forms.TextBox
    Friend WithEvents garmezo_mp4_p As System.Windows.Forms.Button
    Friend WithEvents garmezo_inf As System.Windows.Forms.GroupBox
    Friend WithEvents garmezo_poids_fin As System.Windows.Forms.Label
    Friend WithEvents garmezo_poids_aud As System.Windows.Forms.Label
    Friend WithEvents garmezo_poids_vid As System.Windows.Forms.Label
    Friend WithEvents garmezo_ani As System.Windows.Forms.Label
    Friend WithEvents garmezo_enco As System.Windows.Forms.Label
    Friend WithEvents garmezo_qual As System.Windows.Forms.Label
    Friend WithEvents garmezo_bitr As System.Windows.Forms.Label
    Friend WithEvents garmezo_bitf As System.Windows.Forms.TextBox
    Friend WithEvents garmezo_f As System.Windows.Forms.TextBox
    Friend WithEvents garmezo_audiof As System.Windows.Forms.TextBox
    Friend WithEvents garmezo_vidsf As System.Windows.Forms.TextBox
    Friend WithEvents garmezo_anim As System.Windows.Forms.ComboBox
    Friend WithEvents garmezo_quality As System.Windows.Forms.ComboBox
    Friend WithEvents garmezo_encoding As System.Windows.Forms.ComboBox
    Public garmezo_proco As New Process
    Friend WithEvents Garmezo_fs_mp4 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents garmezo_ini As System.Windows.Forms.Label
    Friend WithEvents garmezo_ressource As System.Windows.Forms.Timer
    Friend WithEvents garmezo_mem As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents garmezo_getinf As System.Windows.Forms.TextBox
    Friend WithEvents garmezo_d2v_t As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Garmezo_fo_d2v As System.Windows.Forms.OpenFileDialog
    Friend WithEvents garmezo_d2v_p As System.Windows.Forms.Button
    Friend WithEvents garmezo_stop As System.Windows.Forms.Button
    Friend WithEvents garmezo_poids_mp4 As System.Windows.Forms.Label

End Class
