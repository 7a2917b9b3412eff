<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Haltestellenauswahl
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lbl_name = New System.Windows.Forms.Label
        Me.lb_stations = New System.Windows.Forms.ListBox
        Me.cmd_abort = New System.Windows.Forms.Button
        Me.cmd_ok = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_name, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lb_stations, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_abort, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_ok, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(345, 261)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lbl_name
        '
        Me.lbl_name.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lbl_name, 2)
        Me.lbl_name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_name.Location = New System.Drawing.Point(3, 0)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(339, 13)
        Me.lbl_name.TabIndex = 0
        Me.lbl_name.Text = "Welche Haltestelle?"
        '
        'lb_stations
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lb_stations, 2)
        Me.lb_stations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lb_stations.FormattingEnabled = True
        Me.lb_stations.Location = New System.Drawing.Point(3, 16)
        Me.lb_stations.Name = "lb_stations"
        Me.lb_stations.Size = New System.Drawing.Size(339, 212)
        Me.lb_stations.TabIndex = 1
        '
        'cmd_abort
        '
        Me.cmd_abort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_abort.Location = New System.Drawing.Point(3, 234)
        Me.cmd_abort.Name = "cmd_abort"
        Me.cmd_abort.Size = New System.Drawing.Size(166, 23)
        Me.cmd_abort.TabIndex = 3
        Me.cmd_abort.Text = "Abbrechen"
        Me.cmd_abort.UseVisualStyleBackColor = True
        '
        'cmd_ok
        '
        Me.cmd_ok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_ok.Location = New System.Drawing.Point(175, 234)
        Me.cmd_ok.Name = "cmd_ok"
        Me.cmd_ok.Size = New System.Drawing.Size(167, 23)
        Me.cmd_ok.TabIndex = 2
        Me.cmd_ok.Text = "OK"
        Me.cmd_ok.UseVisualStyleBackColor = True
        '
        'Haltestellenauswahl
        '
        Me.AcceptButton = Me.cmd_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_abort
        Me.ClientSize = New System.Drawing.Size(345, 261)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Haltestellenauswahl"
        Me.Text = "Haltestelle auswählen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents lb_stations As System.Windows.Forms.ListBox
    Friend WithEvents cmd_abort As System.Windows.Forms.Button
    Friend WithEvents cmd_ok As System.Windows.Forms.Button
End Class
