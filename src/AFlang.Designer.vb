<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFlang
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AFlang))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LangSelect = New System.Windows.Forms.ComboBox()
        Me.LBlang = New System.Windows.Forms.Label()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LangSelect)
        Me.Panel1.Controls.Add(Me.LBlang)
        Me.Panel1.Controls.Add(Me.BNcancel)
        Me.Panel1.Controls.Add(Me.OkButton)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 96)
        Me.Panel1.TabIndex = 5
        '
        'LangSelect
        '
        Me.LangSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LangSelect.FormattingEnabled = True
        Me.LangSelect.Items.AddRange(New Object() {"中文", "英文"})
        Me.LangSelect.Location = New System.Drawing.Point(126, 22)
        Me.LangSelect.Name = "LangSelect"
        Me.LangSelect.Size = New System.Drawing.Size(108, 20)
        Me.LangSelect.TabIndex = 0
        '
        'LBlang
        '
        Me.LBlang.Location = New System.Drawing.Point(8, 22)
        Me.LBlang.Name = "LBlang"
        Me.LBlang.Size = New System.Drawing.Size(112, 18)
        Me.LBlang.TabIndex = 2
        Me.LBlang.Tag = ""
        Me.LBlang.Text = "语言模式"
        Me.LBlang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BNcancel
        '
        Me.BNcancel.Location = New System.Drawing.Point(168, 62)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(66, 24)
        Me.BNcancel.TabIndex = 2
        Me.BNcancel.Text = "取消"
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(77, 62)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(66, 24)
        Me.OkButton.TabIndex = 1
        Me.OkButton.Text = "确定"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'AFlang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 96)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AFlang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AFlang"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents LangSelect As ComboBox
    Friend WithEvents LBlang As Label
    Friend WithEvents BNcancel As Button
    Friend WithEvents OkButton As Button
End Class
