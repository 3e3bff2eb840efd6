<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReadWriteForm
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows 窗體設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows 窗體設計工具所需的程序
    '可以使用 Windows 窗體設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BNok = New System.Windows.Forms.Button()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.PG = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'BNok
        '
        Me.BNok.Location = New System.Drawing.Point(133, 63)
        Me.BNok.Name = "BNok"
        Me.BNok.Size = New System.Drawing.Size(66, 24)
        Me.BNok.TabIndex = 1
        Me.BNok.Text = "确定"
        Me.BNok.UseVisualStyleBackColor = True
        '
        'BNcancel
        '
        Me.BNcancel.Location = New System.Drawing.Point(220, 63)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(66, 24)
        Me.BNcancel.TabIndex = 2
        Me.BNcancel.Text = "取消"
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'PG
        '
        Me.PG.Location = New System.Drawing.Point(9, 22)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(276, 25)
        Me.PG.TabIndex = 3
        '
        'ReadWriteForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(297, 99)
        Me.Controls.Add(Me.PG)
        Me.Controls.Add(Me.BNcancel)
        Me.Controls.Add(Me.BNok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "ReadWriteForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form2"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BNok As Button
    Friend WithEvents BNcancel As Button
    Friend WithEvents PG As ProgressBar
End Class
