<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Schicht_bearbeiten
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
        Me.txt_id = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lv_duties = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comb_circ = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtp_depart = New System.Windows.Forms.DateTimePicker()
        Me.cmd_remove_duty = New System.Windows.Forms.Button()
        Me.cmd_add_duty = New System.Windows.Forms.Button()
        Me.cmd_abort = New System.Windows.Forms.Button()
        Me.cmd_speichern = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_id, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lv_duties, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.comb_circ, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.dtp_depart, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_remove_duty, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_add_duty, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_abort, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_speichern, 1, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(395, 336)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Schicht-ID:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_id
        '
        Me.txt_id.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_id.Location = New System.Drawing.Point(112, 3)
        Me.txt_id.Name = "txt_id"
        Me.txt_id.Size = New System.Drawing.Size(280, 20)
        Me.txt_id.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 188)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Fahrten:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lv_duties
        '
        Me.lv_duties.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lv_duties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv_duties.FullRowSelect = True
        Me.lv_duties.HideSelection = False
        Me.lv_duties.Location = New System.Drawing.Point(112, 29)
        Me.lv_duties.Name = "lv_duties"
        Me.lv_duties.Size = New System.Drawing.Size(280, 182)
        Me.lv_duties.TabIndex = 3
        Me.lv_duties.UseCompatibleStateImageBehavior = False
        Me.lv_duties.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Linie / Route"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Ziel"
        Me.ColumnHeader2.Width = 130
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Abfahrt"
        Me.ColumnHeader3.Width = 55
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 214)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 27)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Linie / Route:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comb_circ
        '
        Me.comb_circ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comb_circ.FormattingEnabled = True
        Me.comb_circ.Location = New System.Drawing.Point(112, 217)
        Me.comb_circ.Name = "comb_circ"
        Me.comb_circ.Size = New System.Drawing.Size(280, 21)
        Me.comb_circ.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(3, 241)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 26)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Abfahrt:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_depart
        '
        Me.dtp_depart.CustomFormat = "HH:mm"
        Me.dtp_depart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtp_depart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_depart.Location = New System.Drawing.Point(112, 244)
        Me.dtp_depart.Name = "dtp_depart"
        Me.dtp_depart.ShowUpDown = True
        Me.dtp_depart.Size = New System.Drawing.Size(280, 20)
        Me.dtp_depart.TabIndex = 7
        '
        'cmd_remove_duty
        '
        Me.cmd_remove_duty.AutoSize = True
        Me.cmd_remove_duty.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_remove_duty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_remove_duty.Location = New System.Drawing.Point(3, 270)
        Me.cmd_remove_duty.Name = "cmd_remove_duty"
        Me.cmd_remove_duty.Size = New System.Drawing.Size(103, 27)
        Me.cmd_remove_duty.TabIndex = 8
        Me.cmd_remove_duty.Text = "Fahrt entfernen"
        Me.cmd_remove_duty.UseVisualStyleBackColor = True
        '
        'cmd_add_duty
        '
        Me.cmd_add_duty.AutoSize = True
        Me.cmd_add_duty.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_add_duty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_add_duty.Location = New System.Drawing.Point(112, 270)
        Me.cmd_add_duty.Name = "cmd_add_duty"
        Me.cmd_add_duty.Size = New System.Drawing.Size(280, 27)
        Me.cmd_add_duty.TabIndex = 9
        Me.cmd_add_duty.Text = "Fahrt hinzufügen"
        Me.cmd_add_duty.UseVisualStyleBackColor = True
        '
        'cmd_abort
        '
        Me.cmd_abort.AutoSize = True
        Me.cmd_abort.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_abort.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_abort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_abort.Location = New System.Drawing.Point(3, 303)
        Me.cmd_abort.Name = "cmd_abort"
        Me.cmd_abort.Size = New System.Drawing.Size(103, 30)
        Me.cmd_abort.TabIndex = 11
        Me.cmd_abort.Text = "Abbrechen"
        Me.cmd_abort.UseVisualStyleBackColor = True
        '
        'cmd_speichern
        '
        Me.cmd_speichern.AutoSize = True
        Me.cmd_speichern.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_speichern.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_speichern.Location = New System.Drawing.Point(112, 303)
        Me.cmd_speichern.Name = "cmd_speichern"
        Me.cmd_speichern.Size = New System.Drawing.Size(280, 30)
        Me.cmd_speichern.TabIndex = 10
        Me.cmd_speichern.Text = "Speichern"
        Me.cmd_speichern.UseVisualStyleBackColor = True
        '
        'Schicht_bearbeiten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_abort
        Me.ClientSize = New System.Drawing.Size(395, 336)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Schicht_bearbeiten"
        Me.Text = "Schicht_bearbeiten"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_id As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lv_duties As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comb_circ As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_depart As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmd_remove_duty As System.Windows.Forms.Button
    Friend WithEvents cmd_add_duty As System.Windows.Forms.Button
    Friend WithEvents cmd_abort As System.Windows.Forms.Button
    Friend WithEvents cmd_speichern As System.Windows.Forms.Button
End Class
