<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subcreator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subcreator))
        Me.Label7_utc = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.label_subsrc = New System.Windows.Forms.Label()
        Me.flm_name = New System.Windows.Forms.Label()
        Me.moviename = New System.Windows.Forms.TextBox()
        Me.lang = New System.Windows.Forms.Label()
        Me.language = New System.Windows.Forms.TextBox()
        Me.fonts = New System.Windows.Forms.DataGridView()
        Me.FontID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fontsrc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subtext = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.timein = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.timeout = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fadeuptime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fadeouttime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.direction = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.halign = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.hpos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valign = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.vpos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subttext = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sub_src = New System.Windows.Forms.TextBox()
        Me.fontadd = New System.Windows.Forms.Button()
        Me.fontdel = New System.Windows.Forms.Button()
        Me.font_box = New System.Windows.Forms.GroupBox()
        Me.utcreate = New System.Windows.Forms.Button()
        Me.cmd_cancel = New System.Windows.Forms.Button()
        Me.effect = New System.Windows.Forms.ComboBox()
        Me.Label1_utc = New System.Windows.Forms.Label()
        Me.Label2_utc = New System.Windows.Forms.Label()
        Me.Label3_utc = New System.Windows.Forms.Label()
        Me.Label5_utc = New System.Windows.Forms.Label()
        Me.fontsize = New System.Windows.Forms.TextBox()
        Me.Label6_utc = New System.Windows.Forms.Label()
        Me.weight = New System.Windows.Forms.ComboBox()
        Me.font_sub = New System.Windows.Forms.ComboBox()
        Me.effectc = New System.Windows.Forms.Button()
        Me.Label4_utc = New System.Windows.Forms.Label()
        Me.fontcolor = New System.Windows.Forms.Button()
        Me.dlgColor = New System.Windows.Forms.ColorDialog()
        CType(Me.fonts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subtext, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.font_box.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7_utc
        '
        Me.Label7_utc.AutoSize = True
        Me.Label7_utc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7_utc.Location = New System.Drawing.Point(12, 9)
        Me.Label7_utc.MinimumSize = New System.Drawing.Size(631, 13)
        Me.Label7_utc.Name = "Label7_utc"
        Me.Label7_utc.Size = New System.Drawing.Size(631, 13)
        Me.Label7_utc.TabIndex = 0
        Me.Label7_utc.Text = "Erstellen einer DCI Untertiteldatei aus einem Fremdformat"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(462, 47)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 19)
        Me.Button1.TabIndex = 5
        Me.Button1.TabStop = False
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'label_subsrc
        '
        Me.label_subsrc.AutoSize = True
        Me.label_subsrc.Location = New System.Drawing.Point(17, 49)
        Me.label_subsrc.Name = "label_subsrc"
        Me.label_subsrc.Size = New System.Drawing.Size(77, 13)
        Me.label_subsrc.TabIndex = 4
        Me.label_subsrc.Text = "Untertitel Datei"
        '
        'flm_name
        '
        Me.flm_name.AutoSize = True
        Me.flm_name.Location = New System.Drawing.Point(17, 75)
        Me.flm_name.Name = "flm_name"
        Me.flm_name.Size = New System.Drawing.Size(56, 13)
        Me.flm_name.TabIndex = 7
        Me.flm_name.Text = "Film Name"
        '
        'moviename
        '
        Me.moviename.Location = New System.Drawing.Point(126, 72)
        Me.moviename.Name = "moviename"
        Me.moviename.Size = New System.Drawing.Size(321, 20)
        Me.moviename.TabIndex = 6
        '
        'lang
        '
        Me.lang.AutoSize = True
        Me.lang.Location = New System.Drawing.Point(17, 101)
        Me.lang.Name = "lang"
        Me.lang.Size = New System.Drawing.Size(47, 13)
        Me.lang.TabIndex = 9
        Me.lang.Text = "Sprache"
        '
        'language
        '
        Me.language.Location = New System.Drawing.Point(126, 98)
        Me.language.Name = "language"
        Me.language.Size = New System.Drawing.Size(140, 20)
        Me.language.TabIndex = 8
        '
        'fonts
        '
        Me.fonts.AllowUserToAddRows = False
        Me.fonts.AllowUserToDeleteRows = False
        Me.fonts.AllowUserToResizeColumns = False
        Me.fonts.AllowUserToResizeRows = False
        Me.fonts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fonts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FontID, Me.Fontsrc})
        Me.fonts.Location = New System.Drawing.Point(6, 19)
        Me.fonts.MultiSelect = False
        Me.fonts.Name = "fonts"
        Me.fonts.ReadOnly = True
        Me.fonts.RowHeadersVisible = False
        Me.fonts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.fonts.ShowEditingIcon = False
        Me.fonts.Size = New System.Drawing.Size(435, 102)
        Me.fonts.TabIndex = 10
        '
        'FontID
        '
        Me.FontID.HeaderText = "FontID"
        Me.FontID.Name = "FontID"
        Me.FontID.ReadOnly = True
        Me.FontID.Width = 50
        '
        'Fontsrc
        '
        Me.Fontsrc.HeaderText = "Schriftart"
        Me.Fontsrc.Name = "Fontsrc"
        Me.Fontsrc.ReadOnly = True
        Me.Fontsrc.Width = 382
        '
        'subtext
        '
        Me.subtext.AllowUserToAddRows = False
        Me.subtext.AllowUserToDeleteRows = False
        Me.subtext.AllowUserToResizeColumns = False
        Me.subtext.AllowUserToResizeRows = False
        Me.subtext.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.subtext.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.timein, Me.timeout, Me.fadeuptime, Me.fadeouttime, Me.direction, Me.halign, Me.hpos, Me.valign, Me.vpos, Me.subttext})
        Me.subtext.Location = New System.Drawing.Point(15, 326)
        Me.subtext.Name = "subtext"
        Me.subtext.RowHeadersVisible = False
        Me.subtext.Size = New System.Drawing.Size(830, 269)
        Me.subtext.TabIndex = 11
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 20
        '
        'timein
        '
        Me.timein.HeaderText = "Einblenden"
        Me.timein.Name = "timein"
        Me.timein.ReadOnly = True
        Me.timein.Width = 90
        '
        'timeout
        '
        Me.timeout.HeaderText = "Ausblenden"
        Me.timeout.Name = "timeout"
        Me.timeout.ReadOnly = True
        Me.timeout.Width = 90
        '
        'fadeuptime
        '
        Me.fadeuptime.HeaderText = "Einblendzeit"
        Me.fadeuptime.Name = "fadeuptime"
        Me.fadeuptime.Width = 80
        '
        'fadeouttime
        '
        Me.fadeouttime.HeaderText = "Ausblendzeit"
        Me.fadeouttime.Name = "fadeouttime"
        Me.fadeouttime.Width = 80
        '
        'direction
        '
        Me.direction.HeaderText = "Anordnung"
        Me.direction.Items.AddRange(New Object() {"horizontal", "vertical"})
        Me.direction.Name = "direction"
        '
        'halign
        '
        Me.halign.HeaderText = "Ausrichtung H"
        Me.halign.Items.AddRange(New Object() {"center", "left", "right"})
        Me.halign.Name = "halign"
        Me.halign.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.halign.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'hpos
        '
        Me.hpos.HeaderText = "H Position"
        Me.hpos.Name = "hpos"
        Me.hpos.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.hpos.Width = 80
        '
        'valign
        '
        Me.valign.HeaderText = "Ausrichtung V"
        Me.valign.Items.AddRange(New Object() {"center", "top", "bottom"})
        Me.valign.Name = "valign"
        '
        'vpos
        '
        Me.vpos.HeaderText = "V Position"
        Me.vpos.Name = "vpos"
        Me.vpos.Width = 80
        '
        'subttext
        '
        Me.subttext.HeaderText = "Text"
        Me.subttext.Name = "subttext"
        Me.subttext.ReadOnly = True
        Me.subttext.Width = 300
        '
        'sub_src
        '
        Me.sub_src.Location = New System.Drawing.Point(126, 46)
        Me.sub_src.Name = "sub_src"
        Me.sub_src.ReadOnly = True
        Me.sub_src.Size = New System.Drawing.Size(321, 20)
        Me.sub_src.TabIndex = 3
        '
        'fontadd
        '
        Me.fontadd.Location = New System.Drawing.Point(447, 46)
        Me.fontadd.Name = "fontadd"
        Me.fontadd.Size = New System.Drawing.Size(80, 22)
        Me.fontadd.TabIndex = 12
        Me.fontadd.Text = "Hinzufügen"
        Me.fontadd.UseVisualStyleBackColor = True
        '
        'fontdel
        '
        Me.fontdel.Location = New System.Drawing.Point(447, 74)
        Me.fontdel.Name = "fontdel"
        Me.fontdel.Size = New System.Drawing.Size(80, 22)
        Me.fontdel.TabIndex = 13
        Me.fontdel.Text = "Löschen"
        Me.fontdel.UseVisualStyleBackColor = True
        '
        'font_box
        '
        Me.font_box.Controls.Add(Me.fontadd)
        Me.font_box.Controls.Add(Me.fontdel)
        Me.font_box.Controls.Add(Me.fonts)
        Me.font_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.font_box.Location = New System.Drawing.Point(15, 144)
        Me.font_box.Name = "font_box"
        Me.font_box.Size = New System.Drawing.Size(538, 128)
        Me.font_box.TabIndex = 14
        Me.font_box.TabStop = False
        Me.font_box.Text = "Schriftarten"
        '
        'utcreate
        '
        Me.utcreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.utcreate.Location = New System.Drawing.Point(652, 613)
        Me.utcreate.Name = "utcreate"
        Me.utcreate.Size = New System.Drawing.Size(92, 23)
        Me.utcreate.TabIndex = 15
        Me.utcreate.Text = "XML erstellen"
        Me.utcreate.UseVisualStyleBackColor = True
        '
        'cmd_cancel
        '
        Me.cmd_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_cancel.Location = New System.Drawing.Point(750, 613)
        Me.cmd_cancel.Name = "cmd_cancel"
        Me.cmd_cancel.Size = New System.Drawing.Size(92, 23)
        Me.cmd_cancel.TabIndex = 16
        Me.cmd_cancel.Text = "Abbrechen"
        Me.cmd_cancel.UseVisualStyleBackColor = True
        '
        'effect
        '
        Me.effect.AutoCompleteCustomSource.AddRange(New String() {"normal", "bold"})
        Me.effect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.effect.FormattingEnabled = True
        Me.effect.Items.AddRange(New Object() {"shadow", "border", "none"})
        Me.effect.Location = New System.Drawing.Point(333, 289)
        Me.effect.Name = "effect"
        Me.effect.Size = New System.Drawing.Size(88, 21)
        Me.effect.TabIndex = 18
        '
        'Label1_utc
        '
        Me.Label1_utc.AutoSize = True
        Me.Label1_utc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_utc.Location = New System.Drawing.Point(12, 292)
        Me.Label1_utc.Name = "Label1_utc"
        Me.Label1_utc.Size = New System.Drawing.Size(63, 13)
        Me.Label1_utc.TabIndex = 19
        Me.Label1_utc.Text = "Schriftart:"
        Me.Label1_utc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2_utc
        '
        Me.Label2_utc.AutoSize = True
        Me.Label2_utc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2_utc.Location = New System.Drawing.Point(177, 292)
        Me.Label2_utc.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label2_utc.Name = "Label2_utc"
        Me.Label2_utc.Size = New System.Drawing.Size(60, 13)
        Me.Label2_utc.TabIndex = 20
        Me.Label2_utc.Text = "Farbe:"
        Me.Label2_utc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3_utc
        '
        Me.Label3_utc.AutoSize = True
        Me.Label3_utc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_utc.Location = New System.Drawing.Point(272, 293)
        Me.Label3_utc.MinimumSize = New System.Drawing.Size(55, 13)
        Me.Label3_utc.Name = "Label3_utc"
        Me.Label3_utc.Size = New System.Drawing.Size(55, 13)
        Me.Label3_utc.TabIndex = 22
        Me.Label3_utc.Text = "Effekt:"
        Me.Label3_utc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5_utc
        '
        Me.Label5_utc.AutoSize = True
        Me.Label5_utc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5_utc.Location = New System.Drawing.Point(547, 292)
        Me.Label5_utc.MinimumSize = New System.Drawing.Size(55, 13)
        Me.Label5_utc.Name = "Label5_utc"
        Me.Label5_utc.Size = New System.Drawing.Size(55, 13)
        Me.Label5_utc.TabIndex = 23
        Me.Label5_utc.Text = "Größe:"
        Me.Label5_utc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fontsize
        '
        Me.fontsize.Location = New System.Drawing.Point(608, 289)
        Me.fontsize.Name = "fontsize"
        Me.fontsize.Size = New System.Drawing.Size(29, 20)
        Me.fontsize.TabIndex = 24
        '
        'Label6_utc
        '
        Me.Label6_utc.AutoSize = True
        Me.Label6_utc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6_utc.Location = New System.Drawing.Point(643, 292)
        Me.Label6_utc.MinimumSize = New System.Drawing.Size(50, 13)
        Me.Label6_utc.Name = "Label6_utc"
        Me.Label6_utc.Size = New System.Drawing.Size(50, 13)
        Me.Label6_utc.TabIndex = 25
        Me.Label6_utc.Text = "Stil:"
        Me.Label6_utc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'weight
        '
        Me.weight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.weight.FormattingEnabled = True
        Me.weight.Items.AddRange(New Object() {"normal", "bold"})
        Me.weight.Location = New System.Drawing.Point(699, 289)
        Me.weight.Name = "weight"
        Me.weight.Size = New System.Drawing.Size(58, 21)
        Me.weight.TabIndex = 26
        '
        'font_sub
        '
        Me.font_sub.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.font_sub.FormattingEnabled = True
        Me.font_sub.Items.AddRange(New Object() {"none"})
        Me.font_sub.Location = New System.Drawing.Point(81, 289)
        Me.font_sub.Name = "font_sub"
        Me.font_sub.Size = New System.Drawing.Size(90, 21)
        Me.font_sub.TabIndex = 27
        '
        'effectc
        '
        Me.effectc.Location = New System.Drawing.Point(518, 289)
        Me.effectc.Name = "effectc"
        Me.effectc.Size = New System.Drawing.Size(23, 21)
        Me.effectc.TabIndex = 29
        Me.effectc.UseVisualStyleBackColor = True
        '
        'Label4_utc
        '
        Me.Label4_utc.AutoSize = True
        Me.Label4_utc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_utc.Location = New System.Drawing.Point(427, 292)
        Me.Label4_utc.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label4_utc.Name = "Label4_utc"
        Me.Label4_utc.Size = New System.Drawing.Size(85, 13)
        Me.Label4_utc.TabIndex = 28
        Me.Label4_utc.Text = "Effektfarbe:"
        Me.Label4_utc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fontcolor
        '
        Me.fontcolor.Location = New System.Drawing.Point(243, 289)
        Me.fontcolor.Name = "fontcolor"
        Me.fontcolor.Size = New System.Drawing.Size(23, 21)
        Me.fontcolor.TabIndex = 30
        Me.fontcolor.UseVisualStyleBackColor = True
        '
        'dlgColor
        '
        Me.dlgColor.AnyColor = True
        Me.dlgColor.FullOpen = True
        '
        'subcreator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(851, 640)
        Me.Controls.Add(Me.fontcolor)
        Me.Controls.Add(Me.effectc)
        Me.Controls.Add(Me.Label4_utc)
        Me.Controls.Add(Me.font_sub)
        Me.Controls.Add(Me.weight)
        Me.Controls.Add(Me.Label6_utc)
        Me.Controls.Add(Me.fontsize)
        Me.Controls.Add(Me.Label5_utc)
        Me.Controls.Add(Me.Label3_utc)
        Me.Controls.Add(Me.Label2_utc)
        Me.Controls.Add(Me.Label1_utc)
        Me.Controls.Add(Me.effect)
        Me.Controls.Add(Me.cmd_cancel)
        Me.Controls.Add(Me.utcreate)
        Me.Controls.Add(Me.font_box)
        Me.Controls.Add(Me.subtext)
        Me.Controls.Add(Me.lang)
        Me.Controls.Add(Me.language)
        Me.Controls.Add(Me.flm_name)
        Me.Controls.Add(Me.moviename)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.label_subsrc)
        Me.Controls.Add(Me.sub_src)
        Me.Controls.Add(Me.Label7_utc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(867, 678)
        Me.MinimumSize = New System.Drawing.Size(867, 678)
        Me.Name = "subcreator"
        Me.Text = "UT Konverter"
        CType(Me.fonts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subtext, System.ComponentModel.ISupportInitialize).EndInit()
        Me.font_box.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7_utc As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents label_subsrc As System.Windows.Forms.Label
    Friend WithEvents flm_name As System.Windows.Forms.Label
    Friend WithEvents moviename As System.Windows.Forms.TextBox
    Friend WithEvents lang As System.Windows.Forms.Label
    Friend WithEvents language As System.Windows.Forms.TextBox
    Friend WithEvents fonts As System.Windows.Forms.DataGridView
    Friend WithEvents subtext As System.Windows.Forms.DataGridView
    Friend WithEvents sub_src As System.Windows.Forms.TextBox
    Friend WithEvents fontadd As System.Windows.Forms.Button
    Friend WithEvents fontdel As System.Windows.Forms.Button
    Friend WithEvents FontID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fontsrc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents font_box As System.Windows.Forms.GroupBox
    Friend WithEvents utcreate As System.Windows.Forms.Button
    Friend WithEvents cmd_cancel As System.Windows.Forms.Button
    Friend WithEvents effect As System.Windows.Forms.ComboBox
    Friend WithEvents Label1_utc As System.Windows.Forms.Label
    Friend WithEvents Label2_utc As System.Windows.Forms.Label
    Friend WithEvents Label3_utc As System.Windows.Forms.Label
    Friend WithEvents Label5_utc As System.Windows.Forms.Label
    Friend WithEvents fontsize As System.Windows.Forms.TextBox
    Friend WithEvents Label6_utc As System.Windows.Forms.Label
    Friend WithEvents weight As System.Windows.Forms.ComboBox
    Friend WithEvents font_sub As System.Windows.Forms.ComboBox
    Friend WithEvents effectc As System.Windows.Forms.Button
    Friend WithEvents Label4_utc As System.Windows.Forms.Label
    Friend WithEvents fontcolor As System.Windows.Forms.Button
    Friend WithEvents dlgColor As System.Windows.Forms.ColorDialog
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents timein As DataGridViewTextBoxColumn
    Friend WithEvents timeout As DataGridViewTextBoxColumn
    Friend WithEvents fadeuptime As DataGridViewTextBoxColumn
    Friend WithEvents fadeouttime As DataGridViewTextBoxColumn
    Friend WithEvents direction As DataGridViewComboBoxColumn
    Friend WithEvents halign As DataGridViewComboBoxColumn
    Friend WithEvents hpos As DataGridViewTextBoxColumn
    Friend WithEvents valign As DataGridViewComboBoxColumn
    Friend WithEvents vpos As DataGridViewTextBoxColumn
    Friend WithEvents subttext As DataGridViewTextBoxColumn
End Class
