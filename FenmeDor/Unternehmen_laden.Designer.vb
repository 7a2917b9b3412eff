<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Unternehmen_laden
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lb_enterprises = New System.Windows.Forms.ListBox()
        Me.cmd_abort = New System.Windows.Forms.Button()
        Me.cmd_laden = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lb_enterprises, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_abort, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_laden, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(294, 256)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bitte das zu ladende Unternehmen auswählen:"
        '
        'lb_enterprises
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lb_enterprises, 2)
        Me.lb_enterprises.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lb_enterprises.FormattingEnabled = True
        Me.lb_enterprises.Location = New System.Drawing.Point(3, 16)
        Me.lb_enterprises.Name = "lb_enterprises"
        Me.lb_enterprises.Size = New System.Drawing.Size(288, 204)
        Me.lb_enterprises.TabIndex = 1
        '
        'cmd_abort
        '
        Me.cmd_abort.AutoSize = True
        Me.cmd_abort.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_abort.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_abort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_abort.Location = New System.Drawing.Point(3, 226)
        Me.cmd_abort.Name = "cmd_abort"
        Me.cmd_abort.Size = New System.Drawing.Size(141, 27)
        Me.cmd_abort.TabIndex = 3
        Me.cmd_abort.Text = "Abbrechen"
        Me.cmd_abort.UseVisualStyleBackColor = True
        '
        'cmd_laden
        '
        Me.cmd_laden.AutoSize = True
        Me.cmd_laden.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_laden.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmd_laden.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_laden.Location = New System.Drawing.Point(150, 226)
        Me.cmd_laden.Name = "cmd_laden"
        Me.cmd_laden.Size = New System.Drawing.Size(141, 27)
        Me.cmd_laden.TabIndex = 2
        Me.cmd_laden.Text = "Laden"
        Me.cmd_laden.UseVisualStyleBackColor = True
        '
        'Unternehmen_laden
        '
        Me.AcceptButton = Me.cmd_laden
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_abort
        Me.ClientSize = New System.Drawing.Size(294, 256)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Unternehmen_laden"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Unternehmen laden"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb_enterprises As System.Windows.Forms.ListBox
    Friend WithEvents cmd_abort As System.Windows.Forms.Button
    Friend WithEvents cmd_laden As System.Windows.Forms.Button
End Class
