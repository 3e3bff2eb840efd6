<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFCHbatch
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CKscanadd = New System.Windows.Forms.CheckBox()
        Me.CKbeatshift = New System.Windows.Forms.CheckBox()
        Me.CKbusylockout = New System.Windows.Forms.CheckBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.CBwn = New System.Windows.Forms.ComboBox()
        Me.CBTXpower = New System.Windows.Forms.ComboBox()
        Me.BNok = New System.Windows.Forms.Button()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.BNCHcls = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Size = New System.Drawing.Size(110, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Size = New System.Drawing.Size(110, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 80)
        Me.Label3.Size = New System.Drawing.Size(110, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 110)
        Me.Label4.Size = New System.Drawing.Size(110, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 140)
        Me.Label5.Size = New System.Drawing.Size(110, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Name = "Label5"
        '
        'CBwn
        '
        Me.CBwn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBwn.FormattingEnabled = True
        Me.CBwn.Items.AddRange(New Object() {"1", "2"})
        Me.CBwn.Location = New System.Drawing.Point(126, 140)
        Me.CBwn.Size = New System.Drawing.Size(100, 20)
        Me.CBwn.TabIndex = 5
        Me.CBwn.Name = "CBwn"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 170)
        Me.Label6.Size = New System.Drawing.Size(110, 18)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Label6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Name = "Label6"
        '
        'CBTXpower
        '
        Me.CBTXpower.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBTXpower.FormattingEnabled = True
        Me.CBTXpower.Items.AddRange(New Object() {"1", "2"})
        Me.CBTXpower.Location = New System.Drawing.Point(126, 170)
        Me.CBTXpower.Size = New System.Drawing.Size(100, 20)
        Me.CBTXpower.TabIndex = 7
        Me.CBTXpower.Name = "CBTXpower"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 200)
        Me.Label7.Size = New System.Drawing.Size(110, 18)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Label7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Name = "Label7"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(250, 20)
        Me.RadioButton1.TabIndex = 9
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Name = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(250, 45)
        Me.RadioButton2.TabIndex = 10
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Name = "RadioButton2"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(240, 80)
        Me.Label8.Size = New System.Drawing.Size(110, 18)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Label8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(240, 110)
        Me.Label9.Size = New System.Drawing.Size(110, 18)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Label9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Name = "Label9"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(250, 140)
        Me.RadioButton3.TabIndex = 13
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.RadioButton3.Name = "RadioButton3"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(250, 165)
        Me.RadioButton4.TabIndex = 14
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        Me.RadioButton4.Name = "RadioButton4"
        '
        'CKscanadd
        '
        Me.CKscanadd.AutoSize = True
        Me.CKscanadd.Location = New System.Drawing.Point(126, 200)
        Me.CKscanadd.TabIndex = 15
        Me.CKscanadd.Text = "CKscanadd"
        Me.CKscanadd.UseVisualStyleBackColor = True
        Me.CKscanadd.Name = "CKscanadd"
        '
        'CKbeatshift
        '
        Me.CKbeatshift.AutoSize = True
        Me.CKbeatshift.Location = New System.Drawing.Point(126, 225)
        Me.CKbeatshift.TabIndex = 16
        Me.CKbeatshift.Text = "CKbeatshift"
        Me.CKbeatshift.UseVisualStyleBackColor = True
        Me.CKbeatshift.Name = "CKbeatshift"
        '
        'CKbusylockout
        '
        Me.CKbusylockout.AutoSize = True
        Me.CKbusylockout.Location = New System.Drawing.Point(126, 250)
        Me.CKbusylockout.TabIndex = 17
        Me.CKbusylockout.Text = "CKbusylockout"
        Me.CKbusylockout.UseVisualStyleBackColor = True
        Me.CKbusylockout.Name = "CKbusylockout"
        '
        'BNok
        '
        Me.BNok.Location = New System.Drawing.Point(150, 290)
        Me.BNok.Size = New System.Drawing.Size(66, 24)
        Me.BNok.TabIndex = 18
        Me.BNok.Text = "OK"
        Me.BNok.UseVisualStyleBackColor = True
        Me.BNok.Name = "BNok"
        '
        'BNcancel
        '
        Me.BNcancel.Location = New System.Drawing.Point(230, 290)
        Me.BNcancel.Size = New System.Drawing.Size(66, 24)
        Me.BNcancel.TabIndex = 19
        Me.BNcancel.Text = "Cancel"
        Me.BNcancel.UseVisualStyleBackColor = True
        Me.BNcancel.Name = "BNcancel"
        '
        'BNCHcls
        '
        Me.BNCHcls.Location = New System.Drawing.Point(310, 290)
        Me.BNCHcls.Size = New System.Drawing.Size(66, 24)
        Me.BNCHcls.TabIndex = 20
        Me.BNCHcls.Text = "Clear"
        Me.BNCHcls.UseVisualStyleBackColor = True
        Me.BNCHcls.Name = "BNCHcls"
        '
        'AFCHbatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 330)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Batch"
        Me.Controls.Add(Me.BNCHcls)
        Me.Controls.Add(Me.BNcancel)
        Me.Controls.Add(Me.BNok)
        Me.Controls.Add(Me.CBTXpower)
        Me.Controls.Add(Me.CBwn)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.CKbusylockout)
        Me.Controls.Add(Me.CKbeatshift)
        Me.Controls.Add(Me.CKscanadd)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "AFCHbatch"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents CKscanadd As CheckBox
    Friend WithEvents CKbeatshift As CheckBox
    Friend WithEvents CKbusylockout As CheckBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents CBwn As ComboBox
    Friend WithEvents CBTXpower As ComboBox
    Friend WithEvents BNok As Button
    Friend WithEvents BNcancel As Button
    Friend WithEvents BNCHcls As Button
End Class
