<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFTone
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
        Me.ToneFF1 = New System.Windows.Forms.Label()
        Me.ToneFF2 = New System.Windows.Forms.Label()
        Me.ToneFF3 = New System.Windows.Forms.Label()
        Me.CodeSync = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ToneFF1
        '
        Me.ToneFF1.Location = New System.Drawing.Point(20, 20)
        Me.ToneFF1.Size = New System.Drawing.Size(200, 18)
        Me.ToneFF1.TabIndex = 0
        Me.ToneFF1.Text = "ToneFF1"
        Me.ToneFF1.Name = "ToneFF1"
        '
        'ToneFF2
        '
        Me.ToneFF2.Location = New System.Drawing.Point(20, 48)
        Me.ToneFF2.Size = New System.Drawing.Size(200, 18)
        Me.ToneFF2.TabIndex = 1
        Me.ToneFF2.Text = "ToneFF2"
        Me.ToneFF2.Name = "ToneFF2"
        '
        'ToneFF3
        '
        Me.ToneFF3.Location = New System.Drawing.Point(20, 76)
        Me.ToneFF3.Size = New System.Drawing.Size(200, 18)
        Me.ToneFF3.TabIndex = 2
        Me.ToneFF3.Text = "ToneFF3"
        Me.ToneFF3.Name = "ToneFF3"
        '
        'CodeSync
        '
        Me.CodeSync.Location = New System.Drawing.Point(20, 104)
        Me.CodeSync.Size = New System.Drawing.Size(200, 18)
        Me.CodeSync.TabIndex = 3
        Me.CodeSync.Text = "CodeSync"
        Me.CodeSync.Name = "CodeSync"
        '
        'AFTone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 140)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "QT/DQT"
        Me.Controls.Add(Me.CodeSync)
        Me.Controls.Add(Me.ToneFF3)
        Me.Controls.Add(Me.ToneFF2)
        Me.Controls.Add(Me.ToneFF1)
        Me.Name = "AFTone"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToneFF1 As Label
    Friend WithEvents ToneFF2 As Label
    Friend WithEvents ToneFF3 As Label
    Friend WithEvents CodeSync As Label
End Class
