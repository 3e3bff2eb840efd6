<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFMsg
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AFMsg))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelMSG3 = New System.Windows.Forms.Panel()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.NoButton = New System.Windows.Forms.Button()
        Me.BNyes = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RetryButton = New System.Windows.Forms.Button()
        Me.BNcancel4 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelMSG3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(541, 76)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMSG3
        '
        Me.PanelMSG3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelMSG3.Controls.Add(Me.BNcancel)
        Me.PanelMSG3.Location = New System.Drawing.Point(23, 313)
        Me.PanelMSG3.Name = "PanelMSG3"
        Me.PanelMSG3.Size = New System.Drawing.Size(261, 39)
        Me.PanelMSG3.TabIndex = 17
        '
        'BNcancel
        '
        Me.BNcancel.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNcancel.Location = New System.Drawing.Point(182, 5)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(66, 26)
        Me.BNcancel.TabIndex = 14
        Me.BNcancel.Text = "Cancel"
        Me.BNcancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'NoButton
        '
        Me.NoButton.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoButton.Location = New System.Drawing.Point(228, 279)
        Me.NoButton.Name = "NoButton"
        Me.NoButton.Size = New System.Drawing.Size(88, 26)
        Me.NoButton.TabIndex = 2
        Me.NoButton.Text = "&No"
        Me.NoButton.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NoButton.UseVisualStyleBackColor = True
        '
        'BNyes
        '
        Me.BNyes.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNyes.Location = New System.Drawing.Point(121, 279)
        Me.BNyes.Name = "BNyes"
        Me.BNyes.Size = New System.Drawing.Size(88, 26)
        Me.BNyes.TabIndex = 1
        Me.BNyes.Text = "&Yes"
        Me.BNyes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BNyes.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(161, 244)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 29)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RetryButton
        '
        Me.RetryButton.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetryButton.Location = New System.Drawing.Point(121, 209)
        Me.RetryButton.Name = "RetryButton"
        Me.RetryButton.Size = New System.Drawing.Size(88, 29)
        Me.RetryButton.TabIndex = 15
        Me.RetryButton.Text = "Retry"
        Me.RetryButton.UseVisualStyleBackColor = True
        '
        'BNcancel4
        '
        Me.BNcancel4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNcancel4.Location = New System.Drawing.Point(228, 209)
        Me.BNcancel4.Name = "BNcancel4"
        Me.BNcancel4.Size = New System.Drawing.Size(88, 29)
        Me.BNcancel4.TabIndex = 100
        Me.BNcancel4.Text = "Cancel"
        Me.BNcancel4.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(54, 50)
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'AFMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(369, 411)
        Me.Controls.Add(Me.BNyes)
        Me.Controls.Add(Me.NoButton)
        Me.Controls.Add(Me.BNcancel4)
        Me.Controls.Add(Me.RetryButton)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PanelMSG3)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AFMsg"
        Me.Text = "AFMsg"
        Me.PanelMSG3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelMSG3 As System.Windows.Forms.Panel
    Friend WithEvents BNyes As System.Windows.Forms.Button
    Friend WithEvents BNcancel As System.Windows.Forms.Button
    Friend WithEvents NoButton As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RetryButton As System.Windows.Forms.Button
    Friend WithEvents BNcancel4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
