<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class recovery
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(recovery))
        Me.recv_src = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3_rcvr = New System.Windows.Forms.Label()
        Me.cmd_cancel = New System.Windows.Forms.Button()
        Me.cmd_start = New System.Windows.Forms.Button()
        Me.Label1_rcvr = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'recv_src
        '
        Me.recv_src.Location = New System.Drawing.Point(113, 42)
        Me.recv_src.Name = "recv_src"
        Me.recv_src.Size = New System.Drawing.Size(282, 20)
        Me.recv_src.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(401, 43)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 19)
        Me.Button1.TabIndex = 3
        Me.Button1.TabStop = False
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3_rcvr
        '
        Me.Label3_rcvr.AutoSize = True
        Me.Label3_rcvr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3_rcvr.Location = New System.Drawing.Point(12, 46)
        Me.Label3_rcvr.Name = "Label3_rcvr"
        Me.Label3_rcvr.Size = New System.Drawing.Size(95, 13)
        Me.Label3_rcvr.TabIndex = 4
        Me.Label3_rcvr.Text = "Recovery Datei"
        '
        'cmd_cancel
        '
        Me.cmd_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_cancel.Location = New System.Drawing.Point(243, 109)
        Me.cmd_cancel.Name = "cmd_cancel"
        Me.cmd_cancel.Size = New System.Drawing.Size(104, 34)
        Me.cmd_cancel.TabIndex = 17
        Me.cmd_cancel.TabStop = False
        Me.cmd_cancel.Text = "Abbrechen"
        Me.cmd_cancel.UseVisualStyleBackColor = True
        '
        'cmd_start
        '
        Me.cmd_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_start.Location = New System.Drawing.Point(110, 109)
        Me.cmd_start.Name = "cmd_start"
        Me.cmd_start.Size = New System.Drawing.Size(104, 34)
        Me.cmd_start.TabIndex = 16
        Me.cmd_start.Text = "Start"
        Me.cmd_start.UseVisualStyleBackColor = True
        '
        'Label1_rcvr
        '
        Me.Label1_rcvr.AutoSize = True
        Me.Label1_rcvr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1_rcvr.Location = New System.Drawing.Point(12, 9)
        Me.Label1_rcvr.Name = "Label1_rcvr"
        Me.Label1_rcvr.Size = New System.Drawing.Size(375, 13)
        Me.Label1_rcvr.TabIndex = 18
        Me.Label1_rcvr.Text = "Sie können hier einen abgebrochenen Auftrag wiederaufnehmen."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(112, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "(proc_recovery.txt)"
        '
        'recovery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 155)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label1_rcvr)
        Me.Controls.Add(Me.cmd_cancel)
        Me.Controls.Add(Me.cmd_start)
        Me.Controls.Add(Me.Label3_rcvr)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.recv_src)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(466, 182)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(466, 182)
        Me.Name = "recovery"
        Me.Text = "Recovery Start"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents recv_src As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3_rcvr As System.Windows.Forms.Label
    Friend WithEvents cmd_cancel As System.Windows.Forms.Button
    Friend WithEvents cmd_start As System.Windows.Forms.Button
    Friend WithEvents Label1_rcvr As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
