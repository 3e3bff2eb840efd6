<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AFdebug
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.RunInformationLB = New System.Windows.Forms.ListBox()
        Me.BNclear = New System.Windows.Forms.Button()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFile = New System.Windows.Forms.CheckBox()
        Me.BNctcToD0D1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'RunInformationLB
        '
        Me.RunInformationLB.FormattingEnabled = True
        Me.RunInformationLB.HorizontalScrollbar = True
        Me.RunInformationLB.ItemHeight = 12
        Me.RunInformationLB.Location = New System.Drawing.Point(22, 50)
        Me.RunInformationLB.Name = "RunInformationLB"
        Me.RunInformationLB.Size = New System.Drawing.Size(583, 364)
        Me.RunInformationLB.TabIndex = 0
        '
        'BNclear
        '
        Me.BNclear.Location = New System.Drawing.Point(22, 20)
        Me.BNclear.Name = "BNclear"
        Me.BNclear.Size = New System.Drawing.Size(55, 24)
        Me.BNclear.TabIndex = 1
        Me.BNclear.Text = "Clear"
        Me.BNclear.UseVisualStyleBackColor = True
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 428)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(624, 22)
        Me.StatusStrip.TabIndex = 8
        Me.StatusStrip.Text = "StatusStrip"
        '
        'Status
        '
        Me.Status.AutoSize = False
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(500, 17)
        Me.Status.Text = "状态"
        Me.Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SaveFile
        '
        Me.SaveFile.AutoSize = True
        Me.SaveFile.Location = New System.Drawing.Point(96, 28)
        Me.SaveFile.Name = "SaveFile"
        Me.SaveFile.Size = New System.Drawing.Size(78, 16)
        Me.SaveFile.TabIndex = 9
        Me.SaveFile.Text = "CheckBox1"
        Me.SaveFile.UseVisualStyleBackColor = True
        '
        'BNctcToD0D1
        '
        Me.BNctcToD0D1.Location = New System.Drawing.Point(353, 19)
        Me.BNctcToD0D1.Name = "BNctcToD0D1"
        Me.BNctcToD0D1.Size = New System.Drawing.Size(84, 24)
        Me.BNctcToD0D1.TabIndex = 10
        Me.BNctcToD0D1.Text = "CTCSS DOD1"
        Me.BNctcToD0D1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(455, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 24)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "DOD1 Index"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(204, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Label1"
        '
        'AFdebug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 450)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BNctcToD0D1)
        Me.Controls.Add(Me.SaveFile)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.BNclear)
        Me.Controls.Add(Me.RunInformationLB)
        Me.Location = New System.Drawing.Point(1000, 400)
        Me.Name = "AFdebug"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "AFdebug"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RunInformationLB As ListBox
    Friend WithEvents BNclear As Button
    Friend WithEvents StatusStrip As StatusStrip
    Friend WithEvents Status As ToolStripStatusLabel
    Friend WithEvents SaveFile As CheckBox
    Friend WithEvents BNctcToD0D1 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
End Class
