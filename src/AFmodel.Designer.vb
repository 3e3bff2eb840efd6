<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFmodel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AFmodel))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CBfreq = New System.Windows.Forms.ComboBox()
        Me.CBmodel = New System.Windows.Forms.ComboBox()
        Me.LBFreq = New System.Windows.Forms.Label()
        Me.LBmodel = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BNcancel)
        Me.Panel1.Controls.Add(Me.OkButton)
        Me.Panel1.Controls.Add(Me.CBfreq)
        Me.Panel1.Controls.Add(Me.CBmodel)
        Me.Panel1.Controls.Add(Me.LBFreq)
        Me.Panel1.Controls.Add(Me.LBmodel)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(233, 145)
        Me.Panel1.TabIndex = 9
        '
        'BNcancel
        '
        Me.BNcancel.Location = New System.Drawing.Point(144, 106)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(70, 27)
        Me.BNcancel.TabIndex = 7
        Me.BNcancel.Text = "取消(&C)"
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(58, 106)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(70, 27)
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "确定(&O)"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CBfreq
        '
        Me.CBfreq.FormattingEnabled = True
        Me.CBfreq.Location = New System.Drawing.Point(100, 61)
        Me.CBfreq.Name = "CBfreq"
        Me.CBfreq.Size = New System.Drawing.Size(122, 20)
        Me.CBfreq.TabIndex = 5
        '
        'CBmodel
        '
        Me.CBmodel.FormattingEnabled = True
        Me.CBmodel.Items.AddRange(New Object() {"BF-480(UHF)", "BF-480(VHF)"})
        Me.CBmodel.Location = New System.Drawing.Point(100, 22)
        Me.CBmodel.Name = "CBmodel"
        Me.CBmodel.Size = New System.Drawing.Size(122, 20)
        Me.CBmodel.TabIndex = 4
        '
        'LBFreq
        '
        Me.LBFreq.Font = New System.Drawing.Font("新宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBFreq.Location = New System.Drawing.Point(12, 62)
        Me.LBFreq.Name = "LBFreq"
        Me.LBFreq.Size = New System.Drawing.Size(85, 19)
        Me.LBFreq.TabIndex = 3
        Me.LBFreq.Text = "频段:"
        Me.LBFreq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBmodel
        '
        Me.LBmodel.Font = New System.Drawing.Font("新宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBmodel.Location = New System.Drawing.Point(12, 23)
        Me.LBmodel.Name = "LBmodel"
        Me.LBmodel.Size = New System.Drawing.Size(85, 19)
        Me.LBmodel.TabIndex = 2
        Me.LBmodel.Text = "机型:"
        Me.LBmodel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AFmodel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(239, 151)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "AFmodel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "机型选择"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents BNcancel As Button
    Friend WithEvents OkButton As Button
    Friend WithEvents CBfreq As ComboBox
    Friend WithEvents CBmodel As ComboBox
    Friend WithEvents LBFreq As Label
    Friend WithEvents LBmodel As Label
End Class
