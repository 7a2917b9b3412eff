<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.pan_main = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'pan_main
        '
        Me.pan_main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_main.Location = New System.Drawing.Point(0, 0)
        Me.pan_main.Name = "pan_main"
        Me.pan_main.Size = New System.Drawing.Size(1216, 641)
        Me.pan_main.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1216, 641)
        Me.Controls.Add(Me.pan_main)
        Me.Name = "Form1"
        Me.Text = "ELROREX Drucker - Trapeze-Design"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pan_main As System.Windows.Forms.Panel

End Class
