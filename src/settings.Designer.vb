<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(settings))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.label_einstellungen_topic = New System.Windows.Forms.Label()
        Me.smpte = New System.Windows.Forms.RadioButton()
        Me.interop = New System.Windows.Forms.RadioButton()
        Me.Label4_einstellungen = New System.Windows.Forms.Label()
        Me.Label5_einstellungen = New System.Windows.Forms.Label()
        Me.xyz = New System.Windows.Forms.CheckBox()
        Me.Label6_einstellungen = New System.Windows.Forms.Label()
        Me.frameal = New System.Windows.Forms.CheckBox()
        Me.Label7_einstellungen = New System.Windows.Forms.Label()
        Me.tmp_hold = New System.Windows.Forms.CheckBox()
        Me.Label8_einstellungen = New System.Windows.Forms.Label()
        Me.lang = New System.Windows.Forms.ComboBox()
        Me.label_einstellungen_sprache = New System.Windows.Forms.Label()
        Me.quality = New System.Windows.Forms.TrackBar()
        Me.Label1_einstellungen = New System.Windows.Forms.Label()
        Me.core = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.j2c_allow = New System.Windows.Forms.CheckBox()
        Me.Label9_einstellungen = New System.Windows.Forms.Label()
        Me.dcp_sign = New System.Windows.Forms.CheckBox()
        Me.Label10_einstellungen = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.quality, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(367, 278)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(156, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Cancel_Button.Location = New System.Drawing.Point(81, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(72, 23)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(72, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'label_einstellungen_topic
        '
        Me.label_einstellungen_topic.AutoSize = True
        Me.label_einstellungen_topic.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label_einstellungen_topic.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_einstellungen_topic.Location = New System.Drawing.Point(12, 9)
        Me.label_einstellungen_topic.Name = "label_einstellungen_topic"
        Me.label_einstellungen_topic.Size = New System.Drawing.Size(211, 20)
        Me.label_einstellungen_topic.TabIndex = 1
        Me.label_einstellungen_topic.Text = "Allgemeine Einstellungen"
        '
        'smpte
        '
        Me.smpte.AutoSize = True
        Me.smpte.Checked = True
        Me.smpte.Location = New System.Drawing.Point(205, 79)
        Me.smpte.Name = "smpte"
        Me.smpte.Size = New System.Drawing.Size(62, 17)
        Me.smpte.TabIndex = 6
        Me.smpte.TabStop = True
        Me.smpte.Text = "SMPTE"
        Me.smpte.UseVisualStyleBackColor = True
        '
        'interop
        '
        Me.interop.AutoSize = True
        Me.interop.Location = New System.Drawing.Point(290, 79)
        Me.interop.Name = "interop"
        Me.interop.Size = New System.Drawing.Size(58, 17)
        Me.interop.TabIndex = 7
        Me.interop.Text = "Interop"
        Me.interop.UseVisualStyleBackColor = True
        '
        'Label4_einstellungen
        '
        Me.Label4_einstellungen.AutoSize = True
        Me.Label4_einstellungen.Location = New System.Drawing.Point(132, 81)
        Me.Label4_einstellungen.MinimumSize = New System.Drawing.Size(67, 13)
        Me.Label4_einstellungen.Name = "Label4_einstellungen"
        Me.Label4_einstellungen.Size = New System.Drawing.Size(67, 13)
        Me.Label4_einstellungen.TabIndex = 8
        Me.Label4_einstellungen.Text = "DCP Modus:"
        Me.Label4_einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5_einstellungen
        '
        Me.Label5_einstellungen.AutoSize = True
        Me.Label5_einstellungen.Location = New System.Drawing.Point(109, 102)
        Me.Label5_einstellungen.MinimumSize = New System.Drawing.Size(90, 13)
        Me.Label5_einstellungen.Name = "Label5_einstellungen"
        Me.Label5_einstellungen.Size = New System.Drawing.Size(90, 13)
        Me.Label5_einstellungen.TabIndex = 9
        Me.Label5_einstellungen.Text = "Colormode:"
        Me.Label5_einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'xyz
        '
        Me.xyz.AutoSize = True
        Me.xyz.Checked = True
        Me.xyz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.xyz.Location = New System.Drawing.Point(205, 101)
        Me.xyz.Name = "xyz"
        Me.xyz.Size = New System.Drawing.Size(96, 17)
        Me.xyz.TabIndex = 10
        Me.xyz.Text = "sRGB -> X'Y'Z'"
        Me.xyz.UseVisualStyleBackColor = True
        '
        'Label6_einstellungen
        '
        Me.Label6_einstellungen.AutoSize = True
        Me.Label6_einstellungen.Location = New System.Drawing.Point(9, 121)
        Me.Label6_einstellungen.MinimumSize = New System.Drawing.Size(190, 13)
        Me.Label6_einstellungen.Name = "Label6_einstellungen"
        Me.Label6_einstellungen.Size = New System.Drawing.Size(190, 13)
        Me.Label6_einstellungen.TabIndex = 11
        Me.Label6_einstellungen.Text = "Video/Audio Frame Alignment:"
        Me.Label6_einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frameal
        '
        Me.frameal.AutoSize = True
        Me.frameal.Checked = True
        Me.frameal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.frameal.Location = New System.Drawing.Point(205, 120)
        Me.frameal.Name = "frameal"
        Me.frameal.Size = New System.Drawing.Size(49, 17)
        Me.frameal.TabIndex = 12
        Me.frameal.Text = "aktiv"
        Me.frameal.UseVisualStyleBackColor = True
        '
        'Label7_einstellungen
        '
        Me.Label7_einstellungen.AutoSize = True
        Me.Label7_einstellungen.Location = New System.Drawing.Point(97, 248)
        Me.Label7_einstellungen.MinimumSize = New System.Drawing.Size(102, 13)
        Me.Label7_einstellungen.Name = "Label7_einstellungen"
        Me.Label7_einstellungen.Size = New System.Drawing.Size(102, 13)
        Me.Label7_einstellungen.TabIndex = 15
        Me.Label7_einstellungen.Text = "Anzahl der Threads:"
        Me.Label7_einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tmp_hold
        '
        Me.tmp_hold.AutoSize = True
        Me.tmp_hold.Location = New System.Drawing.Point(205, 139)
        Me.tmp_hold.Name = "tmp_hold"
        Me.tmp_hold.Size = New System.Drawing.Size(49, 17)
        Me.tmp_hold.TabIndex = 17
        Me.tmp_hold.Text = "aktiv"
        Me.tmp_hold.UseVisualStyleBackColor = True
        '
        'Label8_einstellungen
        '
        Me.Label8_einstellungen.AutoSize = True
        Me.Label8_einstellungen.Location = New System.Drawing.Point(17, 139)
        Me.Label8_einstellungen.MinimumSize = New System.Drawing.Size(182, 13)
        Me.Label8_einstellungen.Name = "Label8_einstellungen"
        Me.Label8_einstellungen.Size = New System.Drawing.Size(182, 13)
        Me.Label8_einstellungen.TabIndex = 18
        Me.Label8_einstellungen.Text = "Temporäre J2K Datein nicht löschen:"
        Me.Label8_einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lang
        '
        Me.lang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lang.FormattingEnabled = True
        Me.lang.Location = New System.Drawing.Point(69, 43)
        Me.lang.Name = "lang"
        Me.lang.Size = New System.Drawing.Size(94, 21)
        Me.lang.TabIndex = 19
        '
        'label_einstellungen_sprache
        '
        Me.label_einstellungen_sprache.AutoSize = True
        Me.label_einstellungen_sprache.Location = New System.Drawing.Point(8, 46)
        Me.label_einstellungen_sprache.MinimumSize = New System.Drawing.Size(55, 13)
        Me.label_einstellungen_sprache.Name = "label_einstellungen_sprache"
        Me.label_einstellungen_sprache.Size = New System.Drawing.Size(55, 13)
        Me.label_einstellungen_sprache.TabIndex = 20
        Me.label_einstellungen_sprache.Text = "Sprache:"
        Me.label_einstellungen_sprache.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'quality
        '
        Me.quality.Location = New System.Drawing.Point(205, 202)
        Me.quality.Maximum = 80
        Me.quality.Minimum = 20
        Me.quality.Name = "quality"
        Me.quality.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.quality.Size = New System.Drawing.Size(201, 45)
        Me.quality.SmallChange = 5
        Me.quality.TabIndex = 21
        Me.quality.TickFrequency = 5
        Me.quality.Value = 20
        '
        'Label1_einstellungen
        '
        Me.Label1_einstellungen.AutoSize = True
        Me.Label1_einstellungen.Location = New System.Drawing.Point(48, 211)
        Me.Label1_einstellungen.MinimumSize = New System.Drawing.Size(151, 13)
        Me.Label1_einstellungen.Name = "Label1_einstellungen"
        Me.Label1_einstellungen.Size = New System.Drawing.Size(151, 13)
        Me.Label1_einstellungen.TabIndex = 22
        Me.Label1_einstellungen.Text = "Bildqualität:"
        Me.Label1_einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'core
        '
        Me.core.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.core.FormattingEnabled = True
        Me.core.Items.AddRange(New Object() {"2", "4", "6", "8", "16"})
        Me.core.Location = New System.Drawing.Point(205, 245)
        Me.core.Name = "core"
        Me.core.Size = New System.Drawing.Size(44, 21)
        Me.core.TabIndex = 23
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(214, 188)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(185, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'j2c_allow
        '
        Me.j2c_allow.AutoSize = True
        Me.j2c_allow.Location = New System.Drawing.Point(205, 157)
        Me.j2c_allow.Name = "j2c_allow"
        Me.j2c_allow.Size = New System.Drawing.Size(49, 17)
        Me.j2c_allow.TabIndex = 25
        Me.j2c_allow.Text = "aktiv"
        Me.j2c_allow.UseVisualStyleBackColor = True
        '
        'Label9_einstellungen
        '
        Me.Label9_einstellungen.AutoSize = True
        Me.Label9_einstellungen.Location = New System.Drawing.Point(9, 158)
        Me.Label9_einstellungen.MinimumSize = New System.Drawing.Size(190, 13)
        Me.Label9_einstellungen.Name = "Label9_einstellungen"
        Me.Label9_einstellungen.Size = New System.Drawing.Size(190, 13)
        Me.Label9_einstellungen.TabIndex = 26
        Me.Label9_einstellungen.Text = "J2k Quelldaten zulassen:"
        Me.Label9_einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dcp_sign
        '
        Me.dcp_sign.AutoSize = True
        Me.dcp_sign.Location = New System.Drawing.Point(205, 175)
        Me.dcp_sign.Name = "dcp_sign"
        Me.dcp_sign.Size = New System.Drawing.Size(49, 17)
        Me.dcp_sign.TabIndex = 27
        Me.dcp_sign.Text = "aktiv"
        Me.dcp_sign.UseVisualStyleBackColor = True
        '
        'Label10_einstellungen
        '
        Me.Label10_einstellungen.AutoSize = True
        Me.Label10_einstellungen.Location = New System.Drawing.Point(9, 176)
        Me.Label10_einstellungen.MinimumSize = New System.Drawing.Size(190, 13)
        Me.Label10_einstellungen.Name = "Label10_einstellungen"
        Me.Label10_einstellungen.Size = New System.Drawing.Size(190, 13)
        Me.Label10_einstellungen.TabIndex = 28
        Me.Label10_einstellungen.Text = "DCP Signieren:"
        Me.Label10_einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'settings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 306)
        Me.Controls.Add(Me.core)
        Me.Controls.Add(Me.Label10_einstellungen)
        Me.Controls.Add(Me.dcp_sign)
        Me.Controls.Add(Me.Label9_einstellungen)
        Me.Controls.Add(Me.j2c_allow)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.quality)
        Me.Controls.Add(Me.Label1_einstellungen)
        Me.Controls.Add(Me.label_einstellungen_sprache)
        Me.Controls.Add(Me.lang)
        Me.Controls.Add(Me.Label8_einstellungen)
        Me.Controls.Add(Me.tmp_hold)
        Me.Controls.Add(Me.Label7_einstellungen)
        Me.Controls.Add(Me.frameal)
        Me.Controls.Add(Me.Label6_einstellungen)
        Me.Controls.Add(Me.xyz)
        Me.Controls.Add(Me.Label5_einstellungen)
        Me.Controls.Add(Me.Label4_einstellungen)
        Me.Controls.Add(Me.interop)
        Me.Controls.Add(Me.smpte)
        Me.Controls.Add(Me.label_einstellungen_topic)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(541, 344)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(541, 344)
        Me.Name = "settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Einstellungen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.quality, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents label_einstellungen_topic As System.Windows.Forms.Label
    Friend WithEvents smpte As System.Windows.Forms.RadioButton
    Friend WithEvents interop As System.Windows.Forms.RadioButton
    Friend WithEvents Label4_einstellungen As System.Windows.Forms.Label
    Friend WithEvents Label5_einstellungen As System.Windows.Forms.Label
    Friend WithEvents xyz As System.Windows.Forms.CheckBox
    Friend WithEvents Label6_einstellungen As System.Windows.Forms.Label
    Friend WithEvents frameal As System.Windows.Forms.CheckBox
    Friend WithEvents Label7_einstellungen As System.Windows.Forms.Label
    Friend WithEvents tmp_hold As System.Windows.Forms.CheckBox
    Friend WithEvents Label8_einstellungen As System.Windows.Forms.Label
    Friend WithEvents lang As System.Windows.Forms.ComboBox
    Friend WithEvents label_einstellungen_sprache As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents quality As System.Windows.Forms.TrackBar
    Friend WithEvents Label1_einstellungen As System.Windows.Forms.Label
    Friend WithEvents core As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents j2c_allow As System.Windows.Forms.CheckBox
    Friend WithEvents Label9_einstellungen As System.Windows.Forms.Label
    Friend WithEvents dcp_sign As System.Windows.Forms.CheckBox
    Friend WithEvents Label10_einstellungen As System.Windows.Forms.Label

End Class
