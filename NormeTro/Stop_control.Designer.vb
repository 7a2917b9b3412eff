<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stop_control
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
        Me.lbl_stop = New System.Windows.Forms.Label()
        Me.lbl_time = New System.Windows.Forms.Label()
        Me.lbl_menu = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_stop
        '
        Me.lbl_stop.AutoEllipsis = True
        Me.lbl_stop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_stop.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_stop.ForeColor = System.Drawing.Color.White
        Me.lbl_stop.Location = New System.Drawing.Point(0, 0)
        Me.lbl_stop.Name = "lbl_stop"
        Me.lbl_stop.Size = New System.Drawing.Size(454, 30)
        Me.lbl_stop.TabIndex = 0
        Me.lbl_stop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_stop.UseMnemonic = False
        '
        'lbl_time
        '
        Me.lbl_time.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbl_time.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_time.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_time.Location = New System.Drawing.Point(454, 0)
        Me.lbl_time.Name = "lbl_time"
        Me.lbl_time.Size = New System.Drawing.Size(90, 30)
        Me.lbl_time.TabIndex = 1
        Me.lbl_time.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_menu
        '
        Me.lbl_menu.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_menu.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_menu.ForeColor = System.Drawing.Color.Silver
        Me.lbl_menu.Location = New System.Drawing.Point(0, 30)
        Me.lbl_menu.Name = "lbl_menu"
        Me.lbl_menu.Size = New System.Drawing.Size(544, 24)
        Me.lbl_menu.TabIndex = 2
        Me.lbl_menu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_menu.Visible = False
        '
        'Stop_control
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.lbl_stop)
        Me.Controls.Add(Me.lbl_time)
        Me.Controls.Add(Me.lbl_menu)
        Me.Name = "Stop_control"
        Me.Size = New System.Drawing.Size(544, 30)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_stop As System.Windows.Forms.Label
    Friend WithEvents lbl_time As System.Windows.Forms.Label
    Friend WithEvents lbl_menu As System.Windows.Forms.Label

End Class
