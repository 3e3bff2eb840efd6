<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFcom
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AFcom))
        Me.LBcomlist = New System.Windows.Forms.Label()
        Me.COMSelect = New System.Windows.Forms.ComboBox()
        Me.BNok = New System.Windows.Forms.Button()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LBcomlist
        '
        Me.LBcomlist.Location = New System.Drawing.Point(12, 35)
        Me.LBcomlist.Name = "LBcomlist"
        Me.LBcomlist.Size = New System.Drawing.Size(79, 18)
        Me.LBcomlist.TabIndex = 3
        Me.LBcomlist.Text = "Port:"
        Me.LBcomlist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'COMSelect
        '
        Me.COMSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COMSelect.FormattingEnabled = True
        Me.COMSelect.Items.AddRange(New Object() {"English", "中文(Chinese)"})
        Me.COMSelect.Location = New System.Drawing.Point(97, 35)
        Me.COMSelect.Name = "COMSelect"
        Me.COMSelect.Size = New System.Drawing.Size(108, 20)
        Me.COMSelect.TabIndex = 4
        '
        'BNok
        '
        Me.BNok.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BNok.Location = New System.Drawing.Point(55, 76)
        Me.BNok.Name = "BNok"
        Me.BNok.Size = New System.Drawing.Size(66, 24)
        Me.BNok.TabIndex = 5
        Me.BNok.Text = "&OK"
        Me.BNok.UseVisualStyleBackColor = True
        '
        'BNcancel
        '
        Me.BNcancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNcancel.Location = New System.Drawing.Point(139, 76)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(66, 24)
        Me.BNcancel.TabIndex = 6
        Me.BNcancel.Text = "&Cancel"
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'AFcom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(225, 119)
        Me.Controls.Add(Me.BNcancel)
        Me.Controls.Add(Me.BNok)
        Me.Controls.Add(Me.COMSelect)
        Me.Controls.Add(Me.LBcomlist)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AFcom"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Communcation Port"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LBcomlist As Label
    Friend WithEvents COMSelect As ComboBox
    Friend WithEvents BNok As Button
    Friend WithEvents BNcancel As Button
End Class
