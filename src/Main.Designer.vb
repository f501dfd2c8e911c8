<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Button1_main = New System.Windows.Forms.Button()
        Me.Button2_main = New System.Windows.Forms.Button()
        Me.Button4_main = New System.Windows.Forms.Button()
        Me.Label2_main = New System.Windows.Forms.Label()
        Me.Label3_main = New System.Windows.Forms.Label()
        Me.Label4_main = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SicherheitszertifikateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetzwerkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FunktionenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DCPWrappingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subconvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KDMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KDMErstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServerVerwaltungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyVerwaltungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecoveryStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UeberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button5_main = New System.Windows.Forms.Button()
        Me.Button6_main = New System.Windows.Forms.Button()
        Me.Button7_main = New System.Windows.Forms.Button()
        Me.demotext = New System.Windows.Forms.Label()
        Me.regbanner = New System.Windows.Forms.Label()
        Me.regname2 = New System.Windows.Forms.Label()
        Me.licbanner = New System.Windows.Forms.Label()
        Me.regtypeinfo = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1_main
        '
        Me.Button1_main.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button1_main.Location = New System.Drawing.Point(125, 65)
        Me.Button1_main.Name = "Button1_main"
        Me.Button1_main.Size = New System.Drawing.Size(75, 35)
        Me.Button1_main.TabIndex = 0
        Me.Button1_main.Text = "2D Film 2K"
        Me.Button1_main.UseVisualStyleBackColor = True
        '
        'Button2_main
        '
        Me.Button2_main.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button2_main.Location = New System.Drawing.Point(287, 65)
        Me.Button2_main.Name = "Button2_main"
        Me.Button2_main.Size = New System.Drawing.Size(75, 35)
        Me.Button2_main.TabIndex = 1
        Me.Button2_main.Text = "3D Film"
        Me.Button2_main.UseVisualStyleBackColor = True
        '
        'Button4_main
        '
        Me.Button4_main.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button4_main.Location = New System.Drawing.Point(206, 106)
        Me.Button4_main.Name = "Button4_main"
        Me.Button4_main.Size = New System.Drawing.Size(75, 35)
        Me.Button4_main.TabIndex = 3
        Me.Button4_main.Text = "3D Standbild"
        Me.Button4_main.UseVisualStyleBackColor = True
        '
        'Label2_main
        '
        Me.Label2_main.AutoSize = True
        Me.Label2_main.Location = New System.Drawing.Point(12, 76)
        Me.Label2_main.Name = "Label2_main"
        Me.Label2_main.Size = New System.Drawing.Size(63, 13)
        Me.Label2_main.TabIndex = 5
        Me.Label2_main.Text = "Film mit Ton"
        '
        'Label3_main
        '
        Me.Label3_main.AutoSize = True
        Me.Label3_main.Location = New System.Drawing.Point(12, 110)
        Me.Label3_main.Name = "Label3_main"
        Me.Label3_main.Size = New System.Drawing.Size(103, 13)
        Me.Label3_main.TabIndex = 6
        Me.Label3_main.Text = "Standbild / Diashow"
        '
        'Label4_main
        '
        Me.Label4_main.AutoSize = True
        Me.Label4_main.Location = New System.Drawing.Point(12, 123)
        Me.Label4_main.Name = "Label4_main"
        Me.Label4_main.Size = New System.Drawing.Size(93, 13)
        Me.Label4_main.TabIndex = 7
        Me.Label4_main.Text = "mit oder ohne Ton"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestToolStripMenuItem, Me.FunktionenToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(448, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EinstellungenToolStripMenuItem, Me.SicherheitszertifikateToolStripMenuItem, Me.NetzwerkToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.TestToolStripMenuItem.Text = "Datei"
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.EinstellungenToolStripMenuItem.Text = "Einstellungen"
        '
        'SicherheitszertifikateToolStripMenuItem
        '
        Me.SicherheitszertifikateToolStripMenuItem.Name = "SicherheitszertifikateToolStripMenuItem"
        Me.SicherheitszertifikateToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SicherheitszertifikateToolStripMenuItem.Text = "Sicherheitszertifikate"
        '
        'NetzwerkToolStripMenuItem
        '
        Me.NetzwerkToolStripMenuItem.Enabled = False
        Me.NetzwerkToolStripMenuItem.Name = "NetzwerkToolStripMenuItem"
        Me.NetzwerkToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.NetzwerkToolStripMenuItem.Text = "Netzwerk"
        Me.NetzwerkToolStripMenuItem.Visible = False
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'FunktionenToolStripMenuItem
        '
        Me.FunktionenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DCPWrappingToolStripMenuItem, Me.subconvToolStripMenuItem, Me.KDMToolStripMenuItem, Me.RecoveryStartToolStripMenuItem})
        Me.FunktionenToolStripMenuItem.Name = "FunktionenToolStripMenuItem"
        Me.FunktionenToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.FunktionenToolStripMenuItem.Text = "Funktionen"
        '
        'DCPWrappingToolStripMenuItem
        '
        Me.DCPWrappingToolStripMenuItem.Name = "DCPWrappingToolStripMenuItem"
        Me.DCPWrappingToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.DCPWrappingToolStripMenuItem.Text = "DCP wrapping"
        '
        'subconvToolStripMenuItem
        '
        Me.subconvToolStripMenuItem.Enabled = False
        Me.subconvToolStripMenuItem.Name = "subconvToolStripMenuItem"
        Me.subconvToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.subconvToolStripMenuItem.Text = "Untertitel konverter"
        '
        'KDMToolStripMenuItem
        '
        Me.KDMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KDMErstellenToolStripMenuItem, Me.ServerVerwaltungToolStripMenuItem, Me.KeyVerwaltungToolStripMenuItem})
        Me.KDMToolStripMenuItem.Enabled = False
        Me.KDMToolStripMenuItem.Name = "KDMToolStripMenuItem"
        Me.KDMToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.KDMToolStripMenuItem.Text = "KDM"
        Me.KDMToolStripMenuItem.Visible = False
        '
        'KDMErstellenToolStripMenuItem
        '
        Me.KDMErstellenToolStripMenuItem.Name = "KDMErstellenToolStripMenuItem"
        Me.KDMErstellenToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.KDMErstellenToolStripMenuItem.Text = "KDM Erstellen"
        '
        'ServerVerwaltungToolStripMenuItem
        '
        Me.ServerVerwaltungToolStripMenuItem.Name = "ServerVerwaltungToolStripMenuItem"
        Me.ServerVerwaltungToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ServerVerwaltungToolStripMenuItem.Text = "Server Verwaltung"
        '
        'KeyVerwaltungToolStripMenuItem
        '
        Me.KeyVerwaltungToolStripMenuItem.Name = "KeyVerwaltungToolStripMenuItem"
        Me.KeyVerwaltungToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.KeyVerwaltungToolStripMenuItem.Text = "Key Verwaltung"
        '
        'RecoveryStartToolStripMenuItem
        '
        Me.RecoveryStartToolStripMenuItem.Name = "RecoveryStartToolStripMenuItem"
        Me.RecoveryStartToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.RecoveryStartToolStripMenuItem.Text = "Recovery start"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UeberToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HilfeToolStripMenuItem.Text = "Hilfe"
        '
        'UeberToolStripMenuItem
        '
        Me.UeberToolStripMenuItem.Name = "UeberToolStripMenuItem"
        Me.UeberToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.UeberToolStripMenuItem.Text = "Über..."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(329, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "!beta Test Version!"
        Me.Label6.Visible = False
        '
        'Button5_main
        '
        Me.Button5_main.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button5_main.Location = New System.Drawing.Point(206, 65)
        Me.Button5_main.Name = "Button5_main"
        Me.Button5_main.Size = New System.Drawing.Size(75, 35)
        Me.Button5_main.TabIndex = 12
        Me.Button5_main.Text = "2D Film 4K"
        Me.Button5_main.UseVisualStyleBackColor = True
        '
        'Button6_main
        '
        Me.Button6_main.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button6_main.Location = New System.Drawing.Point(125, 106)
        Me.Button6_main.Name = "Button6_main"
        Me.Button6_main.Size = New System.Drawing.Size(75, 35)
        Me.Button6_main.TabIndex = 13
        Me.Button6_main.Text = "2D Standbild"
        Me.Button6_main.UseVisualStyleBackColor = True
        '
        'Button7_main
        '
        Me.Button7_main.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button7_main.Location = New System.Drawing.Point(368, 65)
        Me.Button7_main.Name = "Button7_main"
        Me.Button7_main.Size = New System.Drawing.Size(75, 35)
        Me.Button7_main.TabIndex = 14
        Me.Button7_main.Text = "MPEG2 DCP"
        Me.Button7_main.UseVisualStyleBackColor = True
        '
        'demotext
        '
        Me.demotext.AutoSize = True
        Me.demotext.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.demotext.ForeColor = System.Drawing.Color.Red
        Me.demotext.Location = New System.Drawing.Point(155, 33)
        Me.demotext.Name = "demotext"
        Me.demotext.Size = New System.Drawing.Size(146, 20)
        Me.demotext.TabIndex = 16
        Me.demotext.Text = "DEMO VERSION"
        Me.demotext.Visible = False
        '
        'regbanner
        '
        Me.regbanner.AutoSize = True
        Me.regbanner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.regbanner.Location = New System.Drawing.Point(10, 166)
        Me.regbanner.MinimumSize = New System.Drawing.Size(94, 13)
        Me.regbanner.Name = "regbanner"
        Me.regbanner.Size = New System.Drawing.Size(94, 13)
        Me.regbanner.TabIndex = 17
        Me.regbanner.Text = "Lizenziert für:"
        Me.regbanner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.regbanner.Visible = False
        '
        'regname2
        '
        Me.regname2.AutoSize = True
        Me.regname2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.regname2.Location = New System.Drawing.Point(100, 166)
        Me.regname2.Name = "regname2"
        Me.regname2.Size = New System.Drawing.Size(102, 13)
        Me.regname2.TabIndex = 18
        Me.regname2.Text = "Max Mustermann"
        Me.regname2.Visible = False
        '
        'licbanner
        '
        Me.licbanner.AutoSize = True
        Me.licbanner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.licbanner.Location = New System.Drawing.Point(291, 166)
        Me.licbanner.MinimumSize = New System.Drawing.Size(90, 13)
        Me.licbanner.Name = "licbanner"
        Me.licbanner.Size = New System.Drawing.Size(90, 13)
        Me.licbanner.TabIndex = 19
        Me.licbanner.Text = "Lizenztype:"
        Me.licbanner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.licbanner.Visible = False
        '
        'regtypeinfo
        '
        Me.regtypeinfo.AutoSize = True
        Me.regtypeinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.regtypeinfo.Location = New System.Drawing.Point(377, 166)
        Me.regtypeinfo.Name = "regtypeinfo"
        Me.regtypeinfo.Size = New System.Drawing.Size(44, 13)
        Me.regtypeinfo.TabIndex = 20
        Me.regtypeinfo.Text = "0 User"
        Me.regtypeinfo.Visible = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 184)
        Me.Controls.Add(Me.regtypeinfo)
        Me.Controls.Add(Me.licbanner)
        Me.Controls.Add(Me.regname2)
        Me.Controls.Add(Me.regbanner)
        Me.Controls.Add(Me.demotext)
        Me.Controls.Add(Me.Button7_main)
        Me.Controls.Add(Me.Button6_main)
        Me.Controls.Add(Me.Button5_main)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4_main)
        Me.Controls.Add(Me.Label3_main)
        Me.Controls.Add(Me.Label2_main)
        Me.Controls.Add(Me.Button4_main)
        Me.Controls.Add(Me.Button2_main)
        Me.Controls.Add(Me.Button1_main)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(700, 700)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(464, 222)
        Me.MinimumSize = New System.Drawing.Size(464, 222)
        Me.Name = "Main"
        Me.Text = "Digital Cinema Package Creator (DCPC)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1_main As System.Windows.Forms.Button
    Friend WithEvents Button2_main As System.Windows.Forms.Button
    Friend WithEvents Button4_main As System.Windows.Forms.Button
    Friend WithEvents Label2_main As System.Windows.Forms.Label
    Friend WithEvents Label3_main As System.Windows.Forms.Label
    Friend WithEvents Label4_main As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UeberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button5_main As System.Windows.Forms.Button
    Friend WithEvents Button6_main As System.Windows.Forms.Button
    Friend WithEvents Button7_main As System.Windows.Forms.Button
    Friend WithEvents demotext As System.Windows.Forms.Label
    Friend WithEvents regbanner As System.Windows.Forms.Label
    Friend WithEvents regname2 As System.Windows.Forms.Label
    Friend WithEvents licbanner As System.Windows.Forms.Label
    Friend WithEvents regtypeinfo As System.Windows.Forms.Label
    Friend WithEvents NetzwerkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FunktionenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DCPWrappingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subconvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KDMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KDMErstellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServerVerwaltungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecoveryStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyVerwaltungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SicherheitszertifikateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
