<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Touchscreenselect
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.txt_selected = New System.Windows.Forms.TextBox()
        Me.lbl_opt_min_1 = New System.Windows.Forms.Label()
        Me.lbl_opt_min_2 = New System.Windows.Forms.Label()
        Me.lbl_opt_plus_1 = New System.Windows.Forms.Label()
        Me.lbl_opt_plus_2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_selected
        '
        Me.txt_selected.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txt_selected.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt_selected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_selected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_selected.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_selected.ForeColor = System.Drawing.Color.White
        Me.txt_selected.Location = New System.Drawing.Point(3, 117)
        Me.txt_selected.Name = "txt_selected"
        Me.txt_selected.Size = New System.Drawing.Size(563, 53)
        Me.txt_selected.TabIndex = 0
        Me.txt_selected.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_opt_min_1
        '
        Me.lbl_opt_min_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_opt_min_1.ForeColor = System.Drawing.Color.DarkGray
        Me.lbl_opt_min_1.Location = New System.Drawing.Point(3, 57)
        Me.lbl_opt_min_1.Name = "lbl_opt_min_1"
        Me.lbl_opt_min_1.Size = New System.Drawing.Size(563, 57)
        Me.lbl_opt_min_1.TabIndex = 1
        Me.lbl_opt_min_1.Text = " "
        Me.lbl_opt_min_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_opt_min_2
        '
        Me.lbl_opt_min_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_opt_min_2.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_opt_min_2.Location = New System.Drawing.Point(3, 0)
        Me.lbl_opt_min_2.Name = "lbl_opt_min_2"
        Me.lbl_opt_min_2.Size = New System.Drawing.Size(563, 57)
        Me.lbl_opt_min_2.TabIndex = 2
        Me.lbl_opt_min_2.Text = " "
        Me.lbl_opt_min_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_opt_plus_1
        '
        Me.lbl_opt_plus_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_opt_plus_1.ForeColor = System.Drawing.Color.DarkGray
        Me.lbl_opt_plus_1.Location = New System.Drawing.Point(3, 171)
        Me.lbl_opt_plus_1.Name = "lbl_opt_plus_1"
        Me.lbl_opt_plus_1.Size = New System.Drawing.Size(563, 57)
        Me.lbl_opt_plus_1.TabIndex = 3
        Me.lbl_opt_plus_1.Text = " "
        Me.lbl_opt_plus_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_opt_plus_2
        '
        Me.lbl_opt_plus_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_opt_plus_2.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_opt_plus_2.Location = New System.Drawing.Point(3, 228)
        Me.lbl_opt_plus_2.Name = "lbl_opt_plus_2"
        Me.lbl_opt_plus_2.Size = New System.Drawing.Size(563, 58)
        Me.lbl_opt_plus_2.TabIndex = 4
        Me.lbl_opt_plus_2.Text = " "
        Me.lbl_opt_plus_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_opt_plus_2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_opt_min_2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_opt_min_1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_opt_plus_1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_selected, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(569, 286)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'Touchscreenselect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(16.0!, 31.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.Name = "Touchscreenselect"
        Me.Size = New System.Drawing.Size(569, 286)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txt_selected As System.Windows.Forms.TextBox
    Friend WithEvents lbl_opt_min_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_opt_min_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_opt_plus_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_opt_plus_2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

End Class
