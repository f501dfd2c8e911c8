<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class networksettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(networksettings))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.networkrend = New System.Windows.Forms.CheckBox()
        Me.serverlist = New System.Windows.Forms.DataGridView()
        Me.srv_IP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.srv_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.srv_status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.srv_threads = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.srv_add = New System.Windows.Forms.Button()
        Me.srv_del = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.serverlist, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(261, 213)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(161, 29)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Cancel_Button.Location = New System.Drawing.Point(84, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(72, 23)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(4, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(72, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'networkrend
        '
        Me.networkrend.AutoSize = True
        Me.networkrend.Location = New System.Drawing.Point(33, 12)
        Me.networkrend.Name = "networkrend"
        Me.networkrend.Size = New System.Drawing.Size(141, 17)
        Me.networkrend.TabIndex = 2
        Me.networkrend.Text = "Netzwerk Rendern aktiv"
        Me.networkrend.UseVisualStyleBackColor = True
        '
        'serverlist
        '
        Me.serverlist.AllowUserToAddRows = False
        Me.serverlist.AllowUserToDeleteRows = False
        Me.serverlist.AllowUserToOrderColumns = True
        Me.serverlist.AllowUserToResizeColumns = False
        Me.serverlist.AllowUserToResizeRows = False
        Me.serverlist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.serverlist.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.srv_IP, Me.srv_name, Me.srv_status, Me.srv_threads})
        Me.serverlist.Location = New System.Drawing.Point(33, 35)
        Me.serverlist.MultiSelect = False
        Me.serverlist.Name = "serverlist"
        Me.serverlist.RowHeadersVisible = False
        Me.serverlist.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.serverlist.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.serverlist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.serverlist.Size = New System.Drawing.Size(367, 156)
        Me.serverlist.TabIndex = 3
        Me.serverlist.TabStop = False
        '
        'srv_IP
        '
        Me.srv_IP.HeaderText = "IP"
        Me.srv_IP.Name = "srv_IP"
        Me.srv_IP.ReadOnly = True
        Me.srv_IP.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.srv_IP.Width = 90
        '
        'srv_name
        '
        Me.srv_name.HeaderText = "Name"
        Me.srv_name.Name = "srv_name"
        Me.srv_name.ReadOnly = True
        Me.srv_name.Width = 150
        '
        'srv_status
        '
        Me.srv_status.HeaderText = "Status"
        Me.srv_status.Name = "srv_status"
        Me.srv_status.ReadOnly = True
        Me.srv_status.Width = 60
        '
        'srv_threads
        '
        Me.srv_threads.HeaderText = "Threads"
        Me.srv_threads.Name = "srv_threads"
        Me.srv_threads.ReadOnly = True
        Me.srv_threads.Width = 50
        '
        'srv_add
        '
        Me.srv_add.Location = New System.Drawing.Point(12, 197)
        Me.srv_add.Name = "srv_add"
        Me.srv_add.Size = New System.Drawing.Size(70, 23)
        Me.srv_add.TabIndex = 4
        Me.srv_add.Text = "Hinzufügen"
        Me.srv_add.UseVisualStyleBackColor = True
        '
        'srv_del
        '
        Me.srv_del.Location = New System.Drawing.Point(88, 197)
        Me.srv_del.Name = "srv_del"
        Me.srv_del.Size = New System.Drawing.Size(70, 23)
        Me.srv_del.TabIndex = 5
        Me.srv_del.Text = "Löschen"
        Me.srv_del.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(183, 223)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 19)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'networksettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 254)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.srv_del)
        Me.Controls.Add(Me.srv_add)
        Me.Controls.Add(Me.serverlist)
        Me.Controls.Add(Me.networkrend)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "networksettings"
        Me.ShowIcon = False
        Me.Text = "Netzwerkeinstellungen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.serverlist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents networkrend As System.Windows.Forms.CheckBox
    Friend WithEvents serverlist As System.Windows.Forms.DataGridView
    Friend WithEvents srv_add As System.Windows.Forms.Button
    Friend WithEvents srv_del As System.Windows.Forms.Button
    Friend WithEvents srv_IP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents srv_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents srv_status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents srv_threads As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
