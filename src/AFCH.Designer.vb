<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFCH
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
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.ColumnCH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnRX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CTCDCS = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Location = New System.Drawing.Point(0, 0)
        Me.DGV.Size = New System.Drawing.Size(784, 361)
        Me.DGV.TabIndex = 0
        Me.DGV.Name = "DGV"
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnCH, Me.ColumnRX, Me.ColumnTX, Me.CTCDCS, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        '
        'ColumnCH
        '
        Me.ColumnCH.HeaderText = "CH"
        Me.ColumnCH.Width = 45
        Me.ColumnCH.ReadOnly = True
        Me.ColumnCH.Name = "ColumnCH"
        '
        'ColumnRX
        '
        Me.ColumnRX.HeaderText = "RX Frequency"
        Me.ColumnRX.Width = 95
        Me.ColumnRX.Name = "ColumnRX"
        '
        'ColumnTX
        '
        Me.ColumnTX.HeaderText = "TX Frequency"
        Me.ColumnTX.Width = 95
        Me.ColumnTX.Name = "ColumnTX"
        '
        'CTCDCS
        '
        Me.CTCDCS.HeaderText = "QT/DQT Decode"
        Me.CTCDCS.Width = 90
        Me.CTCDCS.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.CTCDCS.Name = "CTCDCS"
        '
        'Column4
        '
        Me.Column4.HeaderText = "QT/DQT Encode"
        Me.Column4.Width = 90
        Me.Column4.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "TX Power"
        Me.Column5.Width = 70
        Me.Column5.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "W/N"
        Me.Column6.Width = 70
        Me.Column6.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "Scan Add"
        Me.Column7.Width = 70
        Me.Column7.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.HeaderText = "Beat Shift"
        Me.Column8.Width = 70
        Me.Column8.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        Me.Column9.HeaderText = "Busy Lockout"
        Me.Column9.Width = 80
        Me.Column9.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.Column9.Name = "Column9"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'AFCH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 361)
        Me.Text = "Channel"
        Me.Controls.Add(Me.DGV)
        Me.Name = "AFCH"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGV As DataGridView
    Friend WithEvents ColumnCH As DataGridViewTextBoxColumn
    Friend WithEvents ColumnRX As DataGridViewTextBoxColumn
    Friend WithEvents ColumnTX As DataGridViewTextBoxColumn
    Friend WithEvents CTCDCS As DataGridViewComboBoxColumn
    Friend WithEvents Column4 As DataGridViewComboBoxColumn
    Friend WithEvents Column5 As DataGridViewComboBoxColumn
    Friend WithEvents Column6 As DataGridViewComboBoxColumn
    Friend WithEvents Column7 As DataGridViewComboBoxColumn
    Friend WithEvents Column8 As DataGridViewComboBoxColumn
    Friend WithEvents Column9 As DataGridViewComboBoxColumn
End Class
