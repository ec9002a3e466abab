<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
    Inherits System.Windows.Forms.Form

    'Form overrides Dispose to clean up the component list.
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
        Me.GroupBoxMaster = New System.Windows.Forms.GroupBox()
        Me.DataGridViewPCM = New System.Windows.Forms.DataGridView()
        Me.ColumnMOn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnMV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveMaster = New System.Windows.Forms.Button()
        Me.GroupBoxSlave = New System.Windows.Forms.GroupBox()
        Me.DataGridViewPCS = New System.Windows.Forms.DataGridView()
        Me.ColumnSOn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnSV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveSlave = New System.Windows.Forms.Button()
        Me.GroupBoxMaster.SuspendLayout()
        CType(Me.DataGridViewPCM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSlave.SuspendLayout()
        CType(Me.DataGridViewPCS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxMaster
        '
        Me.GroupBoxMaster.Controls.Add(Me.DataGridViewPCM)
        Me.GroupBoxMaster.Controls.Add(Me.SaveMaster)
        Me.GroupBoxMaster.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxMaster.Name = "GroupBoxMaster"
        Me.GroupBoxMaster.Size = New System.Drawing.Size(362, 340)
        Me.GroupBoxMaster.TabIndex = 0
        Me.GroupBoxMaster.TabStop = False
        Me.GroupBoxMaster.Text = "Master"
        '
        'DataGridViewPCM
        '
        Me.DataGridViewPCM.AllowUserToAddRows = False
        Me.DataGridViewPCM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnMOn, Me.ColumnMV, Me.ColumnMA, Me.ColumnMT})
        Me.DataGridViewPCM.Location = New System.Drawing.Point(6, 20)
        Me.DataGridViewPCM.Name = "DataGridViewPCM"
        Me.DataGridViewPCM.RowHeadersWidth = 24
        Me.DataGridViewPCM.Size = New System.Drawing.Size(350, 250)
        Me.DataGridViewPCM.TabIndex = 0
        '
        'ColumnMOn
        '
        Me.ColumnMOn.HeaderText = "On"
        Me.ColumnMOn.Name = "ColumnMOn"
        Me.ColumnMOn.Width = 40
        '
        'ColumnMV
        '
        Me.ColumnMV.HeaderText = "Voltage(V)"
        Me.ColumnMV.Name = "ColumnMV"
        Me.ColumnMV.ReadOnly = True
        Me.ColumnMV.Width = 90
        '
        'ColumnMA
        '
        Me.ColumnMA.HeaderText = "Current(A)"
        Me.ColumnMA.Name = "ColumnMA"
        Me.ColumnMA.ReadOnly = True
        Me.ColumnMA.Width = 90
        '
        'ColumnMT
        '
        Me.ColumnMT.HeaderText = "Time(S)"
        Me.ColumnMT.Name = "ColumnMT"
        Me.ColumnMT.ReadOnly = True
        Me.ColumnMT.Width = 80
        '
        'SaveMaster
        '
        Me.SaveMaster.Enabled = False
        Me.SaveMaster.Location = New System.Drawing.Point(288, 307)
        Me.SaveMaster.Name = "SaveMaster"
        Me.SaveMaster.Size = New System.Drawing.Size(68, 23)
        Me.SaveMaster.TabIndex = 6
        Me.SaveMaster.Text = "Save"
        Me.SaveMaster.UseVisualStyleBackColor = True
        '
        'GroupBoxSlave
        '
        Me.GroupBoxSlave.Controls.Add(Me.DataGridViewPCS)
        Me.GroupBoxSlave.Controls.Add(Me.SaveSlave)
        Me.GroupBoxSlave.Location = New System.Drawing.Point(386, 12)
        Me.GroupBoxSlave.Name = "GroupBoxSlave"
        Me.GroupBoxSlave.Size = New System.Drawing.Size(362, 340)
        Me.GroupBoxSlave.TabIndex = 1
        Me.GroupBoxSlave.TabStop = False
        Me.GroupBoxSlave.Text = "Slave"
        '
        'DataGridViewPCS
        '
        Me.DataGridViewPCS.AllowUserToAddRows = False
        Me.DataGridViewPCS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnSOn, Me.ColumnSV, Me.ColumnSA, Me.ColumnST})
        Me.DataGridViewPCS.Location = New System.Drawing.Point(6, 20)
        Me.DataGridViewPCS.Name = "DataGridViewPCS"
        Me.DataGridViewPCS.RowHeadersWidth = 24
        Me.DataGridViewPCS.Size = New System.Drawing.Size(350, 250)
        Me.DataGridViewPCS.TabIndex = 0
        '
        'ColumnSOn
        '
        Me.ColumnSOn.HeaderText = "On"
        Me.ColumnSOn.Name = "ColumnSOn"
        Me.ColumnSOn.Width = 40
        '
        'ColumnSV
        '
        Me.ColumnSV.HeaderText = "Voltage(V)"
        Me.ColumnSV.Name = "ColumnSV"
        Me.ColumnSV.ReadOnly = True
        Me.ColumnSV.Width = 90
        '
        'ColumnSA
        '
        Me.ColumnSA.HeaderText = "Current(A)"
        Me.ColumnSA.Name = "ColumnSA"
        Me.ColumnSA.ReadOnly = True
        Me.ColumnSA.Width = 90
        '
        'ColumnST
        '
        Me.ColumnST.HeaderText = "Time(S)"
        Me.ColumnST.Name = "ColumnST"
        Me.ColumnST.ReadOnly = True
        Me.ColumnST.Width = 80
        '
        'SaveSlave
        '
        Me.SaveSlave.Enabled = False
        Me.SaveSlave.Location = New System.Drawing.Point(288, 307)
        Me.SaveSlave.Name = "SaveSlave"
        Me.SaveSlave.Size = New System.Drawing.Size(68, 23)
        Me.SaveSlave.TabIndex = 6
        Me.SaveSlave.Text = "Save"
        Me.SaveSlave.UseVisualStyleBackColor = True
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 364)
        Me.Controls.Add(Me.GroupBoxSlave)
        Me.Controls.Add(Me.GroupBoxMaster)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "M50"
        Me.GroupBoxMaster.ResumeLayout(False)
        CType(Me.DataGridViewPCM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSlave.ResumeLayout(False)
        CType(Me.DataGridViewPCS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxMaster As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewPCM As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnMOn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnMV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaveMaster As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSlave As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewPCS As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnSOn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnSV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaveSlave As System.Windows.Forms.Button
End Class
