<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StillPictureForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StillPictureForm))
        Me.cmd_cancel = New System.Windows.Forms.Button
        Me.cmd_start = New System.Windows.Forms.Button
        Me.out_box = New System.Windows.Forms.GroupBox
        Me.lb_ausg3 = New System.Windows.Forms.Label
        Me.lb_ausg2 = New System.Windows.Forms.Label
        Me.lb_ausg1 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.dcp_dst = New System.Windows.Forms.TextBox
        Me.Playlist_box = New System.Windows.Forms.GroupBox
        Me.artfilm = New System.Windows.Forms.Label
        Me.ersteller = New System.Windows.Forms.Label
        Me.pkg_name = New System.Windows.Forms.Label
        Me.flm_name = New System.Windows.Forms.Label
        Me.film_bem = New System.Windows.Forms.TextBox
        Me.KindComboBox = New System.Windows.Forms.ComboBox
        Me.film_erst = New System.Windows.Forms.TextBox
        Me.film_name = New System.Windows.Forms.TextBox
        Me.Bild_box = New System.Windows.Forms.GroupBox
        Me.Button_help = New System.Windows.Forms.Button
        Me.Label21_2ds = New System.Windows.Forms.Label
        Me.Label20_2ds = New System.Windows.Forms.Label
        Me.MultipleImagesRadio = New System.Windows.Forms.RadioButton
        Me.SingleImageRadio = New System.Windows.Forms.RadioButton
        Me.Button2 = New System.Windows.Forms.Button
        Me.pic_dir = New System.Windows.Forms.TextBox
        Me.Label18_2ds = New System.Windows.Forms.Label
        Me.swend_sec = New System.Windows.Forms.TextBox
        Me.Label19_2ds = New System.Windows.Forms.Label
        Me.Label9_2ds = New System.Windows.Forms.Label
        Me.swstart_sec = New System.Windows.Forms.TextBox
        Me.Label17_2ds = New System.Windows.Forms.Label
        Me.swend_duration = New System.Windows.Forms.TextBox
        Me.swstart_duration = New System.Windows.Forms.TextBox
        Me.Check_blkend = New System.Windows.Forms.CheckBox
        Me.Check_blkstart = New System.Windows.Forms.CheckBox
        Me.Label8_2ds = New System.Windows.Forms.Label
        Me.Label7_2ds = New System.Windows.Forms.Label
        Me.Label6_2ds = New System.Windows.Forms.Label
        Me.pic_sec = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.pic_duration = New System.Windows.Forms.TextBox
        Me.lbl_len = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.pic_file = New System.Windows.Forms.Label
        Me.pic_src = New System.Windows.Forms.TextBox
        Me.Label2_2ds = New System.Windows.Forms.Label
        Me.Label1_2ds = New System.Windows.Forms.Label
        Me.Label22_2ds = New System.Windows.Forms.Label
        Me.enc_box = New System.Windows.Forms.GroupBox
        Me.rand_key = New System.Windows.Forms.Button
        Me.enc_key = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.enc_aktiv = New System.Windows.Forms.CheckBox
        Me.out_box.SuspendLayout()
        Me.Playlist_box.SuspendLayout()
        Me.Bild_box.SuspendLayout()
        Me.enc_box.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd_cancel
        '
        Me.cmd_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_cancel.Location = New System.Drawing.Point(290, 558)
        Me.cmd_cancel.Name = "cmd_cancel"
        Me.cmd_cancel.Size = New System.Drawing.Size(104, 34)
        Me.cmd_cancel.TabIndex = 15
        Me.cmd_cancel.TabStop = False
        Me.cmd_cancel.Text = "Abbrechen"
        Me.cmd_cancel.UseVisualStyleBackColor = True
        '
        'cmd_start
        '
        Me.cmd_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_start.Location = New System.Drawing.Point(153, 558)
        Me.cmd_start.Name = "cmd_start"
        Me.cmd_start.Size = New System.Drawing.Size(104, 34)
        Me.cmd_start.TabIndex = 9
        Me.cmd_start.Text = "Start"
        Me.cmd_start.UseVisualStyleBackColor = True
        '
        'out_box
        '
        Me.out_box.Controls.Add(Me.lb_ausg3)
        Me.out_box.Controls.Add(Me.lb_ausg2)
        Me.out_box.Controls.Add(Me.lb_ausg1)
        Me.out_box.Controls.Add(Me.Button8)
        Me.out_box.Controls.Add(Me.dcp_dst)
        Me.out_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.out_box.Location = New System.Drawing.Point(15, 464)
        Me.out_box.Name = "out_box"
        Me.out_box.Size = New System.Drawing.Size(514, 80)
        Me.out_box.TabIndex = 13
        Me.out_box.TabStop = False
        Me.out_box.Text = "Output"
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
        Me.Button8.TabIndex = 18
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
        Me.dcp_dst.TabIndex = 8
        '
        'Playlist_box
        '
        Me.Playlist_box.Controls.Add(Me.artfilm)
        Me.Playlist_box.Controls.Add(Me.ersteller)
        Me.Playlist_box.Controls.Add(Me.pkg_name)
        Me.Playlist_box.Controls.Add(Me.flm_name)
        Me.Playlist_box.Controls.Add(Me.film_bem)
        Me.Playlist_box.Controls.Add(Me.KindComboBox)
        Me.Playlist_box.Controls.Add(Me.film_erst)
        Me.Playlist_box.Controls.Add(Me.film_name)
        Me.Playlist_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Playlist_box.Location = New System.Drawing.Point(15, 261)
        Me.Playlist_box.Name = "Playlist_box"
        Me.Playlist_box.Size = New System.Drawing.Size(514, 143)
        Me.Playlist_box.TabIndex = 12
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
        Me.film_bem.TabIndex = 4
        '
        'KindComboBox
        '
        Me.KindComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KindComboBox.FormattingEnabled = True
        Me.KindComboBox.Items.AddRange(New Object() {"feature", "trailer", "test", "teaser", "rating", "advertisement", "short", "transitional", "psa", "policy"})
        Me.KindComboBox.Location = New System.Drawing.Point(129, 102)
        Me.KindComboBox.Name = "kind"
        Me.KindComboBox.Size = New System.Drawing.Size(113, 21)
        Me.KindComboBox.TabIndex = 7
        '
        'film_erst
        '
        Me.film_erst.Location = New System.Drawing.Point(129, 76)
        Me.film_erst.MaxLength = 40
        Me.film_erst.Name = "film_erst"
        Me.film_erst.Size = New System.Drawing.Size(313, 20)
        Me.film_erst.TabIndex = 6
        '
        'film_name
        '
        Me.film_name.Location = New System.Drawing.Point(129, 50)
        Me.film_name.MaxLength = 40
        Me.film_name.Name = "film_name"
        Me.film_name.Size = New System.Drawing.Size(314, 20)
        Me.film_name.TabIndex = 5
        '
        'Bild_box
        '
        Me.Bild_box.Controls.Add(Me.Button_help)
        Me.Bild_box.Controls.Add(Me.Label21_2ds)
        Me.Bild_box.Controls.Add(Me.Label20_2ds)
        Me.Bild_box.Controls.Add(Me.MultipleImagesRadio)
        Me.Bild_box.Controls.Add(Me.SingleImageRadio)
        Me.Bild_box.Controls.Add(Me.Button2)
        Me.Bild_box.Controls.Add(Me.pic_dir)
        Me.Bild_box.Controls.Add(Me.Label18_2ds)
        Me.Bild_box.Controls.Add(Me.swend_sec)
        Me.Bild_box.Controls.Add(Me.Label19_2ds)
        Me.Bild_box.Controls.Add(Me.Label9_2ds)
        Me.Bild_box.Controls.Add(Me.swstart_sec)
        Me.Bild_box.Controls.Add(Me.Label17_2ds)
        Me.Bild_box.Controls.Add(Me.swend_duration)
        Me.Bild_box.Controls.Add(Me.swstart_duration)
        Me.Bild_box.Controls.Add(Me.Check_blkend)
        Me.Bild_box.Controls.Add(Me.Check_blkstart)
        Me.Bild_box.Controls.Add(Me.Label8_2ds)
        Me.Bild_box.Controls.Add(Me.Label7_2ds)
        Me.Bild_box.Controls.Add(Me.Label6_2ds)
        Me.Bild_box.Controls.Add(Me.pic_sec)
        Me.Bild_box.Controls.Add(Me.Label5)
        Me.Bild_box.Controls.Add(Me.pic_duration)
        Me.Bild_box.Controls.Add(Me.lbl_len)
        Me.Bild_box.Controls.Add(Me.Button1)
        Me.Bild_box.Controls.Add(Me.pic_file)
        Me.Bild_box.Controls.Add(Me.pic_src)
        Me.Bild_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box.Location = New System.Drawing.Point(15, 54)
        Me.Bild_box.Name = "Bild_box"
        Me.Bild_box.Size = New System.Drawing.Size(514, 202)
        Me.Bild_box.TabIndex = 10
        Me.Bild_box.TabStop = False
        Me.Bild_box.Text = "Bild"
        '
        'Button_help
        '
        Me.Button_help.Location = New System.Drawing.Point(364, 13)
        Me.Button_help.Name = "Button_help"
        Me.Button_help.Size = New System.Drawing.Size(24, 19)
        Me.Button_help.TabIndex = 26
        Me.Button_help.Text = "?"
        Me.Button_help.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_help.UseVisualStyleBackColor = True
        '
        'Label21_2ds
        '
        Me.Label21_2ds.AutoSize = True
        Me.Label21_2ds.Location = New System.Drawing.Point(12, 102)
        Me.Label21_2ds.Name = "Label21_2ds"
        Me.Label21_2ds.Size = New System.Drawing.Size(39, 13)
        Me.Label21_2ds.TabIndex = 25
        Me.Label21_2ds.Text = "Bilder"
        '
        'Label20_2ds
        '
        Me.Label20_2ds.AutoSize = True
        Me.Label20_2ds.Location = New System.Drawing.Point(12, 115)
        Me.Label20_2ds.Name = "Label20_2ds"
        Me.Label20_2ds.Size = New System.Drawing.Size(72, 13)
        Me.Label20_2ds.TabIndex = 24
        Me.Label20_2ds.Text = "Verzeichnis"
        '
        'MultipleImagesRadio
        '
        Me.MultipleImagesRadio.AutoSize = True
        Me.MultipleImagesRadio.Location = New System.Drawing.Point(242, 15)
        Me.MultipleImagesRadio.Name = "dir"
        Me.MultipleImagesRadio.Size = New System.Drawing.Size(106, 17)
        Me.MultipleImagesRadio.TabIndex = 23
        Me.MultipleImagesRadio.Text = "mehrere Bilder"
        Me.MultipleImagesRadio.UseVisualStyleBackColor = True
        '
        'SingleImageRadio
        '
        Me.SingleImageRadio.AutoSize = True
        Me.SingleImageRadio.Checked = True
        Me.SingleImageRadio.Location = New System.Drawing.Point(159, 15)
        Me.SingleImageRadio.Name = "bild"
        Me.SingleImageRadio.Size = New System.Drawing.Size(67, 17)
        Me.SingleImageRadio.TabIndex = 22
        Me.SingleImageRadio.TabStop = True
        Me.SingleImageRadio.Text = "ein Bild"
        Me.SingleImageRadio.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button2.Location = New System.Drawing.Point(416, 109)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 19)
        Me.Button2.TabIndex = 21
        Me.Button2.TabStop = False
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'pic_dir
        '
        Me.pic_dir.Enabled = False
        Me.pic_dir.Location = New System.Drawing.Point(89, 108)
        Me.pic_dir.MaxLength = 100
        Me.pic_dir.Name = "pic_dir"
        Me.pic_dir.Size = New System.Drawing.Size(321, 20)
        Me.pic_dir.TabIndex = 20
        '
        'Label18_2ds
        '
        Me.Label18_2ds.AutoSize = True
        Me.Label18_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label18_2ds.Location = New System.Drawing.Point(339, 174)
        Me.Label18_2ds.Name = "Label18_2ds"
        Me.Label18_2ds.Size = New System.Drawing.Size(54, 13)
        Me.Label18_2ds.TabIndex = 19
        Me.Label18_2ds.Text = "sekunden"
        '
        'swend_sec
        '
        Me.swend_sec.Location = New System.Drawing.Point(282, 171)
        Me.swend_sec.Name = "swend_sec"
        Me.swend_sec.ReadOnly = True
        Me.swend_sec.Size = New System.Drawing.Size(51, 20)
        Me.swend_sec.TabIndex = 18
        Me.swend_sec.TabStop = False
        '
        'Label19_2ds
        '
        Me.Label19_2ds.AutoSize = True
        Me.Label19_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label19_2ds.Location = New System.Drawing.Point(212, 174)
        Me.Label19_2ds.Name = "Label19_2ds"
        Me.Label19_2ds.Size = New System.Drawing.Size(50, 13)
        Me.Label19_2ds.TabIndex = 17
        Me.Label19_2ds.Text = "frames  ="
        '
        'Label9_2ds
        '
        Me.Label9_2ds.AutoSize = True
        Me.Label9_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label9_2ds.Location = New System.Drawing.Point(339, 148)
        Me.Label9_2ds.Name = "Label9_2ds"
        Me.Label9_2ds.Size = New System.Drawing.Size(54, 13)
        Me.Label9_2ds.TabIndex = 16
        Me.Label9_2ds.Text = "sekunden"
        '
        'swstart_sec
        '
        Me.swstart_sec.Location = New System.Drawing.Point(282, 145)
        Me.swstart_sec.Name = "swstart_sec"
        Me.swstart_sec.ReadOnly = True
        Me.swstart_sec.Size = New System.Drawing.Size(51, 20)
        Me.swstart_sec.TabIndex = 15
        Me.swstart_sec.TabStop = False
        '
        'Label17_2ds
        '
        Me.Label17_2ds.AutoSize = True
        Me.Label17_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label17_2ds.Location = New System.Drawing.Point(212, 148)
        Me.Label17_2ds.Name = "Label17_2ds"
        Me.Label17_2ds.Size = New System.Drawing.Size(50, 13)
        Me.Label17_2ds.TabIndex = 14
        Me.Label17_2ds.Text = "frames  ="
        '
        'swend_duration
        '
        Me.swend_duration.Location = New System.Drawing.Point(170, 171)
        Me.swend_duration.MaxLength = 5
        Me.swend_duration.Name = "swend_duration"
        Me.swend_duration.Size = New System.Drawing.Size(42, 20)
        Me.swend_duration.TabIndex = 3
        '
        'swstart_duration
        '
        Me.swstart_duration.Location = New System.Drawing.Point(170, 144)
        Me.swstart_duration.MaxLength = 5
        Me.swstart_duration.Name = "swstart_duration"
        Me.swstart_duration.Size = New System.Drawing.Size(42, 20)
        Me.swstart_duration.TabIndex = 2
        '
        'Check_blkend
        '
        Me.Check_blkend.AutoSize = True
        Me.Check_blkend.Location = New System.Drawing.Point(138, 173)
        Me.Check_blkend.Name = "Check_blkend"
        Me.Check_blkend.Size = New System.Drawing.Size(15, 14)
        Me.Check_blkend.TabIndex = 11
        Me.Check_blkend.TabStop = False
        Me.Check_blkend.UseVisualStyleBackColor = True
        '
        'Check_blkstart
        '
        Me.Check_blkstart.AutoSize = True
        Me.Check_blkstart.Location = New System.Drawing.Point(138, 147)
        Me.Check_blkstart.Name = "Check_blkstart"
        Me.Check_blkstart.Size = New System.Drawing.Size(15, 14)
        Me.Check_blkstart.TabIndex = 10
        Me.Check_blkstart.TabStop = False
        Me.Check_blkstart.UseVisualStyleBackColor = True
        '
        'Label8_2ds
        '
        Me.Label8_2ds.AutoSize = True
        Me.Label8_2ds.Location = New System.Drawing.Point(12, 174)
        Me.Label8_2ds.Name = "Label8_2ds"
        Me.Label8_2ds.Size = New System.Drawing.Size(108, 13)
        Me.Label8_2ds.TabIndex = 9
        Me.Label8_2ds.Text = "Schwarz am Ende"
        '
        'Label7_2ds
        '
        Me.Label7_2ds.AutoSize = True
        Me.Label7_2ds.Location = New System.Drawing.Point(12, 148)
        Me.Label7_2ds.Name = "Label7_2ds"
        Me.Label7_2ds.Size = New System.Drawing.Size(119, 13)
        Me.Label7_2ds.TabIndex = 8
        Me.Label7_2ds.Text = "Schwarz am Anfang"
        '
        'Label6_2ds
        '
        Me.Label6_2ds.AutoSize = True
        Me.Label6_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6_2ds.Location = New System.Drawing.Point(244, 72)
        Me.Label6_2ds.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6_2ds.Name = "Label6_2ds"
        Me.Label6_2ds.Size = New System.Drawing.Size(54, 13)
        Me.Label6_2ds.TabIndex = 7
        Me.Label6_2ds.Text = "sekunden"
        '
        'pic_sec
        '
        Me.pic_sec.Location = New System.Drawing.Point(191, 69)
        Me.pic_sec.Name = "pic_sec"
        Me.pic_sec.ReadOnly = True
        Me.pic_sec.Size = New System.Drawing.Size(51, 20)
        Me.pic_sec.TabIndex = 6
        Me.pic_sec.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(135, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "frames  ="
        '
        'pic_duration
        '
        Me.pic_duration.Location = New System.Drawing.Point(89, 69)
        Me.pic_duration.MaxLength = 5
        Me.pic_duration.Name = "pic_duration"
        Me.pic_duration.Size = New System.Drawing.Size(42, 20)
        Me.pic_duration.TabIndex = 1
        '
        'lbl_len
        '
        Me.lbl_len.AutoSize = True
        Me.lbl_len.Location = New System.Drawing.Point(12, 72)
        Me.lbl_len.Name = "lbl_len"
        Me.lbl_len.Size = New System.Drawing.Size(41, 13)
        Me.lbl_len.TabIndex = 3
        Me.lbl_len.Text = "Dauer"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(416, 43)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 19)
        Me.Button1.TabIndex = 2
        Me.Button1.TabStop = False
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pic_file
        '
        Me.pic_file.AutoSize = True
        Me.pic_file.Location = New System.Drawing.Point(12, 45)
        Me.pic_file.Name = "pic_file"
        Me.pic_file.Size = New System.Drawing.Size(62, 13)
        Me.pic_file.TabIndex = 1
        Me.pic_file.Text = "Bild Datei"
        '
        'pic_src
        '
        Me.pic_src.Location = New System.Drawing.Point(89, 42)
        Me.pic_src.MaxLength = 100
        Me.pic_src.Name = "pic_src"
        Me.pic_src.Size = New System.Drawing.Size(321, 20)
        Me.pic_src.TabIndex = 0
        '
        'Label2_2ds
        '
        Me.Label2_2ds.AutoSize = True
        Me.Label2_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2_2ds.Location = New System.Drawing.Point(12, 22)
        Me.Label2_2ds.Name = "Label2_2ds"
        Me.Label2_2ds.Size = New System.Drawing.Size(477, 13)
        Me.Label2_2ds.TabIndex = 9
        Me.Label2_2ds.Text = "Das Bildmaterial muss als *.bmp/tif/dpx in einer der folgenden Auflösung vorliegen" & _
            ":"
        '
        'Label1_2ds
        '
        Me.Label1_2ds.AutoSize = True
        Me.Label1_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1_2ds.Location = New System.Drawing.Point(12, 9)
        Me.Label1_2ds.Name = "Label1_2ds"
        Me.Label1_2ds.Size = New System.Drawing.Size(361, 13)
        Me.Label1_2ds.TabIndex = 8
        Me.Label1_2ds.Text = "Es wird ein 2D DCP ohne Ton von einen einzelnen Bild erstellt"
        '
        'Label22_2ds
        '
        Me.Label22_2ds.AutoSize = True
        Me.Label22_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label22_2ds.Location = New System.Drawing.Point(12, 35)
        Me.Label22_2ds.Name = "Label22_2ds"
        Me.Label22_2ds.Size = New System.Drawing.Size(368, 13)
        Me.Label22_2ds.TabIndex = 16
        Me.Label22_2ds.Text = "1998x1080(BW), 2048x858(CS), 1920x1080(1:1.77), 2048x1080"
        '
        'enc_box
        '
        Me.enc_box.Controls.Add(Me.rand_key)
        Me.enc_box.Controls.Add(Me.enc_key)
        Me.enc_box.Controls.Add(Me.Label23)
        Me.enc_box.Controls.Add(Me.enc_aktiv)
        Me.enc_box.Enabled = False
        Me.enc_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.enc_box.Location = New System.Drawing.Point(15, 410)
        Me.enc_box.Name = "enc_box"
        Me.enc_box.Size = New System.Drawing.Size(514, 48)
        Me.enc_box.TabIndex = 28
        Me.enc_box.TabStop = False
        Me.enc_box.Text = "Encryption"
        '
        'rand_key
        '
        Me.rand_key.Location = New System.Drawing.Point(458, 15)
        Me.rand_key.Name = "rand_key"
        Me.rand_key.Size = New System.Drawing.Size(44, 24)
        Me.rand_key.TabIndex = 3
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
        Me.enc_aktiv.Text = "aktiv"
        Me.enc_aktiv.UseVisualStyleBackColor = True
        '
        'StillPictureForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(541, 607)
        Me.Controls.Add(Me.enc_box)
        Me.Controls.Add(Me.Label22_2ds)
        Me.Controls.Add(Me.cmd_cancel)
        Me.Controls.Add(Me.cmd_start)
        Me.Controls.Add(Me.out_box)
        Me.Controls.Add(Me.Playlist_box)
        Me.Controls.Add(Me.Bild_box)
        Me.Controls.Add(Me.Label2_2ds)
        Me.Controls.Add(Me.Label1_2ds)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(549, 634)
        Me.MinimumSize = New System.Drawing.Size(549, 634)
        Me.Name = "_2dstill"
        Me.Text = "2D still Picture erstellen"
        Me.out_box.ResumeLayout(False)
        Me.out_box.PerformLayout()
        Me.Playlist_box.ResumeLayout(False)
        Me.Playlist_box.PerformLayout()
        Me.Bild_box.ResumeLayout(False)
        Me.Bild_box.PerformLayout()
        Me.enc_box.ResumeLayout(False)
        Me.enc_box.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmd_cancel As System.Windows.Forms.Button
    Friend WithEvents cmd_start As System.Windows.Forms.Button
    Friend WithEvents out_box As System.Windows.Forms.GroupBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents dcp_dst As System.Windows.Forms.TextBox
    Friend WithEvents Playlist_box As System.Windows.Forms.GroupBox
    Friend WithEvents KindComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents film_erst As System.Windows.Forms.TextBox
    Friend WithEvents film_name As System.Windows.Forms.TextBox
    Friend WithEvents Bild_box As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pic_file As System.Windows.Forms.Label
    Friend WithEvents pic_src As System.Windows.Forms.TextBox
    Friend WithEvents Label2_2ds As System.Windows.Forms.Label
    Friend WithEvents Label1_2ds As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pic_duration As System.Windows.Forms.TextBox
    Friend WithEvents lbl_len As System.Windows.Forms.Label
    Friend WithEvents Label6_2ds As System.Windows.Forms.Label
    Friend WithEvents pic_sec As System.Windows.Forms.TextBox
    Friend WithEvents Label18_2ds As System.Windows.Forms.Label
    Friend WithEvents swend_sec As System.Windows.Forms.TextBox
    Friend WithEvents Label19_2ds As System.Windows.Forms.Label
    Friend WithEvents Label9_2ds As System.Windows.Forms.Label
    Friend WithEvents swstart_sec As System.Windows.Forms.TextBox
    Friend WithEvents Label17_2ds As System.Windows.Forms.Label
    Friend WithEvents swend_duration As System.Windows.Forms.TextBox
    Friend WithEvents swstart_duration As System.Windows.Forms.TextBox
    Friend WithEvents Check_blkend As System.Windows.Forms.CheckBox
    Friend WithEvents Check_blkstart As System.Windows.Forms.CheckBox
    Friend WithEvents Label8_2ds As System.Windows.Forms.Label
    Friend WithEvents Label7_2ds As System.Windows.Forms.Label
    Friend WithEvents film_bem As System.Windows.Forms.TextBox
    Friend WithEvents Label21_2ds As System.Windows.Forms.Label
    Friend WithEvents Label20_2ds As System.Windows.Forms.Label
    Friend WithEvents MultipleImagesRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SingleImageRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents pic_dir As System.Windows.Forms.TextBox
    Friend WithEvents Label22_2ds As System.Windows.Forms.Label
    Friend WithEvents enc_box As System.Windows.Forms.GroupBox
    Friend WithEvents rand_key As System.Windows.Forms.Button
    Friend WithEvents enc_key As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents enc_aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents Button_help As System.Windows.Forms.Button
    Friend WithEvents artfilm As System.Windows.Forms.Label
    Friend WithEvents ersteller As System.Windows.Forms.Label
    Friend WithEvents pkg_name As System.Windows.Forms.Label
    Friend WithEvents flm_name As System.Windows.Forms.Label
    Friend WithEvents lb_ausg3 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg2 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg1 As System.Windows.Forms.Label
End Class
