<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Radio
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_radio = New System.Windows.Forms.TextBox()
        Me.lbl_state = New System.Windows.Forms.Label()
        Me.lbl_url = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmd_start = New MetroSuite.MetroLabel()
        Me.cmd_stop = New MetroSuite.MetroLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_radio, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_state, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_url, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 6)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(915, 656)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.LightGray
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(909, 90)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Radio"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(3, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 27)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sender"
        '
        'txt_radio
        '
        Me.txt_radio.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.txt_radio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_radio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_radio.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_radio.ForeColor = System.Drawing.Color.White
        Me.txt_radio.Location = New System.Drawing.Point(8, 124)
        Me.txt_radio.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.txt_radio.Name = "txt_radio"
        Me.txt_radio.Size = New System.Drawing.Size(899, 46)
        Me.txt_radio.TabIndex = 2
        '
        'lbl_state
        '
        Me.lbl_state.AutoSize = True
        Me.lbl_state.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_state.ForeColor = System.Drawing.Color.White
        Me.lbl_state.Location = New System.Drawing.Point(3, 184)
        Me.lbl_state.Margin = New System.Windows.Forms.Padding(3, 7, 3, 0)
        Me.lbl_state.Name = "lbl_state"
        Me.lbl_state.Size = New System.Drawing.Size(113, 27)
        Me.lbl_state.TabIndex = 3
        Me.lbl_state.Text = "Radio aus"
        '
        'lbl_url
        '
        Me.lbl_url.AutoSize = True
        Me.lbl_url.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_url.ForeColor = System.Drawing.Color.Silver
        Me.lbl_url.Location = New System.Drawing.Point(3, 211)
        Me.lbl_url.Name = "lbl_url"
        Me.lbl_url.Size = New System.Drawing.Size(0, 22)
        Me.lbl_url.TabIndex = 4
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.cmd_start)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmd_stop)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 573)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(909, 80)
        Me.FlowLayoutPanel1.TabIndex = 5
        '
        'cmd_start
        '
        Me.cmd_start.BackColor = System.Drawing.Color.DarkViolet
        Me.cmd_start.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_start.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_start.ForeColor = System.Drawing.Color.White
        Me.cmd_start.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.cmd_start.ForeColorNormal = System.Drawing.Color.Black
        Me.cmd_start.Location = New System.Drawing.Point(602, 3)
        Me.cmd_start.Name = "cmd_start"
        Me.cmd_start.Size = New System.Drawing.Size(304, 74)
        Me.cmd_start.TabIndex = 0
        Me.cmd_start.Text = "Radio starten"
        Me.cmd_start.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd_start.UseHoverMode = False
        '
        'cmd_stop
        '
        Me.cmd_stop.BackColor = System.Drawing.Color.DimGray
        Me.cmd_stop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_stop.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_stop.ForeColor = System.Drawing.Color.White
        Me.cmd_stop.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.cmd_stop.ForeColorNormal = System.Drawing.Color.Black
        Me.cmd_stop.Location = New System.Drawing.Point(292, 3)
        Me.cmd_stop.Name = "cmd_stop"
        Me.cmd_stop.Size = New System.Drawing.Size(304, 74)
        Me.cmd_stop.TabIndex = 1
        Me.cmd_stop.Text = "Radio stoppen"
        Me.cmd_stop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd_stop.UseHoverMode = False
        '
        'Radio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "Radio"
        Me.Size = New System.Drawing.Size(915, 656)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_radio As System.Windows.Forms.TextBox
    Friend WithEvents lbl_state As System.Windows.Forms.Label
    Friend WithEvents lbl_url As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmd_start As MetroSuite.MetroLabel
    Friend WithEvents cmd_stop As MetroSuite.MetroLabel

End Class
