<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dutydisplay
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_circ = New System.Windows.Forms.Label()
        Me.lbl_depart_stat = New System.Windows.Forms.Label()
        Me.lbl_arrive_stat = New System.Windows.Forms.Label()
        Me.lbl_line = New System.Windows.Forms.Label()
        Me.lbl_depart = New System.Windows.Forms.Label()
        Me.lbl_arrive = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_circ, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_depart_stat, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_arrive_stat, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_line, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_depart, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_arrive, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(870, 64)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lbl_circ
        '
        Me.lbl_circ.AutoSize = True
        Me.lbl_circ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_circ.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_circ.Location = New System.Drawing.Point(3, 32)
        Me.lbl_circ.Name = "lbl_circ"
        Me.lbl_circ.Size = New System.Drawing.Size(110, 32)
        Me.lbl_circ.TabIndex = 65
        Me.lbl_circ.Text = "Kurs 1"
        '
        'lbl_depart_stat
        '
        Me.lbl_depart_stat.AutoEllipsis = True
        Me.lbl_depart_stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_depart_stat.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_depart_stat.Location = New System.Drawing.Point(119, 32)
        Me.lbl_depart_stat.Name = "lbl_depart_stat"
        Me.lbl_depart_stat.Size = New System.Drawing.Size(371, 32)
        Me.lbl_depart_stat.TabIndex = 64
        Me.lbl_depart_stat.Text = "RÜCKERSHAUSEN Im Aargrund"
        Me.lbl_depart_stat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_depart_stat.UseMnemonic = False
        '
        'lbl_arrive_stat
        '
        Me.lbl_arrive_stat.AutoEllipsis = True
        Me.lbl_arrive_stat.AutoSize = True
        Me.lbl_arrive_stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_arrive_stat.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arrive_stat.Location = New System.Drawing.Point(496, 32)
        Me.lbl_arrive_stat.Name = "lbl_arrive_stat"
        Me.lbl_arrive_stat.Size = New System.Drawing.Size(371, 32)
        Me.lbl_arrive_stat.TabIndex = 62
        Me.lbl_arrive_stat.Text = "HAHN Busbahnhof"
        Me.lbl_arrive_stat.UseMnemonic = False
        '
        'lbl_line
        '
        Me.lbl_line.AutoSize = True
        Me.lbl_line.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_line.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_line.Location = New System.Drawing.Point(3, 0)
        Me.lbl_line.Name = "lbl_line"
        Me.lbl_line.Size = New System.Drawing.Size(110, 32)
        Me.lbl_line.TabIndex = 59
        Me.lbl_line.Text = "Linie 245"
        '
        'lbl_depart
        '
        Me.lbl_depart.AutoSize = True
        Me.lbl_depart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_depart.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_depart.Location = New System.Drawing.Point(119, 0)
        Me.lbl_depart.Name = "lbl_depart"
        Me.lbl_depart.Size = New System.Drawing.Size(371, 32)
        Me.lbl_depart.TabIndex = 56
        Me.lbl_depart.Text = "04:40"
        '
        'lbl_arrive
        '
        Me.lbl_arrive.AutoSize = True
        Me.lbl_arrive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_arrive.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.lbl_arrive.Location = New System.Drawing.Point(496, 0)
        Me.lbl_arrive.Name = "lbl_arrive"
        Me.lbl_arrive.Size = New System.Drawing.Size(371, 32)
        Me.lbl_arrive.TabIndex = 66
        Me.lbl_arrive.Text = "05:26"
        '
        'Dutydisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "Dutydisplay"
        Me.Size = New System.Drawing.Size(870, 64)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_line As System.Windows.Forms.Label
    Friend WithEvents lbl_arrive_stat As System.Windows.Forms.Label
    Friend WithEvents lbl_circ As System.Windows.Forms.Label
    Friend WithEvents lbl_depart_stat As System.Windows.Forms.Label
    Friend WithEvents lbl_depart As System.Windows.Forms.Label
    Friend WithEvents lbl_arrive As System.Windows.Forms.Label

End Class
