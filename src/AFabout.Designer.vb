<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFabout
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.Location = New System.Drawing.Point(20, 20)
        Me.LB1.Size = New System.Drawing.Size(320, 18)
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "LB1"
        Me.LB1.Name = "LB1"
        '
        'LB2
        '
        Me.LB2.Location = New System.Drawing.Point(20, 46)
        Me.LB2.Size = New System.Drawing.Size(320, 18)
        Me.LB2.TabIndex = 1
        Me.LB2.Text = "LB2"
        Me.LB2.Name = "LB2"
        '
        'LB3
        '
        Me.LB3.Location = New System.Drawing.Point(20, 72)
        Me.LB3.Size = New System.Drawing.Size(320, 18)
        Me.LB3.TabIndex = 2
        Me.LB3.Text = "LB3"
        Me.LB3.Name = "LB3"
        '
        'LB4
        '
        Me.LB4.Location = New System.Drawing.Point(20, 98)
        Me.LB4.Size = New System.Drawing.Size(320, 18)
        Me.LB4.TabIndex = 3
        Me.LB4.Text = "LB4"
        Me.LB4.Name = "LB4"
        '
        'LB6
        '
        Me.LB6.Location = New System.Drawing.Point(20, 124)
        Me.LB6.Size = New System.Drawing.Size(320, 18)
        Me.LB6.TabIndex = 4
        Me.LB6.Text = "LB6"
        Me.LB6.Name = "LB6"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(20, 156)
        Me.TextBox1.Multiline = True
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(320, 70)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Name = "TextBox1"
        '
        'AFabout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 246)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Name = "AFabout"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LB1 As Label
    Friend WithEvents LB2 As Label
    Friend WithEvents LB3 As Label
    Friend WithEvents LB4 As Label
    Friend WithEvents LB6 As Label
    Friend WithEvents TextBox1 As TextBox
End Class
