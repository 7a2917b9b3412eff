<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainView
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
        Me.components = New System.ComponentModel.Container()
        Me.lbl_about = New MetroSuite.MetroLabel()
        Me.cmd_tf = New MetroSuite.MetroLabel()
        Me.lbl_fahrt = New MetroSuite.MetroLabel()
        Me.lbl_verkauf = New MetroSuite.MetroLabel()
        Me.lbl_unternehmen = New MetroSuite.MetroLabel()
        Me.lbl_repos = New MetroSuite.MetroLabel()
        Me.lbl_radio = New MetroSuite.MetroLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tim_delay = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_about
        '
        Me.lbl_about.AutoSize = True
        Me.lbl_about.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_about.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_about.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_about.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_about.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_about.Location = New System.Drawing.Point(1163, 0)
        Me.lbl_about.Name = "lbl_about"
        Me.lbl_about.Size = New System.Drawing.Size(66, 32)
        Me.lbl_about.TabIndex = 6
        Me.lbl_about.Text = "Über"
        Me.lbl_about.UseHoverMode = False
        '
        'cmd_tf
        '
        Me.cmd_tf.AutoSize = True
        Me.cmd_tf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_tf.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_tf.ForeColor = System.Drawing.Color.White
        Me.cmd_tf.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.cmd_tf.ForeColorNormal = System.Drawing.Color.Black
        Me.cmd_tf.Location = New System.Drawing.Point(3, 0)
        Me.cmd_tf.Name = "cmd_tf"
        Me.cmd_tf.Size = New System.Drawing.Size(40, 32)
        Me.cmd_tf.TabIndex = 5
        Me.cmd_tf.Text = "TF"
        Me.cmd_tf.UseHoverMode = False
        '
        'lbl_fahrt
        '
        Me.lbl_fahrt.AutoSize = True
        Me.lbl_fahrt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_fahrt.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fahrt.ForeColor = System.Drawing.Color.White
        Me.lbl_fahrt.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_fahrt.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_fahrt.Location = New System.Drawing.Point(53, 0)
        Me.lbl_fahrt.Name = "lbl_fahrt"
        Me.lbl_fahrt.Size = New System.Drawing.Size(69, 32)
        Me.lbl_fahrt.TabIndex = 0
        Me.lbl_fahrt.Text = "Fahrt"
        Me.lbl_fahrt.UseHoverMode = False
        '
        'lbl_verkauf
        '
        Me.lbl_verkauf.AutoSize = True
        Me.lbl_verkauf.Cursor = System.Windows.Forms.Cursors.No
        Me.lbl_verkauf.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_verkauf.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_verkauf.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_verkauf.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_verkauf.Location = New System.Drawing.Point(128, 0)
        Me.lbl_verkauf.Name = "lbl_verkauf"
        Me.lbl_verkauf.Size = New System.Drawing.Size(97, 32)
        Me.lbl_verkauf.TabIndex = 1
        Me.lbl_verkauf.Text = "Verkauf"
        Me.lbl_verkauf.UseHoverMode = False
        '
        'lbl_unternehmen
        '
        Me.lbl_unternehmen.AutoSize = True
        Me.lbl_unternehmen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_unternehmen.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_unternehmen.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_unternehmen.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_unternehmen.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_unternehmen.Location = New System.Drawing.Point(231, 0)
        Me.lbl_unternehmen.Name = "lbl_unternehmen"
        Me.lbl_unternehmen.Size = New System.Drawing.Size(163, 32)
        Me.lbl_unternehmen.TabIndex = 2
        Me.lbl_unternehmen.Text = "Unternehmen"
        Me.lbl_unternehmen.UseHoverMode = False
        '
        'lbl_repos
        '
        Me.lbl_repos.AutoSize = True
        Me.lbl_repos.Cursor = System.Windows.Forms.Cursors.No
        Me.lbl_repos.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_repos.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_repos.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_repos.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_repos.Location = New System.Drawing.Point(400, 0)
        Me.lbl_repos.Name = "lbl_repos"
        Me.lbl_repos.Size = New System.Drawing.Size(138, 32)
        Me.lbl_repos.TabIndex = 3
        Me.lbl_repos.Text = "Repositorys"
        Me.lbl_repos.UseHoverMode = False
        '
        'lbl_radio
        '
        Me.lbl_radio.AutoSize = True
        Me.lbl_radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_radio.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_radio.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_radio.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_radio.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_radio.Location = New System.Drawing.Point(544, 0)
        Me.lbl_radio.Name = "lbl_radio"
        Me.lbl_radio.Size = New System.Drawing.Size(75, 32)
        Me.lbl_radio.TabIndex = 4
        Me.lbl_radio.Text = "Radio"
        Me.lbl_radio.UseHoverMode = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_about, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_tf, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_fahrt, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_verkauf, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_unternehmen, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_repos, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_radio, 5, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1232, 32)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1232, 533)
        Me.Panel2.TabIndex = 2
        '
        'tim_delay
        '
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Panel1.Location = New System.Drawing.Point(0, 665)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1232, 15)
        Me.Panel1.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = Global.NormeTro.My.Resources.Resources.Punkte_Kontextmenü
        Me.PictureBox1.Location = New System.Drawing.Point(1159, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 13
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 11, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox13, 11, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox11, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox9, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox7, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox5, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 565)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1232, 100)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(1080, 75)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 25)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "mehr"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(875, 75)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 25)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "IFIS Stopp"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(670, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 25)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Fahrt"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(465, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 25)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Konfig"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(260, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 25)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Pause"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox13
        '
        Me.PictureBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox13.Image = Global.NormeTro.My.Resources.Resources.more
        Me.PictureBox13.Location = New System.Drawing.Point(1080, 3)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(94, 69)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox13.TabIndex = 13
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.UseWaitCursor = True
        '
        'PictureBox11
        '
        Me.PictureBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox11.Image = Global.NormeTro.My.Resources.Resources.H
        Me.PictureBox11.Location = New System.Drawing.Point(875, 3)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(94, 69)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabIndex = 11
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.UseWaitCursor = True
        '
        'PictureBox9
        '
        Me.PictureBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox9.Image = Global.NormeTro.My.Resources.Resources.flag
        Me.PictureBox9.Location = New System.Drawing.Point(670, 3)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(94, 69)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 9
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.UseWaitCursor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox7.Image = Global.NormeTro.My.Resources.Resources.gear
        Me.PictureBox7.Location = New System.Drawing.Point(465, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(94, 69)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 7
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.UseWaitCursor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox5.Image = Global.NormeTro.My.Resources.Resources.cup
        Me.PictureBox5.Location = New System.Drawing.Point(260, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(94, 69)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 3
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.UseWaitCursor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Image = Global.NormeTro.My.Resources.Resources.key
        Me.PictureBox2.Location = New System.Drawing.Point(55, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(94, 69)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.UseWaitCursor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(55, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 25)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Logout"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "MainView"
        Me.Size = New System.Drawing.Size(1232, 680)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_about As MetroSuite.MetroLabel
    Friend WithEvents cmd_tf As MetroSuite.MetroLabel
    Friend WithEvents lbl_fahrt As MetroSuite.MetroLabel
    Friend WithEvents lbl_verkauf As MetroSuite.MetroLabel
    Friend WithEvents lbl_unternehmen As MetroSuite.MetroLabel
    Friend WithEvents lbl_repos As MetroSuite.MetroLabel
    Friend WithEvents lbl_radio As MetroSuite.MetroLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tim_delay As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
