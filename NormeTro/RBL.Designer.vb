<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RBL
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
    Dim MetroProgressbar1_ColorScheme As MetroSuite.MetroProgressbar.MainColorScheme = New MetroSuite.MetroProgressbar.MainColorScheme()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RBL))
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
    Me.lbl_destination = New MetroSuite.MetroLabel()
    Me.lbl_paymentzone = New MetroSuite.MetroLabel()
    Me.lbl_circ = New MetroSuite.MetroLabel()
    Me.lbl_linie = New MetroSuite.MetroLabel()
    Me.MetroLabel4 = New MetroSuite.MetroLabel()
    Me.MetroLabel3 = New MetroSuite.MetroLabel()
    Me.MetroLabel2 = New MetroSuite.MetroLabel()
    Me.MetroLabel1 = New MetroSuite.MetroLabel()
    Me.lbl_duty_title = New MetroSuite.MetroLabel()
    Me.lbl_duty = New MetroSuite.MetroLabel()
    Me.MetroProgressbar1 = New MetroSuite.MetroProgressbar()
    Me.Stop_control1 = New Stop_control()
    Me.Stop_control2 = New Stop_control()
    Me.Stop_control3 = New Stop_control()
    Me.Stop_control4 = New Stop_control()
    Me.Stop_control5 = New Stop_control()
    Me.Stop_control6 = New Stop_control()
    Me.Stop_control7 = New Stop_control()
    Me.Stop_control8 = New Stop_control()
    Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Time1 = New Time()
    Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
    Me.cmd_telefon = New MetroSuite.MetroLabel()
    Me.cmd_ansage = New MetroSuite.MetroLabel()
    Me.cmd_liniekurs = New MetroSuite.MetroLabel()
    Me.lbl_verspätung = New MetroSuite.MetroLabel()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.TableLayoutPanel2.SuspendLayout()
    Me.TableLayoutPanel3.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.TableLayoutPanel4.SuspendLayout()
    Me.SuspendLayout()
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.MetroProgressbar1, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.Stop_control1, 0, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.Stop_control2, 0, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.Stop_control3, 0, 7)
    Me.TableLayoutPanel1.Controls.Add(Me.Stop_control4, 0, 9)
    Me.TableLayoutPanel1.Controls.Add(Me.Stop_control5, 0, 11)
    Me.TableLayoutPanel1.Controls.Add(Me.Stop_control6, 0, 13)
    Me.TableLayoutPanel1.Controls.Add(Me.Stop_control7, 0, 15)
    Me.TableLayoutPanel1.Controls.Add(Me.Stop_control8, 0, 17)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(294, 3)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 19
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(550, 539)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'TableLayoutPanel2
    '
    Me.TableLayoutPanel2.AutoSize = True
    Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.TableLayoutPanel2.ColumnCount = 5
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel2.Controls.Add(Me.lbl_destination, 4, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.lbl_paymentzone, 2, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.lbl_circ, 1, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.lbl_linie, 0, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.MetroLabel4, 4, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.MetroLabel3, 2, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.MetroLabel2, 1, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.MetroLabel1, 0, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.lbl_duty_title, 3, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.lbl_duty, 3, 1)
    Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
    Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
    Me.TableLayoutPanel2.RowCount = 2
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel2.Size = New System.Drawing.Size(544, 40)
    Me.TableLayoutPanel2.TabIndex = 0
    '
    'lbl_destination
    '
    Me.lbl_destination.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lbl_destination.AutoSize = True
    Me.lbl_destination.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_destination.ForeColor = System.Drawing.Color.Turquoise
    Me.lbl_destination.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.lbl_destination.ForeColorNormal = System.Drawing.Color.Black
    Me.lbl_destination.Location = New System.Drawing.Point(330, 20)
    Me.lbl_destination.Name = "lbl_destination"
    Me.lbl_destination.Size = New System.Drawing.Size(211, 20)
    Me.lbl_destination.TabIndex = 7
    Me.lbl_destination.Text = "Rückershausen via Hahn Busbf."
    Me.lbl_destination.UseHoverMode = False
    '
    'lbl_paymentzone
    '
    Me.lbl_paymentzone.AutoSize = True
    Me.lbl_paymentzone.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_paymentzone.ForeColor = System.Drawing.Color.Turquoise
    Me.lbl_paymentzone.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.lbl_paymentzone.ForeColorNormal = System.Drawing.Color.Black
    Me.lbl_paymentzone.Location = New System.Drawing.Point(92, 20)
    Me.lbl_paymentzone.Name = "lbl_paymentzone"
    Me.lbl_paymentzone.Size = New System.Drawing.Size(49, 20)
    Me.lbl_paymentzone.TabIndex = 6
    Me.lbl_paymentzone.Text = "06500"
    Me.lbl_paymentzone.UseHoverMode = False
    '
    'lbl_circ
    '
    Me.lbl_circ.AutoSize = True
    Me.lbl_circ.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_circ.ForeColor = System.Drawing.Color.Turquoise
    Me.lbl_circ.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.lbl_circ.ForeColorNormal = System.Drawing.Color.Black
    Me.lbl_circ.Location = New System.Drawing.Point(49, 20)
    Me.lbl_circ.Name = "lbl_circ"
    Me.lbl_circ.Size = New System.Drawing.Size(25, 20)
    Me.lbl_circ.TabIndex = 5
    Me.lbl_circ.Text = "38"
    Me.lbl_circ.UseHoverMode = False
    '
    'lbl_linie
    '
    Me.lbl_linie.AutoSize = True
    Me.lbl_linie.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_linie.ForeColor = System.Drawing.Color.Turquoise
    Me.lbl_linie.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.lbl_linie.ForeColorNormal = System.Drawing.Color.Black
    Me.lbl_linie.Location = New System.Drawing.Point(3, 20)
    Me.lbl_linie.Name = "lbl_linie"
    Me.lbl_linie.Size = New System.Drawing.Size(33, 20)
    Me.lbl_linie.TabIndex = 4
    Me.lbl_linie.Text = "245"
    Me.lbl_linie.UseHoverMode = False
    '
    'MetroLabel4
    '
    Me.MetroLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MetroLabel4.AutoSize = True
    Me.MetroLabel4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MetroLabel4.ForeColor = System.Drawing.Color.LightGray
    Me.MetroLabel4.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.MetroLabel4.ForeColorNormal = System.Drawing.Color.Black
    Me.MetroLabel4.Location = New System.Drawing.Point(507, 0)
    Me.MetroLabel4.Name = "MetroLabel4"
    Me.MetroLabel4.Size = New System.Drawing.Size(34, 20)
    Me.MetroLabel4.TabIndex = 3
    Me.MetroLabel4.Text = "Ziel"
    Me.MetroLabel4.UseHoverMode = False
    '
    'MetroLabel3
    '
    Me.MetroLabel3.AutoSize = True
    Me.MetroLabel3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MetroLabel3.ForeColor = System.Drawing.Color.LightGray
    Me.MetroLabel3.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.MetroLabel3.ForeColorNormal = System.Drawing.Color.Black
    Me.MetroLabel3.Location = New System.Drawing.Point(92, 0)
    Me.MetroLabel3.Name = "MetroLabel3"
    Me.MetroLabel3.Size = New System.Drawing.Size(43, 20)
    Me.MetroLabel3.TabIndex = 2
    Me.MetroLabel3.Text = "Zone"
    Me.MetroLabel3.UseHoverMode = False
    '
    'MetroLabel2
    '
    Me.MetroLabel2.AutoSize = True
    Me.MetroLabel2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MetroLabel2.ForeColor = System.Drawing.Color.LightGray
    Me.MetroLabel2.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.MetroLabel2.ForeColorNormal = System.Drawing.Color.Black
    Me.MetroLabel2.Location = New System.Drawing.Point(49, 0)
    Me.MetroLabel2.Name = "MetroLabel2"
    Me.MetroLabel2.Size = New System.Drawing.Size(37, 20)
    Me.MetroLabel2.TabIndex = 1
    Me.MetroLabel2.Text = "Kurs"
    Me.MetroLabel2.UseHoverMode = False
    '
    'MetroLabel1
    '
    Me.MetroLabel1.AutoSize = True
    Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MetroLabel1.ForeColor = System.Drawing.Color.LightGray
    Me.MetroLabel1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.MetroLabel1.ForeColorNormal = System.Drawing.Color.Black
    Me.MetroLabel1.Location = New System.Drawing.Point(3, 0)
    Me.MetroLabel1.Name = "MetroLabel1"
    Me.MetroLabel1.Size = New System.Drawing.Size(40, 20)
    Me.MetroLabel1.TabIndex = 0
    Me.MetroLabel1.Text = "Linie"
    Me.MetroLabel1.UseHoverMode = False
    '
    'lbl_duty_title
    '
    Me.lbl_duty_title.AutoSize = True
    Me.lbl_duty_title.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_duty_title.ForeColor = System.Drawing.Color.LightGray
    Me.lbl_duty_title.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.lbl_duty_title.ForeColorNormal = System.Drawing.Color.Black
    Me.lbl_duty_title.Location = New System.Drawing.Point(147, 0)
    Me.lbl_duty_title.Name = "lbl_duty_title"
    Me.lbl_duty_title.Size = New System.Drawing.Size(56, 20)
    Me.lbl_duty_title.TabIndex = 8
    Me.lbl_duty_title.Text = "Schicht"
    Me.lbl_duty_title.UseHoverMode = False
    '
    'lbl_duty
    '
    Me.lbl_duty.AutoSize = True
    Me.lbl_duty.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_duty.ForeColor = System.Drawing.Color.Turquoise
    Me.lbl_duty.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.lbl_duty.ForeColorNormal = System.Drawing.Color.Black
    Me.lbl_duty.Location = New System.Drawing.Point(147, 20)
    Me.lbl_duty.Name = "lbl_duty"
    Me.lbl_duty.Size = New System.Drawing.Size(49, 20)
    Me.lbl_duty.TabIndex = 9
    Me.lbl_duty.Text = "06500"
    Me.lbl_duty.UseHoverMode = False
    '
    'MetroProgressbar1
    '
    MetroProgressbar1_ColorScheme.BackColorHover = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
    MetroProgressbar1_ColorScheme.BackColorNormal = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
    MetroProgressbar1_ColorScheme.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
    MetroProgressbar1_ColorScheme.ValueColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
    Me.MetroProgressbar1.ColorScheme = MetroProgressbar1_ColorScheme
    Me.MetroProgressbar1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.MetroProgressbar1.DrawBorders = False
    Me.MetroProgressbar1.Location = New System.Drawing.Point(3, 49)
    Me.MetroProgressbar1.Name = "MetroProgressbar1"
    Me.MetroProgressbar1.Size = New System.Drawing.Size(544, 13)
    Me.MetroProgressbar1.TabIndex = 1
    '
    'Stop_control1
    '
    Me.Stop_control1.BackColor = System.Drawing.Color.Black
    Me.Stop_control1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Stop_control1.Location = New System.Drawing.Point(3, 98)
    Me.Stop_control1.menu = False
    Me.Stop_control1.MinimumSize = New System.Drawing.Size(0, 20)
    Me.Stop_control1.Name = "Stop_control1"
    Me.Stop_control1.Size = New System.Drawing.Size(544, 30)
    Me.Stop_control1.TabIndex = 2
    Me.Stop_control1.Tag = "next"
    '
    'Stop_control2
    '
    Me.Stop_control2.BackColor = System.Drawing.Color.Black
    Me.Stop_control2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Stop_control2.Location = New System.Drawing.Point(3, 146)
    Me.Stop_control2.menu = False
    Me.Stop_control2.MinimumSize = New System.Drawing.Size(50, 20)
    Me.Stop_control2.Name = "Stop_control2"
    Me.Stop_control2.Size = New System.Drawing.Size(544, 30)
    Me.Stop_control2.TabIndex = 3
    Me.Stop_control2.Tag = "next"
    '
    'Stop_control3
    '
    Me.Stop_control3.BackColor = System.Drawing.Color.Black
    Me.Stop_control3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Stop_control3.Location = New System.Drawing.Point(3, 194)
    Me.Stop_control3.menu = False
    Me.Stop_control3.MinimumSize = New System.Drawing.Size(50, 20)
    Me.Stop_control3.Name = "Stop_control3"
    Me.Stop_control3.Size = New System.Drawing.Size(544, 30)
    Me.Stop_control3.TabIndex = 4
    Me.Stop_control3.Tag = "menu"
    '
    'Stop_control4
    '
    Me.Stop_control4.BackColor = System.Drawing.Color.Black
    Me.Stop_control4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Stop_control4.Location = New System.Drawing.Point(3, 242)
    Me.Stop_control4.menu = False
    Me.Stop_control4.MinimumSize = New System.Drawing.Size(50, 20)
    Me.Stop_control4.Name = "Stop_control4"
    Me.Stop_control4.Size = New System.Drawing.Size(544, 50)
    Me.Stop_control4.TabIndex = 5
    Me.Stop_control4.Tag = "big"
    '
    'Stop_control5
    '
    Me.Stop_control5.BackColor = System.Drawing.Color.Black
    Me.Stop_control5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Stop_control5.Location = New System.Drawing.Point(3, 310)
    Me.Stop_control5.menu = False
    Me.Stop_control5.MinimumSize = New System.Drawing.Size(50, 20)
    Me.Stop_control5.Name = "Stop_control5"
    Me.Stop_control5.Size = New System.Drawing.Size(544, 30)
    Me.Stop_control5.TabIndex = 6
    Me.Stop_control5.Tag = "last"
    '
    'Stop_control6
    '
    Me.Stop_control6.BackColor = System.Drawing.Color.Black
    Me.Stop_control6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Stop_control6.Location = New System.Drawing.Point(3, 358)
    Me.Stop_control6.menu = False
    Me.Stop_control6.MinimumSize = New System.Drawing.Size(50, 20)
    Me.Stop_control6.Name = "Stop_control6"
    Me.Stop_control6.Size = New System.Drawing.Size(544, 30)
    Me.Stop_control6.TabIndex = 7
    Me.Stop_control6.Tag = "last"
    '
    'Stop_control7
    '
    Me.Stop_control7.BackColor = System.Drawing.Color.Black
    Me.Stop_control7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Stop_control7.Location = New System.Drawing.Point(3, 406)
    Me.Stop_control7.menu = False
    Me.Stop_control7.MinimumSize = New System.Drawing.Size(50, 20)
    Me.Stop_control7.Name = "Stop_control7"
    Me.Stop_control7.Size = New System.Drawing.Size(544, 30)
    Me.Stop_control7.TabIndex = 8
    Me.Stop_control7.Tag = "last"
    '
    'Stop_control8
    '
    Me.Stop_control8.BackColor = System.Drawing.Color.Black
    Me.Stop_control8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Stop_control8.Location = New System.Drawing.Point(3, 454)
    Me.Stop_control8.menu = False
    Me.Stop_control8.MinimumSize = New System.Drawing.Size(50, 20)
    Me.Stop_control8.Name = "Stop_control8"
    Me.Stop_control8.Size = New System.Drawing.Size(544, 30)
    Me.Stop_control8.TabIndex = 9
    Me.Stop_control8.Tag = "last"
    '
    'TableLayoutPanel3
    '
    Me.TableLayoutPanel3.ColumnCount = 4
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
    Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 1, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel1, 2, 0)
    Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
    Me.TableLayoutPanel3.RowCount = 1
    Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel3.Size = New System.Drawing.Size(887, 545)
    Me.TableLayoutPanel3.TabIndex = 4
    '
    'Panel1
    '
    Me.Panel1.AutoSize = True
    Me.Panel1.Controls.Add(Me.Time1)
    Me.Panel1.Controls.Add(Me.TableLayoutPanel4)
    Me.Panel1.Controls.Add(Me.lbl_verspätung)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel1.Location = New System.Drawing.Point(43, 3)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(245, 539)
    Me.Panel1.TabIndex = 1
    '
    'Time1
    '
    Me.Time1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Time1.BackColor = System.Drawing.Color.Black
    Me.Time1.Location = New System.Drawing.Point(3, 437)
    Me.Time1.Name = "Time1"
    Me.Time1.Size = New System.Drawing.Size(239, 69)
    Me.Time1.TabIndex = 2
    '
    'TableLayoutPanel4
    '
    Me.TableLayoutPanel4.ColumnCount = 3
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
    Me.TableLayoutPanel4.Controls.Add(Me.cmd_telefon, 0, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.cmd_ansage, 0, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.cmd_liniekurs, 0, 0)
    Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 171)
    Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
    Me.TableLayoutPanel4.RowCount = 1
    Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel4.Size = New System.Drawing.Size(236, 60)
    Me.TableLayoutPanel4.TabIndex = 4
    '
    'cmd_telefon
    '
    Me.cmd_telefon.BackColor = System.Drawing.Color.MediumTurquoise
    Me.cmd_telefon.Dock = System.Windows.Forms.DockStyle.Fill
    Me.cmd_telefon.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmd_telefon.ForeColor = System.Drawing.Color.White
    Me.cmd_telefon.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.cmd_telefon.ForeColorNormal = System.Drawing.Color.Black
    Me.cmd_telefon.Image = CType(resources.GetObject("cmd_telefon.Image"), System.Drawing.Image)
    Me.cmd_telefon.Location = New System.Drawing.Point(159, 0)
    Me.cmd_telefon.Name = "cmd_telefon"
    Me.cmd_telefon.Size = New System.Drawing.Size(74, 60)
    Me.cmd_telefon.TabIndex = 6
    Me.cmd_telefon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.cmd_telefon.UseHoverMode = False
    '
    'cmd_ansage
    '
    Me.cmd_ansage.BackColor = System.Drawing.Color.MediumTurquoise
    Me.cmd_ansage.Dock = System.Windows.Forms.DockStyle.Fill
    Me.cmd_ansage.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmd_ansage.ForeColor = System.Drawing.Color.White
    Me.cmd_ansage.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.cmd_ansage.ForeColorNormal = System.Drawing.Color.Black
    Me.cmd_ansage.Image = CType(resources.GetObject("cmd_ansage.Image"), System.Drawing.Image)
    Me.cmd_ansage.Location = New System.Drawing.Point(81, 0)
    Me.cmd_ansage.Name = "cmd_ansage"
    Me.cmd_ansage.Size = New System.Drawing.Size(72, 60)
    Me.cmd_ansage.TabIndex = 5
    Me.cmd_ansage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.cmd_ansage.UseHoverMode = False
    '
    'cmd_liniekurs
    '
    Me.cmd_liniekurs.BackColor = System.Drawing.Color.MediumTurquoise
    Me.cmd_liniekurs.Dock = System.Windows.Forms.DockStyle.Fill
    Me.cmd_liniekurs.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmd_liniekurs.ForeColor = System.Drawing.Color.White
    Me.cmd_liniekurs.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.cmd_liniekurs.ForeColorNormal = System.Drawing.Color.Black
    Me.cmd_liniekurs.Image = CType(resources.GetObject("cmd_liniekurs.Image"), System.Drawing.Image)
    Me.cmd_liniekurs.Location = New System.Drawing.Point(3, 0)
    Me.cmd_liniekurs.Name = "cmd_liniekurs"
    Me.cmd_liniekurs.Size = New System.Drawing.Size(72, 60)
    Me.cmd_liniekurs.TabIndex = 4
    Me.cmd_liniekurs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.cmd_liniekurs.UseHoverMode = False
    '
    'lbl_verspätung
    '
    Me.lbl_verspätung.BackColor = System.Drawing.Color.DeepPink
    Me.lbl_verspätung.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_verspätung.ForeColor = System.Drawing.Color.White
    Me.lbl_verspätung.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.lbl_verspätung.ForeColorNormal = System.Drawing.Color.Black
    Me.lbl_verspätung.Location = New System.Drawing.Point(3, 51)
    Me.lbl_verspätung.Name = "lbl_verspätung"
    Me.lbl_verspätung.Size = New System.Drawing.Size(236, 117)
    Me.lbl_verspätung.TabIndex = 3
    Me.lbl_verspätung.Text = "+10:5"
    Me.lbl_verspätung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbl_verspätung.UseHoverMode = False
    '
    'RBL
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Black
    Me.Controls.Add(Me.TableLayoutPanel3)
    Me.Name = "RBL"
    Me.Size = New System.Drawing.Size(887, 545)
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.TableLayoutPanel2.ResumeLayout(False)
    Me.TableLayoutPanel2.PerformLayout()
    Me.TableLayoutPanel3.ResumeLayout(False)
    Me.TableLayoutPanel3.PerformLayout()
    Me.Panel1.ResumeLayout(False)
    Me.TableLayoutPanel4.ResumeLayout(False)
    Me.ResumeLayout(False)

End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_destination As MetroSuite.MetroLabel
    Friend WithEvents lbl_circ As MetroSuite.MetroLabel
    Friend WithEvents lbl_linie As MetroSuite.MetroLabel
    Friend WithEvents MetroLabel4 As MetroSuite.MetroLabel
    Friend WithEvents MetroLabel3 As MetroSuite.MetroLabel
    Friend WithEvents MetroLabel2 As MetroSuite.MetroLabel
    Friend WithEvents MetroLabel1 As MetroSuite.MetroLabel
    Friend WithEvents MetroProgressbar1 As MetroSuite.MetroProgressbar
    Friend WithEvents Stop_control1 As NormeTro.Stop_control
    Friend WithEvents Stop_control2 As NormeTro.Stop_control
    Friend WithEvents Stop_control3 As NormeTro.Stop_control
    Friend WithEvents Stop_control4 As NormeTro.Stop_control
    Friend WithEvents Stop_control5 As NormeTro.Stop_control
    Friend WithEvents Stop_control6 As NormeTro.Stop_control
    Friend WithEvents Stop_control7 As NormeTro.Stop_control
    Friend WithEvents Stop_control8 As NormeTro.Stop_control
    Friend WithEvents lbl_paymentzone As MetroSuite.MetroLabel
    Friend WithEvents lbl_duty_title As MetroSuite.MetroLabel
    Friend WithEvents lbl_duty As MetroSuite.MetroLabel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Time1 As NormeTro.Time
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmd_telefon As MetroSuite.MetroLabel
    Friend WithEvents cmd_ansage As MetroSuite.MetroLabel
    Friend WithEvents cmd_liniekurs As MetroSuite.MetroLabel
    Friend WithEvents lbl_verspätung As MetroSuite.MetroLabel

End Class
