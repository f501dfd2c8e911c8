<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _3dstillp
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
        Me.Label1_3ds = New System.Windows.Forms.Label()
        Me.Label2_3ds = New System.Windows.Forms.Label()
        Me.Label3_3ds = New System.Windows.Forms.Label()
        Me.Bild_box = New System.Windows.Forms.GroupBox()
        Me.label_picl = New System.Windows.Forms.Label()
        Me.picl_src = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.label_picr = New System.Windows.Forms.Label()
        Me.picr_src = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.label_pic_duration = New System.Windows.Forms.Label()
        Me.pic_duration = New System.Windows.Forms.NumericUpDown()
        Me.label_sec = New System.Windows.Forms.Label()
        Me.pic_frames = New System.Windows.Forms.Label()
        Me.label_frames = New System.Windows.Forms.Label()
        Me.Playlist_box = New System.Windows.Forms.GroupBox()
        Me.artfilm = New System.Windows.Forms.Label()
        Me.ersteller = New System.Windows.Forms.Label()
        Me.pkg_name = New System.Windows.Forms.Label()
        Me.flm_name = New System.Windows.Forms.Label()
        Me.film_bem = New System.Windows.Forms.TextBox()
        Me.kind = New System.Windows.Forms.ComboBox()
        Me.film_erst = New System.Windows.Forms.TextBox()
        Me.film_name = New System.Windows.Forms.TextBox()
        Me.enc_box = New System.Windows.Forms.GroupBox()
        Me.rand_key = New System.Windows.Forms.Button()
        Me.enc_key = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.enc_aktiv = New System.Windows.Forms.CheckBox()
        Me.out_box = New System.Windows.Forms.GroupBox()
        Me.lb_ausg3 = New System.Windows.Forms.Label()
        Me.lb_ausg2 = New System.Windows.Forms.Label()
        Me.lb_ausg1 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.dcp_dst = New System.Windows.Forms.TextBox()
        Me.cmd_start = New System.Windows.Forms.Button()
        Me.cmd_cancel = New System.Windows.Forms.Button()
        Me.Bild_box.SuspendLayout()
        CType(Me.pic_duration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Playlist_box.SuspendLayout()
        Me.enc_box.SuspendLayout()
        Me.out_box.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1_3ds
        '
        Me.Label1_3ds.AutoSize = True
        Me.Label1_3ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1_3ds.Location = New System.Drawing.Point(12, 9)
        Me.Label1_3ds.Name = "Label1_3ds"
        Me.Label1_3ds.Size = New System.Drawing.Size(420, 13)
        Me.Label1_3ds.TabIndex = 0
        Me.Label1_3ds.Text = "Es wird ein 3D DCP ohne Ton aus einem linken und einem rechten Bild erstellt"
        '
        'Label2_3ds
        '
        Me.Label2_3ds.AutoSize = True
        Me.Label2_3ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2_3ds.Location = New System.Drawing.Point(12, 22)
        Me.Label2_3ds.Name = "Label2_3ds"
        Me.Label2_3ds.Size = New System.Drawing.Size(500, 13)
        Me.Label2_3ds.TabIndex = 1
        Me.Label2_3ds.Text = "Die Bilder müssen als *.bmp/tif/dpx in einer der folgenden Auflösungen vorliegen:"
        '
        'Label3_3ds
        '
        Me.Label3_3ds.AutoSize = True
        Me.Label3_3ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3_3ds.Location = New System.Drawing.Point(12, 35)
        Me.Label3_3ds.Name = "Label3_3ds"
        Me.Label3_3ds.Size = New System.Drawing.Size(370, 13)
        Me.Label3_3ds.TabIndex = 2
        Me.Label3_3ds.Text = "1998x1080(BW), 2048x858(CS), 1920x1080(1:1.77), 2048x1080 (links = rechts)"
        '
        'Bild_box
        '
        Me.Bild_box.Controls.Add(Me.label_picl)
        Me.Bild_box.Controls.Add(Me.picl_src)
        Me.Bild_box.Controls.Add(Me.Button1)
        Me.Bild_box.Controls.Add(Me.label_picr)
        Me.Bild_box.Controls.Add(Me.picr_src)
        Me.Bild_box.Controls.Add(Me.Button2)
        Me.Bild_box.Controls.Add(Me.label_pic_duration)
        Me.Bild_box.Controls.Add(Me.pic_duration)
        Me.Bild_box.Controls.Add(Me.label_sec)
        Me.Bild_box.Controls.Add(Me.pic_frames)
        Me.Bild_box.Controls.Add(Me.label_frames)
        Me.Bild_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box.Location = New System.Drawing.Point(15, 54)
        Me.Bild_box.Name = "Bild_box"
        Me.Bild_box.Size = New System.Drawing.Size(514, 108)
        Me.Bild_box.TabIndex = 3
        Me.Bild_box.TabStop = False
        Me.Bild_box.Text = "Bild"
        '
        'label_picl
        '
        Me.label_picl.AutoSize = True
        Me.label_picl.Location = New System.Drawing.Point(12, 24)
        Me.label_picl.Name = "label_picl"
        Me.label_picl.Size = New System.Drawing.Size(64, 13)
        Me.label_picl.TabIndex = 0
        Me.label_picl.Text = "Bild links"
        '
        'picl_src
        '
        Me.picl_src.Location = New System.Drawing.Point(129, 21)
        Me.picl_src.Name = "picl_src"
        Me.picl_src.ReadOnly = True
        Me.picl_src.Size = New System.Drawing.Size(314, 20)
        Me.picl_src.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(457, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 20)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'label_picr
        '
        Me.label_picr.AutoSize = True
        Me.label_picr.Location = New System.Drawing.Point(12, 50)
        Me.label_picr.Name = "label_picr"
        Me.label_picr.Size = New System.Drawing.Size(74, 13)
        Me.label_picr.TabIndex = 3
        Me.label_picr.Text = "Bild rechts"
        '
        'picr_src
        '
        Me.picr_src.Location = New System.Drawing.Point(129, 47)
        Me.picr_src.Name = "picr_src"
        Me.picr_src.ReadOnly = True
        Me.picr_src.Size = New System.Drawing.Size(314, 20)
        Me.picr_src.TabIndex = 4
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(457, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 20)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'label_pic_duration
        '
        Me.label_pic_duration.AutoSize = True
        Me.label_pic_duration.Location = New System.Drawing.Point(12, 77)
        Me.label_pic_duration.Name = "label_pic_duration"
        Me.label_pic_duration.Size = New System.Drawing.Size(43, 13)
        Me.label_pic_duration.TabIndex = 6
        Me.label_pic_duration.Text = "Dauer:"
        '
        'pic_duration
        '
        Me.pic_duration.Location = New System.Drawing.Point(129, 74)
        Me.pic_duration.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.pic_duration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.pic_duration.Name = "pic_duration"
        Me.pic_duration.Size = New System.Drawing.Size(60, 20)
        Me.pic_duration.TabIndex = 7
        Me.pic_duration.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'label_sec
        '
        Me.label_sec.AutoSize = True
        Me.label_sec.Location = New System.Drawing.Point(195, 77)
        Me.label_sec.Name = "label_sec"
        Me.label_sec.Size = New System.Drawing.Size(74, 13)
        Me.label_sec.TabIndex = 8
        Me.label_sec.Text = "sekunden  ="
        '
        'pic_frames
        '
        Me.pic_frames.AutoSize = True
        Me.pic_frames.Location = New System.Drawing.Point(275, 77)
        Me.pic_frames.Name = "pic_frames"
        Me.pic_frames.Size = New System.Drawing.Size(28, 13)
        Me.pic_frames.TabIndex = 9
        Me.pic_frames.Text = "240"
        '
        'label_frames
        '
        Me.label_frames.AutoSize = True
        Me.label_frames.Location = New System.Drawing.Point(320, 77)
        Me.label_frames.Name = "label_frames"
        Me.label_frames.Size = New System.Drawing.Size(95, 13)
        Me.label_frames.TabIndex = 10
        Me.label_frames.Text = "frames je Auge"
        '
        'Playlist_box
        '
        Me.Playlist_box.Controls.Add(Me.artfilm)
        Me.Playlist_box.Controls.Add(Me.ersteller)
        Me.Playlist_box.Controls.Add(Me.pkg_name)
        Me.Playlist_box.Controls.Add(Me.flm_name)
        Me.Playlist_box.Controls.Add(Me.film_bem)
        Me.Playlist_box.Controls.Add(Me.kind)
        Me.Playlist_box.Controls.Add(Me.film_erst)
        Me.Playlist_box.Controls.Add(Me.film_name)
        Me.Playlist_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Playlist_box.Location = New System.Drawing.Point(15, 168)
        Me.Playlist_box.Name = "Playlist_box"
        Me.Playlist_box.Size = New System.Drawing.Size(514, 143)
        Me.Playlist_box.TabIndex = 4
        Me.Playlist_box.TabStop = False
        Me.Playlist_box.Text = "PlayList"
        '
        'artfilm
        '
        Me.artfilm.AutoSize = True
        Me.artfilm.Location = New System.Drawing.Point(12, 105)
        Me.artfilm.Name = "artfilm"
        Me.artfilm.Size = New System.Drawing.Size(79, 13)
        Me.artfilm.TabIndex = 15
        Me.artfilm.Text = "Art des Films"
        '
        'ersteller
        '
        Me.ersteller.AutoSize = True
        Me.ersteller.Location = New System.Drawing.Point(12, 79)
        Me.ersteller.Name = "ersteller"
        Me.ersteller.Size = New System.Drawing.Size(53, 13)
        Me.ersteller.TabIndex = 14
        Me.ersteller.Text = "Ersteller"
        '
        'pkg_name
        '
        Me.pkg_name.AutoSize = True
        Me.pkg_name.Location = New System.Drawing.Point(12, 27)
        Me.pkg_name.Name = "pkg_name"
        Me.pkg_name.Size = New System.Drawing.Size(93, 13)
        Me.pkg_name.TabIndex = 13
        Me.pkg_name.Text = "Package Name"
        '
        'flm_name
        '
        Me.flm_name.AutoSize = True
        Me.flm_name.Location = New System.Drawing.Point(12, 53)
        Me.flm_name.Name = "flm_name"
        Me.flm_name.Size = New System.Drawing.Size(65, 13)
        Me.flm_name.TabIndex = 12
        Me.flm_name.Text = "Film Name"
        '
        'film_bem
        '
        Me.film_bem.Location = New System.Drawing.Point(129, 24)
        Me.film_bem.MaxLength = 40
        Me.film_bem.Name = "film_bem"
        Me.film_bem.Size = New System.Drawing.Size(314, 20)
        Me.film_bem.TabIndex = 0
        '
        'kind
        '
        Me.kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.kind.FormattingEnabled = True
        Me.kind.Items.AddRange(New Object() {"feature", "trailer", "test", "teaser", "rating", "advertisement", "short", "transitional", "psa", "policy"})
        Me.kind.Location = New System.Drawing.Point(129, 102)
        Me.kind.Name = "kind"
        Me.kind.Size = New System.Drawing.Size(113, 21)
        Me.kind.TabIndex = 3
        '
        'film_erst
        '
        Me.film_erst.Location = New System.Drawing.Point(129, 76)
        Me.film_erst.MaxLength = 40
        Me.film_erst.Name = "film_erst"
        Me.film_erst.Size = New System.Drawing.Size(313, 20)
        Me.film_erst.TabIndex = 2
        '
        'film_name
        '
        Me.film_name.Location = New System.Drawing.Point(129, 50)
        Me.film_name.MaxLength = 40
        Me.film_name.Name = "film_name"
        Me.film_name.Size = New System.Drawing.Size(314, 20)
        Me.film_name.TabIndex = 1
        '
        'enc_box
        '
        Me.enc_box.Controls.Add(Me.rand_key)
        Me.enc_box.Controls.Add(Me.enc_key)
        Me.enc_box.Controls.Add(Me.Label23)
        Me.enc_box.Controls.Add(Me.enc_aktiv)
        Me.enc_box.Enabled = False
        Me.enc_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.enc_box.Location = New System.Drawing.Point(15, 317)
        Me.enc_box.Name = "enc_box"
        Me.enc_box.Size = New System.Drawing.Size(514, 48)
        Me.enc_box.TabIndex = 5
        Me.enc_box.TabStop = False
        Me.enc_box.Text = "Encryption"
        '
        'rand_key
        '
        Me.rand_key.Location = New System.Drawing.Point(458, 15)
        Me.rand_key.Name = "rand_key"
        Me.rand_key.Size = New System.Drawing.Size(44, 24)
        Me.rand_key.TabIndex = 3
        Me.rand_key.TabStop = False
        Me.rand_key.Text = "Rnd"
        Me.rand_key.UseVisualStyleBackColor = True
        '
        'enc_key
        '
        Me.enc_key.Location = New System.Drawing.Point(186, 16)
        Me.enc_key.MaxLength = 32
        Me.enc_key.Name = "enc_key"
        Me.enc_key.Size = New System.Drawing.Size(257, 20)
        Me.enc_key.TabIndex = 2
        Me.enc_key.TabStop = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(83, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "128bit Hex Key:"
        '
        'enc_aktiv
        '
        Me.enc_aktiv.AutoSize = True
        Me.enc_aktiv.Location = New System.Drawing.Point(15, 19)
        Me.enc_aktiv.Name = "enc_aktiv"
        Me.enc_aktiv.Size = New System.Drawing.Size(54, 17)
        Me.enc_aktiv.TabIndex = 0
        Me.enc_aktiv.TabStop = False
        Me.enc_aktiv.Text = "aktiv"
        Me.enc_aktiv.UseVisualStyleBackColor = True
        '
        'out_box
        '
        Me.out_box.Controls.Add(Me.lb_ausg3)
        Me.out_box.Controls.Add(Me.lb_ausg2)
        Me.out_box.Controls.Add(Me.lb_ausg1)
        Me.out_box.Controls.Add(Me.Button8)
        Me.out_box.Controls.Add(Me.dcp_dst)
        Me.out_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.out_box.Location = New System.Drawing.Point(15, 371)
        Me.out_box.Name = "out_box"
        Me.out_box.Size = New System.Drawing.Size(514, 80)
        Me.out_box.TabIndex = 6
        Me.out_box.TabStop = False
        Me.out_box.Text = "Ausgabe"
        '
        'lb_ausg3
        '
        Me.lb_ausg3.AutoSize = True
        Me.lb_ausg3.Location = New System.Drawing.Point(12, 55)
        Me.lb_ausg3.Name = "lb_ausg3"
        Me.lb_ausg3.Size = New System.Drawing.Size(71, 13)
        Me.lb_ausg3.TabIndex = 24
        Me.lb_ausg3.Text = "werden soll"
        '
        'lb_ausg2
        '
        Me.lb_ausg2.AutoSize = True
        Me.lb_ausg2.Location = New System.Drawing.Point(12, 42)
        Me.lb_ausg2.Name = "lb_ausg2"
        Me.lb_ausg2.Size = New System.Drawing.Size(98, 13)
        Me.lb_ausg2.TabIndex = 23
        Me.lb_ausg2.Text = "das DCP erstellt"
        '
        'lb_ausg1
        '
        Me.lb_ausg1.AutoSize = True
        Me.lb_ausg1.Location = New System.Drawing.Point(12, 29)
        Me.lb_ausg1.Name = "lb_ausg1"
        Me.lb_ausg1.Size = New System.Drawing.Size(113, 13)
        Me.lb_ausg1.TabIndex = 22
        Me.lb_ausg1.Text = "Verzeichnis in dem"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(457, 25)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(27, 20)
        Me.Button8.TabIndex = 5
        Me.Button8.TabStop = False
        Me.Button8.Text = "..."
        Me.Button8.UseVisualStyleBackColor = True
        '
        'dcp_dst
        '
        Me.dcp_dst.Location = New System.Drawing.Point(129, 25)
        Me.dcp_dst.MaxLength = 100
        Me.dcp_dst.Name = "dcp_dst"
        Me.dcp_dst.Size = New System.Drawing.Size(314, 20)
        Me.dcp_dst.TabIndex = 4
        '
        'cmd_start
        '
        Me.cmd_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_start.Location = New System.Drawing.Point(153, 463)
        Me.cmd_start.Name = "cmd_start"
        Me.cmd_start.Size = New System.Drawing.Size(104, 34)
        Me.cmd_start.TabIndex = 7
        Me.cmd_start.Text = "Start"
        Me.cmd_start.UseVisualStyleBackColor = True
        '
        'cmd_cancel
        '
        Me.cmd_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_cancel.Location = New System.Drawing.Point(290, 463)
        Me.cmd_cancel.Name = "cmd_cancel"
        Me.cmd_cancel.Size = New System.Drawing.Size(104, 34)
        Me.cmd_cancel.TabIndex = 8
        Me.cmd_cancel.TabStop = False
        Me.cmd_cancel.Text = "Abbrechen"
        Me.cmd_cancel.UseVisualStyleBackColor = True
        '
        '_3dstillp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(545, 509)
        Me.Controls.Add(Me.cmd_cancel)
        Me.Controls.Add(Me.cmd_start)
        Me.Controls.Add(Me.out_box)
        Me.Controls.Add(Me.enc_box)
        Me.Controls.Add(Me.Playlist_box)
        Me.Controls.Add(Me.Bild_box)
        Me.Controls.Add(Me.Label3_3ds)
        Me.Controls.Add(Me.Label2_3ds)
        Me.Controls.Add(Me.Label1_3ds)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "_3dstillp"
        Me.Text = "3D Standbild erstellen"
        Me.Bild_box.ResumeLayout(False)
        Me.Bild_box.PerformLayout()
        CType(Me.pic_duration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Playlist_box.ResumeLayout(False)
        Me.Playlist_box.PerformLayout()
        Me.enc_box.ResumeLayout(False)
        Me.enc_box.PerformLayout()
        Me.out_box.ResumeLayout(False)
        Me.out_box.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1_3ds As System.Windows.Forms.Label
    Friend WithEvents Label2_3ds As System.Windows.Forms.Label
    Friend WithEvents Label3_3ds As System.Windows.Forms.Label
    Friend WithEvents Bild_box As System.Windows.Forms.GroupBox
    Friend WithEvents label_picl As System.Windows.Forms.Label
    Friend WithEvents picl_src As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents label_picr As System.Windows.Forms.Label
    Friend WithEvents picr_src As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents label_pic_duration As System.Windows.Forms.Label
    Friend WithEvents pic_duration As System.Windows.Forms.NumericUpDown
    Friend WithEvents label_sec As System.Windows.Forms.Label
    Friend WithEvents pic_frames As System.Windows.Forms.Label
    Friend WithEvents label_frames As System.Windows.Forms.Label
    Friend WithEvents Playlist_box As System.Windows.Forms.GroupBox
    Friend WithEvents artfilm As System.Windows.Forms.Label
    Friend WithEvents ersteller As System.Windows.Forms.Label
    Friend WithEvents pkg_name As System.Windows.Forms.Label
    Friend WithEvents flm_name As System.Windows.Forms.Label
    Friend WithEvents film_bem As System.Windows.Forms.TextBox
    Friend WithEvents kind As System.Windows.Forms.ComboBox
    Friend WithEvents film_erst As System.Windows.Forms.TextBox
    Friend WithEvents film_name As System.Windows.Forms.TextBox
    Friend WithEvents enc_box As System.Windows.Forms.GroupBox
    Friend WithEvents rand_key As System.Windows.Forms.Button
    Friend WithEvents enc_key As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents enc_aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents out_box As System.Windows.Forms.GroupBox
    Friend WithEvents lb_ausg3 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg2 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg1 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents dcp_dst As System.Windows.Forms.TextBox
    Friend WithEvents cmd_start As System.Windows.Forms.Button
    Friend WithEvents cmd_cancel As System.Windows.Forms.Button
End Class
