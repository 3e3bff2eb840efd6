<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFCHedit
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AFCHedit))
        Me.LBCHNO = New System.Windows.Forms.Label()
        Me.UPCHno = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CBTXpower = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBwn = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBencode = New System.Windows.Forms.ComboBox()
        Me.CBdecode = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBTXfreq = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panelcheck = New System.Windows.Forms.Panel()
        Me.CKbusylockout = New System.Windows.Forms.CheckBox()
        Me.CKbeatshift = New System.Windows.Forms.CheckBox()
        Me.CKscanadd = New System.Windows.Forms.CheckBox()
        Me.TBRXfreq = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BNcancel = New System.Windows.Forms.Button()
        CType(Me.UPCHno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panelcheck.SuspendLayout()
        Me.SuspendLayout()
        '
        'LBCHNO
        '
        Me.LBCHNO.Location = New System.Drawing.Point(42, 27)
        Me.LBCHNO.Name = "LBCHNO"
        Me.LBCHNO.Size = New System.Drawing.Size(79, 18)
        Me.LBCHNO.TabIndex = 4
        Me.LBCHNO.Text = "Channel No."
        Me.LBCHNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UPCHno
        '
        Me.UPCHno.Location = New System.Drawing.Point(125, 28)
        Me.UPCHno.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.UPCHno.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UPCHno.Name = "UPCHno"
        Me.UPCHno.Size = New System.Drawing.Size(92, 21)
        Me.UPCHno.TabIndex = 5
        Me.UPCHno.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Panelcheck)
        Me.GroupBox1.Controls.Add(Me.TBRXfreq)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 244)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CBTXpower)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.CBwn)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.CBencode)
        Me.Panel1.Controls.Add(Me.CBdecode)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TBTXfreq)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(6, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(211, 189)
        Me.Panel1.TabIndex = 21
        '
        'CBTXpower
        '
        Me.CBTXpower.AutoCompleteCustomSource.AddRange(New String() {"1", "2"})
        Me.CBTXpower.FormattingEnabled = True
        Me.CBTXpower.Location = New System.Drawing.Point(109, 153)
        Me.CBTXpower.Name = "CBTXpower"
        Me.CBTXpower.Size = New System.Drawing.Size(90, 20)
        Me.CBTXpower.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 18)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "TX Power"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBwn
        '
        Me.CBwn.AutoCompleteCustomSource.AddRange(New String() {"1", "2"})
        Me.CBwn.FormattingEnabled = True
        Me.CBwn.Location = New System.Drawing.Point(109, 113)
        Me.CBwn.Name = "CBwn"
        Me.CBwn.Size = New System.Drawing.Size(90, 20)
        Me.CBwn.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 18)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Write/Narrow"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBencode
        '
        Me.CBencode.FormattingEnabled = True
        Me.CBencode.Location = New System.Drawing.Point(107, 74)
        Me.CBencode.Name = "CBencode"
        Me.CBencode.Size = New System.Drawing.Size(92, 20)
        Me.CBencode.TabIndex = 12
        '
        'CBdecode
        '
        Me.CBdecode.FormattingEnabled = True
        Me.CBdecode.Location = New System.Drawing.Point(107, 41)
        Me.CBdecode.Name = "CBdecode"
        Me.CBdecode.Size = New System.Drawing.Size(92, 20)
        Me.CBdecode.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 18)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "QT/DQT Encode"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 18)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "QT/DQT Decode"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBTXfreq
        '
        Me.TBTXfreq.Location = New System.Drawing.Point(107, 5)
        Me.TBTXfreq.MaxLength = 9
        Me.TBTXfreq.Name = "TBTXfreq"
        Me.TBTXfreq.Size = New System.Drawing.Size(92, 21)
        Me.TBTXfreq.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 18)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "TX Frequency"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panelcheck
        '
        Me.Panelcheck.Controls.Add(Me.CKbusylockout)
        Me.Panelcheck.Controls.Add(Me.CKbeatshift)
        Me.Panelcheck.Controls.Add(Me.CKscanadd)
        Me.Panelcheck.Location = New System.Drawing.Point(221, 31)
        Me.Panelcheck.Name = "Panelcheck"
        Me.Panelcheck.Size = New System.Drawing.Size(139, 125)
        Me.Panelcheck.TabIndex = 20
        '
        'CKbusylockout
        '
        Me.CKbusylockout.AutoSize = True
        Me.CKbusylockout.Location = New System.Drawing.Point(9, 88)
        Me.CKbusylockout.Name = "CKbusylockout"
        Me.CKbusylockout.Size = New System.Drawing.Size(96, 16)
        Me.CKbusylockout.TabIndex = 19
        Me.CKbusylockout.Text = "Busy Lockout"
        Me.CKbusylockout.UseVisualStyleBackColor = True
        '
        'CKbeatshift
        '
        Me.CKbeatshift.AutoSize = True
        Me.CKbeatshift.Location = New System.Drawing.Point(9, 55)
        Me.CKbeatshift.Name = "CKbeatshift"
        Me.CKbeatshift.Size = New System.Drawing.Size(84, 16)
        Me.CKbeatshift.TabIndex = 18
        Me.CKbeatshift.Text = "Beat Shift"
        Me.CKbeatshift.UseVisualStyleBackColor = True
        '
        'CKscanadd
        '
        Me.CKscanadd.AutoSize = True
        Me.CKscanadd.Location = New System.Drawing.Point(9, 19)
        Me.CKscanadd.Name = "CKscanadd"
        Me.CKscanadd.Size = New System.Drawing.Size(72, 16)
        Me.CKscanadd.TabIndex = 17
        Me.CKscanadd.Text = "Scan Add"
        Me.CKscanadd.UseVisualStyleBackColor = True
        '
        'TBRXfreq
        '
        Me.TBRXfreq.Location = New System.Drawing.Point(113, 17)
        Me.TBRXfreq.MaxLength = 9
        Me.TBRXfreq.Name = "TBRXfreq"
        Me.TBRXfreq.Size = New System.Drawing.Size(92, 21)
        Me.TBRXfreq.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 18)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "RX Frequency"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BNcancel
        '
        Me.BNcancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNcancel.Location = New System.Drawing.Point(164, 305)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(66, 24)
        Me.BNcancel.TabIndex = 7
        Me.BNcancel.Text = "&Close"
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'AFCHedit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(387, 338)
        Me.Controls.Add(Me.BNcancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.UPCHno)
        Me.Controls.Add(Me.LBCHNO)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "AFCHedit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Channel Edit"
        CType(Me.UPCHno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panelcheck.ResumeLayout(False)
        Me.Panelcheck.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LBCHNO As System.Windows.Forms.Label
    Friend WithEvents UPCHno As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CBTXpower As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CBwn As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CBencode As System.Windows.Forms.ComboBox
    Friend WithEvents CBdecode As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBTXfreq As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBRXfreq As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CKbusylockout As System.Windows.Forms.CheckBox
    Friend WithEvents CKbeatshift As System.Windows.Forms.CheckBox
    Friend WithEvents CKscanadd As System.Windows.Forms.CheckBox
    Friend WithEvents BNcancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panelcheck As System.Windows.Forms.Panel
End Class
