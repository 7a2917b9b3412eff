<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hauptform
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_longname = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_shortname = New System.Windows.Forms.TextBox
        Me.cmd_refresh = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmd_remove_target = New System.Windows.Forms.Button
        Me.cmd_add_target = New System.Windows.Forms.Button
        Me.lv_targets = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmd_remove_station = New System.Windows.Forms.Button
        Me.cmd_add_station = New System.Windows.Forms.Button
        Me.lv_stations = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmd_remove_circulation = New System.Windows.Forms.Button
        Me.cmd_add_circulation = New System.Windows.Forms.Button
        Me.lv_circulations = New System.Windows.Forms.ListView
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmd_remove_dutyShip = New System.Windows.Forms.Button
        Me.cmd_add_dutyShip = New System.Windows.Forms.Button
        Me.lv_dutyShips = New System.Windows.Forms.ListView
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lv_cost = New System.Windows.Forms.ListView
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lv_paymentsteps = New System.Windows.Forms.ListView
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cmd_remove_ticket = New System.Windows.Forms.Button
        Me.lb_tickets = New System.Windows.Forms.ListBox
        Me.cmd_add_ticket = New System.Windows.Forms.Button
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip
        Me.NeuErstellenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OhneVorlageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AusHofDateiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AusRepositoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AusDateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImRepositoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WoandersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DatenImportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TTPDatenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_repositoryname = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_repository_beschreibung = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_refresh_url = New System.Windows.Forms.TextBox
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.NeuErstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LadenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.LokalesRepositoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeichernToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FürLokalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FürInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.po_load = New milaTro.Windows.Forms.progressOverlay
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.MenuStrip3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(849, 476)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TabControl2)
        Me.TabPage2.Controls.Add(Me.MenuStrip3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(841, 450)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Verkehrsunternehmen"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 27)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(835, 420)
        Me.TabControl2.TabIndex = 6
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(827, 394)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Allgemeines"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txt_longname, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txt_shortname, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.cmd_refresh, 1, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(821, 388)
        Me.TableLayoutPanel3.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name des Verkehrsunternehmens:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_longname
        '
        Me.txt_longname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_longname.Location = New System.Drawing.Point(198, 3)
        Me.txt_longname.Name = "txt_longname"
        Me.txt_longname.Size = New System.Drawing.Size(620, 20)
        Me.txt_longname.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 26)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Kurzname des Verkehrsunternehmens:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_shortname
        '
        Me.txt_shortname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_shortname.Location = New System.Drawing.Point(198, 29)
        Me.txt_shortname.Name = "txt_shortname"
        Me.txt_shortname.Size = New System.Drawing.Size(620, 20)
        Me.txt_shortname.TabIndex = 3
        '
        'cmd_refresh
        '
        Me.cmd_refresh.Location = New System.Drawing.Point(198, 55)
        Me.cmd_refresh.Name = "cmd_refresh"
        Me.cmd_refresh.Size = New System.Drawing.Size(131, 23)
        Me.cmd_refresh.TabIndex = 4
        Me.cmd_refresh.Text = "Aktualisieren erzwingen"
        Me.cmd_refresh.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(827, 394)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Ziele"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmd_remove_target)
        Me.GroupBox1.Controls.Add(Me.cmd_add_target)
        Me.GroupBox1.Controls.Add(Me.lv_targets)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(821, 388)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ziele"
        '
        'cmd_remove_target
        '
        Me.cmd_remove_target.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_remove_target.Location = New System.Drawing.Point(718, 359)
        Me.cmd_remove_target.Name = "cmd_remove_target"
        Me.cmd_remove_target.Size = New System.Drawing.Size(102, 24)
        Me.cmd_remove_target.TabIndex = 4
        Me.cmd_remove_target.Text = "Ziel löschen"
        Me.cmd_remove_target.UseVisualStyleBackColor = True
        '
        'cmd_add_target
        '
        Me.cmd_add_target.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_add_target.Location = New System.Drawing.Point(718, 13)
        Me.cmd_add_target.Name = "cmd_add_target"
        Me.cmd_add_target.Size = New System.Drawing.Size(102, 24)
        Me.cmd_add_target.TabIndex = 3
        Me.cmd_add_target.Text = "Ziel hinzufügen"
        Me.cmd_add_target.UseVisualStyleBackColor = True
        '
        'lv_targets
        '
        Me.lv_targets.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_targets.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader19})
        Me.lv_targets.FullRowSelect = True
        Me.lv_targets.Location = New System.Drawing.Point(4, 13)
        Me.lv_targets.Name = "lv_targets"
        Me.lv_targets.Size = New System.Drawing.Size(709, 369)
        Me.lv_targets.TabIndex = 2
        Me.lv_targets.UseCompatibleStateImageBehavior = False
        Me.lv_targets.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Zielcode"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Zielanzeige intern"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Zielanzeige einzeilig"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Zielanzeige zweizeilig oben"
        Me.ColumnHeader4.Width = 140
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Zielanzeige zweizeilig unten"
        Me.ColumnHeader5.Width = 143
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "oben fett"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Linienziel"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(827, 394)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Haltestellen"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmd_remove_station)
        Me.GroupBox2.Controls.Add(Me.cmd_add_station)
        Me.GroupBox2.Controls.Add(Me.lv_stations)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(827, 394)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Haltestellen"
        '
        'cmd_remove_station
        '
        Me.cmd_remove_station.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_remove_station.Location = New System.Drawing.Point(726, 364)
        Me.cmd_remove_station.Name = "cmd_remove_station"
        Me.cmd_remove_station.Size = New System.Drawing.Size(102, 24)
        Me.cmd_remove_station.TabIndex = 4
        Me.cmd_remove_station.Text = "Hst. löschen"
        Me.cmd_remove_station.UseVisualStyleBackColor = True
        '
        'cmd_add_station
        '
        Me.cmd_add_station.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_add_station.Location = New System.Drawing.Point(726, 13)
        Me.cmd_add_station.Name = "cmd_add_station"
        Me.cmd_add_station.Size = New System.Drawing.Size(102, 24)
        Me.cmd_add_station.TabIndex = 3
        Me.cmd_add_station.Text = "Hst. hinzufügen"
        Me.cmd_add_station.UseVisualStyleBackColor = True
        '
        'lv_stations
        '
        Me.lv_stations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_stations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.lv_stations.FullRowSelect = True
        Me.lv_stations.Location = New System.Drawing.Point(4, 13)
        Me.lv_stations.Name = "lv_stations"
        Me.lv_stations.Size = New System.Drawing.Size(715, 375)
        Me.lv_stations.TabIndex = 2
        Me.lv_stations.UseCompatibleStateImageBehavior = False
        Me.lv_stations.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Gemeinde"
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Haltestelle"
        Me.ColumnHeader8.Width = 120
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "OMSI Intern"
        Me.ColumnHeader9.Width = 120
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Haupthaltestelle"
        Me.ColumnHeader12.Width = 120
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Tarifgebiet"
        Me.ColumnHeader13.Width = 105
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(827, 394)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Routen"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmd_remove_circulation)
        Me.GroupBox3.Controls.Add(Me.cmd_add_circulation)
        Me.GroupBox3.Controls.Add(Me.lv_circulations)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(827, 394)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Routen"
        '
        'cmd_remove_circulation
        '
        Me.cmd_remove_circulation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_remove_circulation.Location = New System.Drawing.Point(726, 364)
        Me.cmd_remove_circulation.Name = "cmd_remove_circulation"
        Me.cmd_remove_circulation.Size = New System.Drawing.Size(102, 24)
        Me.cmd_remove_circulation.TabIndex = 4
        Me.cmd_remove_circulation.Text = "Route löschen"
        Me.cmd_remove_circulation.UseVisualStyleBackColor = True
        '
        'cmd_add_circulation
        '
        Me.cmd_add_circulation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_add_circulation.Location = New System.Drawing.Point(726, 13)
        Me.cmd_add_circulation.Name = "cmd_add_circulation"
        Me.cmd_add_circulation.Size = New System.Drawing.Size(102, 24)
        Me.cmd_add_circulation.TabIndex = 3
        Me.cmd_add_circulation.Text = "Route hinzufügen"
        Me.cmd_add_circulation.UseVisualStyleBackColor = True
        '
        'lv_circulations
        '
        Me.lv_circulations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_circulations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27})
        Me.lv_circulations.FullRowSelect = True
        Me.lv_circulations.Location = New System.Drawing.Point(4, 13)
        Me.lv_circulations.Name = "lv_circulations"
        Me.lv_circulations.Size = New System.Drawing.Size(715, 375)
        Me.lv_circulations.TabIndex = 2
        Me.lv_circulations.UseCompatibleStateImageBehavior = False
        Me.lv_circulations.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Linie"
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Route"
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Weg"
        Me.ColumnHeader22.Width = 200
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Servicefahrt"
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Zielcode"
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "nächste Linie"
        Me.ColumnHeader25.Width = 80
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "... Route"
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "... Abfahrt"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(827, 394)
        Me.TabPage7.TabIndex = 4
        Me.TabPage7.Text = "Schicht"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmd_remove_dutyShip)
        Me.GroupBox4.Controls.Add(Me.cmd_add_dutyShip)
        Me.GroupBox4.Controls.Add(Me.lv_dutyShips)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(827, 394)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Schicht"
        '
        'cmd_remove_dutyShip
        '
        Me.cmd_remove_dutyShip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_remove_dutyShip.Location = New System.Drawing.Point(721, 364)
        Me.cmd_remove_dutyShip.Name = "cmd_remove_dutyShip"
        Me.cmd_remove_dutyShip.Size = New System.Drawing.Size(107, 24)
        Me.cmd_remove_dutyShip.TabIndex = 4
        Me.cmd_remove_dutyShip.Text = "Schicht löschen"
        Me.cmd_remove_dutyShip.UseVisualStyleBackColor = True
        '
        'cmd_add_dutyShip
        '
        Me.cmd_add_dutyShip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_add_dutyShip.Location = New System.Drawing.Point(721, 13)
        Me.cmd_add_dutyShip.Name = "cmd_add_dutyShip"
        Me.cmd_add_dutyShip.Size = New System.Drawing.Size(106, 24)
        Me.cmd_add_dutyShip.TabIndex = 3
        Me.cmd_add_dutyShip.Text = "Schicht hinzufügen"
        Me.cmd_add_dutyShip.UseVisualStyleBackColor = True
        '
        'lv_dutyShips
        '
        Me.lv_dutyShips.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_dutyShips.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader30, Me.ColumnHeader31})
        Me.lv_dutyShips.FullRowSelect = True
        Me.lv_dutyShips.Location = New System.Drawing.Point(4, 13)
        Me.lv_dutyShips.Name = "lv_dutyShips"
        Me.lv_dutyShips.Size = New System.Drawing.Size(715, 375)
        Me.lv_dutyShips.TabIndex = 2
        Me.lv_dutyShips.UseCompatibleStateImageBehavior = False
        Me.lv_dutyShips.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Schicht-ID"
        Me.ColumnHeader30.Width = 100
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Schichtaufgaben"
        Me.ColumnHeader31.Width = 200
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(827, 394)
        Me.TabPage8.TabIndex = 5
        Me.TabPage8.Text = "Tickets"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 211.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 249.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox7, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox5, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox6, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(827, 394)
        Me.TableLayoutPanel2.TabIndex = 8
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lv_cost)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(463, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(361, 388)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Preise"
        '
        'lv_cost
        '
        Me.lv_cost.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_cost.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader28, Me.ColumnHeader29})
        Me.lv_cost.FullRowSelect = True
        Me.lv_cost.Location = New System.Drawing.Point(4, 13)
        Me.lv_cost.Name = "lv_cost"
        Me.lv_cost.Size = New System.Drawing.Size(350, 369)
        Me.lv_cost.TabIndex = 2
        Me.lv_cost.UseCompatibleStateImageBehavior = False
        Me.lv_cost.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Preisstufe"
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Ticketart"
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Preis"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lv_paymentsteps)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(205, 388)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Preisstufen"
        '
        'lv_paymentsteps
        '
        Me.lv_paymentsteps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_paymentsteps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17})
        Me.lv_paymentsteps.FullRowSelect = True
        Me.lv_paymentsteps.Location = New System.Drawing.Point(4, 13)
        Me.lv_paymentsteps.Name = "lv_paymentsteps"
        Me.lv_paymentsteps.Size = New System.Drawing.Size(195, 369)
        Me.lv_paymentsteps.TabIndex = 2
        Me.lv_paymentsteps.UseCompatibleStateImageBehavior = False
        Me.lv_paymentsteps.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Start"
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Ziel"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Preisstufe"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmd_remove_ticket)
        Me.GroupBox6.Controls.Add(Me.lb_tickets)
        Me.GroupBox6.Controls.Add(Me.cmd_add_ticket)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(214, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(243, 388)
        Me.GroupBox6.TabIndex = 9
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Ticketarten"
        '
        'cmd_remove_ticket
        '
        Me.cmd_remove_ticket.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_remove_ticket.Location = New System.Drawing.Point(131, 364)
        Me.cmd_remove_ticket.Name = "cmd_remove_ticket"
        Me.cmd_remove_ticket.Size = New System.Drawing.Size(102, 24)
        Me.cmd_remove_ticket.TabIndex = 6
        Me.cmd_remove_ticket.Text = "Art löschen"
        Me.cmd_remove_ticket.UseVisualStyleBackColor = True
        '
        'lb_tickets
        '
        Me.lb_tickets.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_tickets.FormattingEnabled = True
        Me.lb_tickets.Location = New System.Drawing.Point(6, 12)
        Me.lb_tickets.Name = "lb_tickets"
        Me.lb_tickets.Size = New System.Drawing.Size(120, 329)
        Me.lb_tickets.TabIndex = 0
        '
        'cmd_add_ticket
        '
        Me.cmd_add_ticket.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_add_ticket.Location = New System.Drawing.Point(131, 13)
        Me.cmd_add_ticket.Name = "cmd_add_ticket"
        Me.cmd_add_ticket.Size = New System.Drawing.Size(102, 24)
        Me.cmd_add_ticket.TabIndex = 5
        Me.cmd_add_ticket.Text = "Art hinzufügen"
        Me.cmd_add_ticket.UseVisualStyleBackColor = True
        '
        'MenuStrip3
        '
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuErstellenToolStripMenuItem1, Me.LadenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.DatenImportierenToolStripMenuItem})
        Me.MenuStrip3.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.Size = New System.Drawing.Size(835, 24)
        Me.MenuStrip3.TabIndex = 5
        Me.MenuStrip3.Text = "MenuStrip3"
        '
        'NeuErstellenToolStripMenuItem1
        '
        Me.NeuErstellenToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OhneVorlageToolStripMenuItem, Me.AusHofDateiToolStripMenuItem1})
        Me.NeuErstellenToolStripMenuItem1.Name = "NeuErstellenToolStripMenuItem1"
        Me.NeuErstellenToolStripMenuItem1.Size = New System.Drawing.Size(88, 20)
        Me.NeuErstellenToolStripMenuItem1.Text = "Neu erstellen"
        '
        'OhneVorlageToolStripMenuItem
        '
        Me.OhneVorlageToolStripMenuItem.Name = "OhneVorlageToolStripMenuItem"
        Me.OhneVorlageToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.OhneVorlageToolStripMenuItem.Text = "ohne Vorlage"
        '
        'AusHofDateiToolStripMenuItem1
        '
        Me.AusHofDateiToolStripMenuItem1.Name = "AusHofDateiToolStripMenuItem1"
        Me.AusHofDateiToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.AusHofDateiToolStripMenuItem1.Text = "aus hof-Datei"
        '
        'LadenToolStripMenuItem
        '
        Me.LadenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AusRepositoryToolStripMenuItem, Me.AusDateiToolStripMenuItem})
        Me.LadenToolStripMenuItem.Name = "LadenToolStripMenuItem"
        Me.LadenToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.LadenToolStripMenuItem.Text = "Laden"
        '
        'AusRepositoryToolStripMenuItem
        '
        Me.AusRepositoryToolStripMenuItem.Name = "AusRepositoryToolStripMenuItem"
        Me.AusRepositoryToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.AusRepositoryToolStripMenuItem.Text = "Aus Repository"
        Me.AusRepositoryToolStripMenuItem.Visible = False
        '
        'AusDateiToolStripMenuItem
        '
        Me.AusDateiToolStripMenuItem.Name = "AusDateiToolStripMenuItem"
        Me.AusDateiToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.AusDateiToolStripMenuItem.Text = "Aus Datei"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImRepositoryToolStripMenuItem, Me.WoandersToolStripMenuItem})
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'ImRepositoryToolStripMenuItem
        '
        Me.ImRepositoryToolStripMenuItem.Name = "ImRepositoryToolStripMenuItem"
        Me.ImRepositoryToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ImRepositoryToolStripMenuItem.Text = "Im Repository"
        Me.ImRepositoryToolStripMenuItem.Visible = False
        '
        'WoandersToolStripMenuItem
        '
        Me.WoandersToolStripMenuItem.Name = "WoandersToolStripMenuItem"
        Me.WoandersToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.WoandersToolStripMenuItem.Text = "In Datei"
        Me.WoandersToolStripMenuItem.Visible = False
        '
        'DatenImportierenToolStripMenuItem
        '
        Me.DatenImportierenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TTPDatenToolStripMenuItem})
        Me.DatenImportierenToolStripMenuItem.Name = "DatenImportierenToolStripMenuItem"
        Me.DatenImportierenToolStripMenuItem.Size = New System.Drawing.Size(115, 20)
        Me.DatenImportierenToolStripMenuItem.Text = "Daten importieren"
        '
        'TTPDatenToolStripMenuItem
        '
        Me.TTPDatenToolStripMenuItem.Name = "TTPDatenToolStripMenuItem"
        Me.TTPDatenToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.TTPDatenToolStripMenuItem.Text = "TTP-Daten"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Controls.Add(Me.MenuStrip2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(841, 450)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Repository"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_repositoryname, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_repository_beschreibung, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_refresh_url, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 27)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(835, 420)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 26)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Repositoryname:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_repositoryname
        '
        Me.txt_repositoryname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_repositoryname.Location = New System.Drawing.Point(137, 3)
        Me.txt_repositoryname.Name = "txt_repositoryname"
        Me.txt_repositoryname.Size = New System.Drawing.Size(695, 20)
        Me.txt_repositoryname.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(3, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 46)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Repository-Beschreibung:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_repository_beschreibung
        '
        Me.txt_repository_beschreibung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_repository_beschreibung.Location = New System.Drawing.Point(137, 29)
        Me.txt_repository_beschreibung.Multiline = True
        Me.txt_repository_beschreibung.Name = "txt_repository_beschreibung"
        Me.txt_repository_beschreibung.Size = New System.Drawing.Size(695, 40)
        Me.txt_repository_beschreibung.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(3, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 26)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Aktualisierungs-URL:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_refresh_url
        '
        Me.txt_refresh_url.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_refresh_url.Location = New System.Drawing.Point(137, 75)
        Me.txt_refresh_url.Name = "txt_refresh_url"
        Me.txt_refresh_url.Size = New System.Drawing.Size(695, 20)
        Me.txt_refresh_url.TabIndex = 5
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuErstellenToolStripMenuItem, Me.LadenToolStripMenuItem2, Me.SpeichernToolStripMenuItem2})
        Me.MenuStrip2.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(835, 24)
        Me.MenuStrip2.TabIndex = 0
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'NeuErstellenToolStripMenuItem
        '
        Me.NeuErstellenToolStripMenuItem.Name = "NeuErstellenToolStripMenuItem"
        Me.NeuErstellenToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.NeuErstellenToolStripMenuItem.Text = "Neu erstellen"
        '
        'LadenToolStripMenuItem2
        '
        Me.LadenToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LokalesRepositoryToolStripMenuItem, Me.InternetToolStripMenuItem})
        Me.LadenToolStripMenuItem2.Name = "LadenToolStripMenuItem2"
        Me.LadenToolStripMenuItem2.Size = New System.Drawing.Size(51, 20)
        Me.LadenToolStripMenuItem2.Text = "Laden"
        '
        'LokalesRepositoryToolStripMenuItem
        '
        Me.LokalesRepositoryToolStripMenuItem.Name = "LokalesRepositoryToolStripMenuItem"
        Me.LokalesRepositoryToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.LokalesRepositoryToolStripMenuItem.Text = "Lokal"
        '
        'InternetToolStripMenuItem
        '
        Me.InternetToolStripMenuItem.Name = "InternetToolStripMenuItem"
        Me.InternetToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.InternetToolStripMenuItem.Text = "Internet"
        '
        'SpeichernToolStripMenuItem2
        '
        Me.SpeichernToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FürLokalToolStripMenuItem, Me.FürInternetToolStripMenuItem})
        Me.SpeichernToolStripMenuItem2.Name = "SpeichernToolStripMenuItem2"
        Me.SpeichernToolStripMenuItem2.Size = New System.Drawing.Size(71, 20)
        Me.SpeichernToolStripMenuItem2.Text = "Speichern"
        '
        'FürLokalToolStripMenuItem
        '
        Me.FürLokalToolStripMenuItem.Name = "FürLokalToolStripMenuItem"
        Me.FürLokalToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.FürLokalToolStripMenuItem.Text = "für Lokal"
        '
        'FürInternetToolStripMenuItem
        '
        Me.FürInternetToolStripMenuItem.Name = "FürInternetToolStripMenuItem"
        Me.FürInternetToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.FürInternetToolStripMenuItem.Text = "für Internet"
        '
        'po_load
        '
        Me.po_load.backColor = System.Drawing.Color.White
        Me.po_load.Description = "overlayDescription"
        Me.po_load.descriptionColor = System.Drawing.Color.Black
        Me.po_load.descriptionFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.po_load.frameColor = System.Drawing.Color.DarkGray
        Me.po_load.Owner = Me
        Me.po_load.titleColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.po_load.titleFont = New System.Drawing.Font("Tahoma", 10.0!)
        '
        'Hauptform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 476)
        Me.Controls.Add(Me.TabControl1)
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Name = "Hauptform"
        Me.Text = "ELROREX Drucker V1 - Bearbeiten"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents NeuErstellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LadenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LokalesRepositoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FürLokalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FürInternetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents MenuStrip3 As System.Windows.Forms.MenuStrip
    Friend WithEvents NeuErstellenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OhneVorlageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AusHofDateiToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_longname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_shortname As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_remove_target As System.Windows.Forms.Button
    Friend WithEvents cmd_add_target As System.Windows.Forms.Button
    Friend WithEvents lv_targets As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_remove_station As System.Windows.Forms.Button
    Friend WithEvents cmd_add_station As System.Windows.Forms.Button
    Friend WithEvents lv_stations As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_remove_circulation As System.Windows.Forms.Button
    Friend WithEvents cmd_add_circulation As System.Windows.Forms.Button
    Friend WithEvents lv_circulations As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_remove_dutyShip As System.Windows.Forms.Button
    Friend WithEvents cmd_add_dutyShip As System.Windows.Forms.Button
    Friend WithEvents lv_dutyShips As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents lv_cost As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lv_paymentsteps As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_remove_ticket As System.Windows.Forms.Button
    Friend WithEvents lb_tickets As System.Windows.Forms.ListBox
    Friend WithEvents cmd_add_ticket As System.Windows.Forms.Button
    Friend WithEvents cmd_refresh As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_repositoryname As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_repository_beschreibung As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_refresh_url As System.Windows.Forms.TextBox
    Friend WithEvents ImRepositoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WoandersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AusRepositoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents po_load As milaTro.Windows.Forms.progressOverlay
    Friend WithEvents AusDateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatenImportierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TTPDatenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
