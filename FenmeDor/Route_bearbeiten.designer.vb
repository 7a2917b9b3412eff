<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Route_bearbeiten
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmd_abort = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmd_speichern = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txt_circ = New System.Windows.Forms.TextBox()
        Me.txt_line = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_visibleline = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lv_stops = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_city = New System.Windows.Forms.ComboBox()
        Me.cmb_stations = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nud_time_distance = New System.Windows.Forms.NumericUpDown()
        Me.txt_busstieg = New System.Windows.Forms.TextBox()
        Me.cmd_add_station = New System.Windows.Forms.Button()
        Me.cmd_remove_station = New System.Windows.Forms.Button()
        Me.cmd_higher = New System.Windows.Forms.Button()
        Me.cmd_lower = New System.Windows.Forms.Button()
        Me.cb_service_drive = New System.Windows.Forms.CheckBox()
        Me.comb_destination = New System.Windows.Forms.ComboBox()
        Me.comb_next_drive = New System.Windows.Forms.ComboBox()
        Me.nud_departure_difference = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.nud_time_distance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_departure_difference, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_abort, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmd_speichern, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_service_drive, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.comb_destination, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.comb_next_drive, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.nud_departure_difference, 1, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1074, 688)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(4, 612)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 36)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Abfahrt nach ... min:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_abort
        '
        Me.cmd_abort.AutoSize = True
        Me.cmd_abort.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_abort.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_abort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_abort.Location = New System.Drawing.Point(4, 653)
        Me.cmd_abort.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmd_abort.Name = "cmd_abort"
        Me.cmd_abort.Size = New System.Drawing.Size(150, 30)
        Me.cmd_abort.TabIndex = 12
        Me.cmd_abort.Text = "Abbrechen"
        Me.cmd_abort.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(4, 574)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 38)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "nächste Fahrt:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(4, 536)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 38)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Ziel:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(4, 46)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 456)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Weg:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(4, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 46)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Linie / Route:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_speichern
        '
        Me.cmd_speichern.AutoSize = True
        Me.cmd_speichern.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_speichern.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_speichern.Location = New System.Drawing.Point(162, 653)
        Me.cmd_speichern.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmd_speichern.Name = "cmd_speichern"
        Me.cmd_speichern.Size = New System.Drawing.Size(908, 30)
        Me.cmd_speichern.TabIndex = 11
        Me.cmd_speichern.Text = "Speichern"
        Me.cmd_speichern.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txt_circ, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_line, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_visibleline, 5, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(162, 5)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(710, 36)
        Me.TableLayoutPanel2.TabIndex = 13
        '
        'txt_circ
        '
        Me.txt_circ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_circ.Location = New System.Drawing.Point(142, 5)
        Me.txt_circ.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_circ.Name = "txt_circ"
        Me.txt_circ.Size = New System.Drawing.Size(109, 26)
        Me.txt_circ.TabIndex = 6
        '
        'txt_line
        '
        Me.txt_line.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_line.Location = New System.Drawing.Point(4, 5)
        Me.txt_line.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_line.Name = "txt_line"
        Me.txt_line.Size = New System.Drawing.Size(109, 26)
        Me.txt_line.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(121, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 36)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "/"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(493, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 36)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "sichtb. Linie:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_visibleline
        '
        Me.txt_visibleline.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_visibleline.Location = New System.Drawing.Point(597, 5)
        Me.txt_visibleline.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_visibleline.Name = "txt_visibleline"
        Me.txt_visibleline.Size = New System.Drawing.Size(109, 26)
        Me.txt_visibleline.TabIndex = 8
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.lv_stops, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(162, 51)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(908, 446)
        Me.TableLayoutPanel3.TabIndex = 14
        '
        'lv_stops
        '
        Me.lv_stops.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lv_stops.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv_stops.FullRowSelect = True
        Me.lv_stops.Location = New System.Drawing.Point(4, 5)
        Me.lv_stops.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lv_stops.Name = "lv_stops"
        Me.lv_stops.Size = New System.Drawing.Size(516, 436)
        Me.lv_stops.TabIndex = 0
        Me.lv_stops.UseCompatibleStateImageBehavior = False
        Me.lv_stops.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Stadt"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Haltestelle"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Zeit"
        Me.ColumnHeader3.Width = 40
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Busstieg"
        Me.ColumnHeader4.Width = 55
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox1, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.cmd_add_station, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cmd_remove_station, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.cmd_higher, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.cmd_lower, 0, 3)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(528, 5)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 5
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(376, 436)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 102)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(368, 155)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Haltestelle(n) bearbeiten"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cmb_city, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cmb_stations, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label10, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.nud_time_distance, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.txt_busstieg, 1, 3)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(4, 24)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 5
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(360, 126)
        Me.TableLayoutPanel5.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(4, 76)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 36)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Zeitabstand:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(4, 38)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 38)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Haltestelle:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(4, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 38)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Gemeinde:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_city
        '
        Me.cmb_city.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmb_city.FormattingEnabled = True
        Me.cmb_city.Location = New System.Drawing.Point(110, 5)
        Me.cmb_city.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmb_city.Name = "cmb_city"
        Me.cmb_city.Size = New System.Drawing.Size(246, 28)
        Me.cmb_city.TabIndex = 13
        '
        'cmb_stations
        '
        Me.cmb_stations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmb_stations.FormattingEnabled = True
        Me.cmb_stations.Location = New System.Drawing.Point(110, 43)
        Me.cmb_stations.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmb_stations.Name = "cmb_stations"
        Me.cmb_stations.Size = New System.Drawing.Size(246, 28)
        Me.cmb_stations.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(4, 112)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 36)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Busstieg:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nud_time_distance
        '
        Me.nud_time_distance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nud_time_distance.Location = New System.Drawing.Point(110, 81)
        Me.nud_time_distance.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.nud_time_distance.Name = "nud_time_distance"
        Me.nud_time_distance.Size = New System.Drawing.Size(246, 26)
        Me.nud_time_distance.TabIndex = 17
        '
        'txt_busstieg
        '
        Me.txt_busstieg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_busstieg.Location = New System.Drawing.Point(110, 117)
        Me.txt_busstieg.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_busstieg.Name = "txt_busstieg"
        Me.txt_busstieg.Size = New System.Drawing.Size(246, 26)
        Me.txt_busstieg.TabIndex = 18
        '
        'cmd_add_station
        '
        Me.cmd_add_station.AutoSize = True
        Me.cmd_add_station.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_add_station.Location = New System.Drawing.Point(4, 5)
        Me.cmd_add_station.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmd_add_station.Name = "cmd_add_station"
        Me.cmd_add_station.Size = New System.Drawing.Size(368, 46)
        Me.cmd_add_station.TabIndex = 0
        Me.cmd_add_station.Text = "Haltestelle hinzufügen"
        Me.cmd_add_station.UseVisualStyleBackColor = True
        '
        'cmd_remove_station
        '
        Me.cmd_remove_station.AutoSize = True
        Me.cmd_remove_station.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_remove_station.Location = New System.Drawing.Point(4, 385)
        Me.cmd_remove_station.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmd_remove_station.Name = "cmd_remove_station"
        Me.cmd_remove_station.Size = New System.Drawing.Size(368, 46)
        Me.cmd_remove_station.TabIndex = 1
        Me.cmd_remove_station.Text = "Haltestelle löschen"
        Me.cmd_remove_station.UseVisualStyleBackColor = True
        '
        'cmd_higher
        '
        Me.cmd_higher.Location = New System.Drawing.Point(4, 61)
        Me.cmd_higher.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmd_higher.Name = "cmd_higher"
        Me.cmd_higher.Size = New System.Drawing.Size(40, 31)
        Me.cmd_higher.TabIndex = 2
        Me.cmd_higher.Text = "/\"
        Me.cmd_higher.UseVisualStyleBackColor = True
        '
        'cmd_lower
        '
        Me.cmd_lower.Location = New System.Drawing.Point(4, 344)
        Me.cmd_lower.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmd_lower.Name = "cmd_lower"
        Me.cmd_lower.Size = New System.Drawing.Size(40, 31)
        Me.cmd_lower.TabIndex = 3
        Me.cmd_lower.Text = "\/"
        Me.cmd_lower.UseVisualStyleBackColor = True
        '
        'cb_service_drive
        '
        Me.cb_service_drive.AutoSize = True
        Me.cb_service_drive.Location = New System.Drawing.Point(162, 507)
        Me.cb_service_drive.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_service_drive.Name = "cb_service_drive"
        Me.cb_service_drive.Size = New System.Drawing.Size(113, 24)
        Me.cb_service_drive.TabIndex = 10
        Me.cb_service_drive.Text = "Servicefahrt"
        Me.cb_service_drive.UseVisualStyleBackColor = True
        '
        'comb_destination
        '
        Me.comb_destination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comb_destination.FormattingEnabled = True
        Me.comb_destination.Location = New System.Drawing.Point(162, 541)
        Me.comb_destination.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.comb_destination.Name = "comb_destination"
        Me.comb_destination.Size = New System.Drawing.Size(908, 28)
        Me.comb_destination.TabIndex = 15
        '
        'comb_next_drive
        '
        Me.comb_next_drive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comb_next_drive.FormattingEnabled = True
        Me.comb_next_drive.Location = New System.Drawing.Point(162, 579)
        Me.comb_next_drive.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.comb_next_drive.Name = "comb_next_drive"
        Me.comb_next_drive.Size = New System.Drawing.Size(908, 28)
        Me.comb_next_drive.TabIndex = 16
        '
        'nud_departure_difference
        '
        Me.nud_departure_difference.Location = New System.Drawing.Point(162, 617)
        Me.nud_departure_difference.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.nud_departure_difference.Name = "nud_departure_difference"
        Me.nud_departure_difference.Size = New System.Drawing.Size(180, 26)
        Me.nud_departure_difference.TabIndex = 17
        '
        'Route_bearbeiten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1074, 688)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(1090, 727)
        Me.Name = "Route_bearbeiten"
        Me.Text = "Route_bearbeiten"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.nud_time_distance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_departure_difference, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmd_abort As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cb_service_drive As System.Windows.Forms.CheckBox
    Friend WithEvents cmd_speichern As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txt_circ As System.Windows.Forms.TextBox
    Friend WithEvents txt_line As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lv_stops As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmd_add_station As System.Windows.Forms.Button
    Friend WithEvents cmd_remove_station As System.Windows.Forms.Button
    Friend WithEvents cmd_higher As System.Windows.Forms.Button
    Friend WithEvents cmd_lower As System.Windows.Forms.Button
    Friend WithEvents comb_destination As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comb_next_drive As System.Windows.Forms.ComboBox
    Friend WithEvents nud_departure_difference As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmb_city As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_stations As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nud_time_distance As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt_busstieg As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_visibleline As System.Windows.Forms.TextBox
End Class
