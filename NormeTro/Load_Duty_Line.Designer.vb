<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Load_Duty_Line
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Load_Duty_Line))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tlp_duty = New System.Windows.Forms.TableLayoutPanel()
        Me.MetroLabel4 = New MetroSuite.MetroLabel()
        Me.cmb_dutyship = New NormeTro.Touchscreenselect()
        Me.cmd_load = New MetroSuite.MetroLabel()
        Me.tlp_line = New System.Windows.Forms.TableLayoutPanel()
        Me.MetroLabel2 = New MetroSuite.MetroLabel()
        Me.MetroLabel1 = New MetroSuite.MetroLabel()
        Me.cmb_line = New NormeTro.Touchscreenselect()
        Me.cmb_circ = New NormeTro.Touchscreenselect()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlp_duty.SuspendLayout()
        Me.tlp_line.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tlp_duty, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_load, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tlp_line, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(915, 696)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(909, 125)
        Me.TableLayoutPanel2.TabIndex = 81
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.LightGray
        Me.Label3.Location = New System.Drawing.Point(140, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(766, 125)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "Schicht einstellen"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.NormeTro.My.Resources.Resources.arrow_left
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(131, 119)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 77
        Me.PictureBox1.TabStop = False
        '
        'tlp_duty
        '
        Me.tlp_duty.ColumnCount = 3
        Me.tlp_duty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlp_duty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp_duty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlp_duty.Controls.Add(Me.MetroLabel4, 1, 0)
        Me.tlp_duty.Controls.Add(Me.cmb_dutyship, 1, 1)
        Me.tlp_duty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp_duty.Location = New System.Drawing.Point(3, 134)
        Me.tlp_duty.Name = "tlp_duty"
        Me.tlp_duty.RowCount = 2
        Me.tlp_duty.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlp_duty.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp_duty.Size = New System.Drawing.Size(909, 239)
        Me.tlp_duty.TabIndex = 80
        '
        'MetroLabel4
        '
        Me.MetroLabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroLabel4.AutoSize = True
        Me.MetroLabel4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroLabel4.ForeColor = System.Drawing.Color.LightGray
        Me.MetroLabel4.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel4.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel4.Location = New System.Drawing.Point(53, 0)
        Me.MetroLabel4.Name = "MetroLabel4"
        Me.MetroLabel4.Size = New System.Drawing.Size(803, 20)
        Me.MetroLabel4.TabIndex = 3
        Me.MetroLabel4.Text = "Schicht"
        Me.MetroLabel4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MetroLabel4.UseHoverMode = False
        '
        'cmb_dutyship
        '
        Me.cmb_dutyship.BackColor = System.Drawing.Color.Black
        Me.cmb_dutyship.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmb_dutyship.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_dutyship.ForeColor = System.Drawing.Color.White
        Me.cmb_dutyship.Items = CType(resources.GetObject("cmb_dutyship.Items"), System.Collections.Generic.List(Of String))
        Me.cmb_dutyship.Location = New System.Drawing.Point(56, 25)
        Me.cmb_dutyship.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.cmb_dutyship.Name = "cmb_dutyship"
        Me.cmb_dutyship.SelectedIndex = -1
        Me.cmb_dutyship.SelectedItem = Nothing
        Me.cmb_dutyship.Size = New System.Drawing.Size(797, 209)
        Me.cmb_dutyship.TabIndex = 4
        '
        'cmd_load
        '
        Me.cmd_load.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_load.BackColor = System.Drawing.Color.DarkViolet
        Me.cmd_load.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_load.ForeColor = System.Drawing.Color.White
        Me.cmd_load.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.cmd_load.ForeColorNormal = System.Drawing.Color.Black
        Me.cmd_load.Location = New System.Drawing.Point(608, 622)
        Me.cmd_load.Name = "cmd_load"
        Me.cmd_load.Size = New System.Drawing.Size(304, 74)
        Me.cmd_load.TabIndex = 78
        Me.cmd_load.Text = "Weiter"
        Me.cmd_load.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd_load.UseHoverMode = False
        '
        'tlp_line
        '
        Me.tlp_line.ColumnCount = 5
        Me.tlp_line.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlp_line.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp_line.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlp_line.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp_line.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.tlp_line.Controls.Add(Me.MetroLabel2, 3, 0)
        Me.tlp_line.Controls.Add(Me.MetroLabel1, 1, 0)
        Me.tlp_line.Controls.Add(Me.cmb_line, 1, 1)
        Me.tlp_line.Controls.Add(Me.cmb_circ, 3, 1)
        Me.tlp_line.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp_line.Location = New System.Drawing.Point(3, 379)
        Me.tlp_line.Name = "tlp_line"
        Me.tlp_line.RowCount = 2
        Me.tlp_line.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlp_line.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp_line.Size = New System.Drawing.Size(909, 239)
        Me.tlp_line.TabIndex = 79
        '
        'MetroLabel2
        '
        Me.MetroLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroLabel2.AutoSize = True
        Me.MetroLabel2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroLabel2.ForeColor = System.Drawing.Color.LightGray
        Me.MetroLabel2.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel2.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel2.Location = New System.Drawing.Point(482, 0)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Size = New System.Drawing.Size(373, 20)
        Me.MetroLabel2.TabIndex = 3
        Me.MetroLabel2.Text = "Kurs"
        Me.MetroLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MetroLabel2.UseHoverMode = False
        '
        'MetroLabel1
        '
        Me.MetroLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroLabel1.AutoSize = True
        Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroLabel1.ForeColor = System.Drawing.Color.LightGray
        Me.MetroLabel1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel1.Location = New System.Drawing.Point(53, 0)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(373, 20)
        Me.MetroLabel1.TabIndex = 2
        Me.MetroLabel1.Text = "Linie"
        Me.MetroLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MetroLabel1.UseHoverMode = False
        '
        'cmb_line
        '
        Me.cmb_line.BackColor = System.Drawing.Color.Black
        Me.cmb_line.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmb_line.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_line.ForeColor = System.Drawing.Color.White
        Me.cmb_line.Items = CType(resources.GetObject("cmb_line.Items"), System.Collections.Generic.List(Of String))
        Me.cmb_line.Location = New System.Drawing.Point(56, 25)
        Me.cmb_line.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.cmb_line.Name = "cmb_line"
        Me.cmb_line.SelectedIndex = -1
        Me.cmb_line.SelectedItem = Nothing
        Me.cmb_line.Size = New System.Drawing.Size(367, 209)
        Me.cmb_line.TabIndex = 5
        '
        'cmb_circ
        '
        Me.cmb_circ.BackColor = System.Drawing.Color.Black
        Me.cmb_circ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmb_circ.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_circ.ForeColor = System.Drawing.Color.White
        Me.cmb_circ.Items = CType(resources.GetObject("cmb_circ.Items"), System.Collections.Generic.List(Of String))
        Me.cmb_circ.Location = New System.Drawing.Point(485, 25)
        Me.cmb_circ.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.cmb_circ.Name = "cmb_circ"
        Me.cmb_circ.SelectedIndex = -1
        Me.cmb_circ.SelectedItem = Nothing
        Me.cmb_circ.Size = New System.Drawing.Size(367, 209)
        Me.cmb_circ.TabIndex = 6
        '
        'Load_Duty_Line
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "Load_Duty_Line"
        Me.Size = New System.Drawing.Size(915, 696)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlp_duty.ResumeLayout(False)
        Me.tlp_duty.PerformLayout()
        Me.tlp_line.ResumeLayout(False)
        Me.tlp_line.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmd_load As MetroSuite.MetroLabel
    Friend WithEvents tlp_line As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlp_duty As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MetroLabel4 As MetroSuite.MetroLabel
    Friend WithEvents MetroLabel1 As MetroSuite.MetroLabel
    Friend WithEvents MetroLabel2 As MetroSuite.MetroLabel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmb_dutyship As NormeTro.Touchscreenselect
    Friend WithEvents cmb_line As NormeTro.Touchscreenselect
    Friend WithEvents cmb_circ As NormeTro.Touchscreenselect

End Class
