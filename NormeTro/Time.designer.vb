<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Time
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
        Me.lbl_time = New MetroSuite.MetroLabel()
        Me.lbl_day_of_week = New MetroSuite.MetroLabel()
        Me.lbl_day = New MetroSuite.MetroLabel()
        Me.lbl_week = New MetroSuite.MetroLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lbl_time
        '
        Me.lbl_time.AutoSize = True
        Me.lbl_time.Font = New System.Drawing.Font("Segoe UI", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_time.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_time.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_time.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_time.Location = New System.Drawing.Point(3, 0)
        Me.lbl_time.Name = "lbl_time"
        Me.lbl_time.Size = New System.Drawing.Size(110, 50)
        Me.lbl_time.TabIndex = 0
        Me.lbl_time.Text = "00:00"
        Me.lbl_time.UseHoverMode = False
        '
        'lbl_day_of_week
        '
        Me.lbl_day_of_week.AutoSize = True
        Me.lbl_day_of_week.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_day_of_week.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_day_of_week.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_day_of_week.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_day_of_week.Location = New System.Drawing.Point(119, 9)
        Me.lbl_day_of_week.Name = "lbl_day_of_week"
        Me.lbl_day_of_week.Size = New System.Drawing.Size(54, 17)
        Me.lbl_day_of_week.TabIndex = 1
        Me.lbl_day_of_week.Text = "Montag"
        Me.lbl_day_of_week.UseHoverMode = False
        '
        'lbl_day
        '
        Me.lbl_day.AutoSize = True
        Me.lbl_day.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_day.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_day.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_day.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_day.Location = New System.Drawing.Point(119, 26)
        Me.lbl_day.Name = "lbl_day"
        Me.lbl_day.Size = New System.Drawing.Size(67, 17)
        Me.lbl_day.TabIndex = 2
        Me.lbl_day.Text = "01. Januar"
        Me.lbl_day.UseHoverMode = False
        '
        'lbl_week
        '
        Me.lbl_week.AutoSize = True
        Me.lbl_week.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_week.ForeColor = System.Drawing.Color.Silver
        Me.lbl_week.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_week.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_week.Location = New System.Drawing.Point(119, 43)
        Me.lbl_week.Name = "lbl_week"
        Me.lbl_week.Size = New System.Drawing.Size(46, 17)
        Me.lbl_week.TabIndex = 3
        Me.lbl_week.Text = "KW 01"
        Me.lbl_week.UseHoverMode = False
        '
        'Timer1
        '
        '
        'Time
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.lbl_week)
        Me.Controls.Add(Me.lbl_day)
        Me.Controls.Add(Me.lbl_day_of_week)
        Me.Controls.Add(Me.lbl_time)
        Me.Name = "Time"
        Me.Size = New System.Drawing.Size(239, 69)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_time As MetroSuite.MetroLabel
    Friend WithEvents lbl_day_of_week As MetroSuite.MetroLabel
    Friend WithEvents lbl_day As MetroSuite.MetroLabel
    Friend WithEvents lbl_week As MetroSuite.MetroLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
