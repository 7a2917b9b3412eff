<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ziel_bearbeiten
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
        Me.cmd_abort = New System.Windows.Forms.Button()
        Me.cb_is_linetarget = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_destination_twoline_bottom = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_destination_twoline_top = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_destination_oneline = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nud_targetcode = New System.Windows.Forms.NumericUpDown()
        Me.txt_destination_intern = New System.Windows.Forms.TextBox()
        Me.cb_top_fat = New System.Windows.Forms.CheckBox()
        Me.cmd_speichern = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nud_targetcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_abort, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_is_linetarget, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_destination_twoline_bottom, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_destination_twoline_top, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_destination_oneline, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.nud_targetcode, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_destination_intern, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_top_fat, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_speichern, 1, 6)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(395, 186)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'cmd_abort
        '
        Me.cmd_abort.AutoSize = True
        Me.cmd_abort.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_abort.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_abort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_abort.Location = New System.Drawing.Point(3, 156)
        Me.cmd_abort.Name = "cmd_abort"
        Me.cmd_abort.Size = New System.Drawing.Size(143, 27)
        Me.cmd_abort.TabIndex = 12
        Me.cmd_abort.Text = "Abbrechen"
        Me.cmd_abort.UseVisualStyleBackColor = True
        '
        'cb_is_linetarget
        '
        Me.cb_is_linetarget.AutoSize = True
        Me.cb_is_linetarget.Enabled = False
        Me.cb_is_linetarget.Location = New System.Drawing.Point(3, 133)
        Me.cb_is_linetarget.Name = "cb_is_linetarget"
        Me.cb_is_linetarget.Size = New System.Drawing.Size(82, 17)
        Me.cb_is_linetarget.TabIndex = 1
        Me.cb_is_linetarget.Text = "ist Linienziel"
        Me.cb_is_linetarget.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(3, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(143, 26)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Zielanzeige zweizeillig unten:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_destination_twoline_bottom
        '
        Me.txt_destination_twoline_bottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_destination_twoline_bottom.Location = New System.Drawing.Point(152, 107)
        Me.txt_destination_twoline_bottom.Name = "txt_destination_twoline_bottom"
        Me.txt_destination_twoline_bottom.Size = New System.Drawing.Size(240, 20)
        Me.txt_destination_twoline_bottom.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(3, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 26)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Zielanzeige zweizeillig oben:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_destination_twoline_top
        '
        Me.txt_destination_twoline_top.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_destination_twoline_top.Location = New System.Drawing.Point(152, 81)
        Me.txt_destination_twoline_top.Name = "txt_destination_twoline_top"
        Me.txt_destination_twoline_top.Size = New System.Drawing.Size(240, 20)
        Me.txt_destination_twoline_top.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 26)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Zielanzeige einzeilig:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_destination_oneline
        '
        Me.txt_destination_oneline.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_destination_oneline.Location = New System.Drawing.Point(152, 55)
        Me.txt_destination_oneline.Name = "txt_destination_oneline"
        Me.txt_destination_oneline.Size = New System.Drawing.Size(240, 20)
        Me.txt_destination_oneline.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 26)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Zielanzeige intern:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Zielcode:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_targetcode
        '
        Me.nud_targetcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nud_targetcode.Location = New System.Drawing.Point(152, 3)
        Me.nud_targetcode.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nud_targetcode.Name = "nud_targetcode"
        Me.nud_targetcode.Size = New System.Drawing.Size(240, 20)
        Me.nud_targetcode.TabIndex = 1
        '
        'txt_destination_intern
        '
        Me.txt_destination_intern.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_destination_intern.Location = New System.Drawing.Point(152, 29)
        Me.txt_destination_intern.Name = "txt_destination_intern"
        Me.txt_destination_intern.Size = New System.Drawing.Size(240, 20)
        Me.txt_destination_intern.TabIndex = 3
        '
        'cb_top_fat
        '
        Me.cb_top_fat.AutoSize = True
        Me.cb_top_fat.Location = New System.Drawing.Point(152, 133)
        Me.cb_top_fat.Name = "cb_top_fat"
        Me.cb_top_fat.Size = New System.Drawing.Size(166, 17)
        Me.cb_top_fat.TabIndex = 10
        Me.cb_top_fat.Text = "Zweizeillige Anzeige oben fett"
        Me.cb_top_fat.UseVisualStyleBackColor = True
        '
        'cmd_speichern
        '
        Me.cmd_speichern.AutoSize = True
        Me.cmd_speichern.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_speichern.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_speichern.Location = New System.Drawing.Point(152, 156)
        Me.cmd_speichern.Name = "cmd_speichern"
        Me.cmd_speichern.Size = New System.Drawing.Size(240, 27)
        Me.cmd_speichern.TabIndex = 11
        Me.cmd_speichern.Text = "Speichern"
        Me.cmd_speichern.UseVisualStyleBackColor = True
        '
        'Ziel_bearbeiten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 186)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Ziel_bearbeiten"
        Me.Text = "Ziel_bearbeiten"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.nud_targetcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmd_abort As System.Windows.Forms.Button
    Friend WithEvents cb_is_linetarget As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_destination_twoline_bottom As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_destination_twoline_top As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_destination_oneline As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nud_targetcode As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt_destination_intern As System.Windows.Forms.TextBox
    Friend WithEvents cb_top_fat As System.Windows.Forms.CheckBox
    Friend WithEvents cmd_speichern As System.Windows.Forms.Button
End Class
