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
        Me.LabelOutputM = New System.Windows.Forms.Label()
        Me.ButtonSetMV = New System.Windows.Forms.Button()
        Me.ButtonSetMA = New System.Windows.Forms.Button()
        Me.LabelMemoryM = New System.Windows.Forms.Label()
        Me.NumericMemM = New System.Windows.Forms.NumericUpDown()
        Me.ButtonMemMV = New System.Windows.Forms.Button()
        Me.ButtonMemMA = New System.Windows.Forms.Button()
        Me.GroupBoxSlave = New System.Windows.Forms.GroupBox()
        Me.DataGridViewPCS = New System.Windows.Forms.DataGridView()
        Me.ColumnSOn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnSV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveSlave = New System.Windows.Forms.Button()
        Me.LabelOutputS = New System.Windows.Forms.Label()
        Me.ButtonSetSV = New System.Windows.Forms.Button()
        Me.ButtonSetSA = New System.Windows.Forms.Button()
        Me.LabelMemoryS = New System.Windows.Forms.Label()
        Me.NumericMemS = New System.Windows.Forms.NumericUpDown()
        Me.ButtonMemSV = New System.Windows.Forms.Button()
        Me.ButtonMemSA = New System.Windows.Forms.Button()
        Me.GroupBoxMaster.SuspendLayout()
        CType(Me.DataGridViewPCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericMemM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSlave.SuspendLayout()
        CType(Me.DataGridViewPCS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericMemS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxMaster
        '
        Me.GroupBoxMaster.Controls.Add(Me.DataGridViewPCM)
        Me.GroupBoxMaster.Controls.Add(Me.SaveMaster)
        Me.GroupBoxMaster.Controls.Add(Me.LabelOutputM)
        Me.GroupBoxMaster.Controls.Add(Me.ButtonSetMV)
        Me.GroupBoxMaster.Controls.Add(Me.ButtonSetMA)
        Me.GroupBoxMaster.Controls.Add(Me.LabelMemoryM)
        Me.GroupBoxMaster.Controls.Add(Me.NumericMemM)
        Me.GroupBoxMaster.Controls.Add(Me.ButtonMemMV)
        Me.GroupBoxMaster.Controls.Add(Me.ButtonMemMA)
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
        'LabelOutputM
        '
        Me.LabelOutputM.AutoSize = True
        Me.LabelOutputM.Location = New System.Drawing.Point(6, 283)
        Me.LabelOutputM.Name = "LabelOutputM"
        Me.LabelOutputM.Size = New System.Drawing.Size(41, 12)
        Me.LabelOutputM.TabIndex = 1
        Me.LabelOutputM.Text = "Output"
        '
        'ButtonSetMV
        '
        Me.ButtonSetMV.Location = New System.Drawing.Point(60, 278)
        Me.ButtonSetMV.Name = "ButtonSetMV"
        Me.ButtonSetMV.Size = New System.Drawing.Size(36, 23)
        Me.ButtonSetMV.TabIndex = 2
        Me.ButtonSetMV.Text = "V"
        Me.ButtonSetMV.UseVisualStyleBackColor = True
        '
        'ButtonSetMA
        '
        Me.ButtonSetMA.Location = New System.Drawing.Point(100, 278)
        Me.ButtonSetMA.Name = "ButtonSetMA"
        Me.ButtonSetMA.Size = New System.Drawing.Size(36, 23)
        Me.ButtonSetMA.TabIndex = 3
        Me.ButtonSetMA.Text = "A"
        Me.ButtonSetMA.UseVisualStyleBackColor = True
        '
        'LabelMemoryM
        '
        Me.LabelMemoryM.AutoSize = True
        Me.LabelMemoryM.Location = New System.Drawing.Point(6, 312)
        Me.LabelMemoryM.Name = "LabelMemoryM"
        Me.LabelMemoryM.Size = New System.Drawing.Size(41, 12)
        Me.LabelMemoryM.TabIndex = 4
        Me.LabelMemoryM.Text = "Memory"
        '
        'NumericMemM
        '
        Me.NumericMemM.Location = New System.Drawing.Point(60, 308)
        Me.NumericMemM.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericMemM.Name = "NumericMemM"
        Me.NumericMemM.Size = New System.Drawing.Size(40, 21)
        Me.NumericMemM.TabIndex = 5
        '
        'ButtonMemMV
        '
        Me.ButtonMemMV.Location = New System.Drawing.Point(104, 307)
        Me.ButtonMemMV.Name = "ButtonMemMV"
        Me.ButtonMemMV.Size = New System.Drawing.Size(36, 23)
        Me.ButtonMemMV.TabIndex = 6
        Me.ButtonMemMV.Text = "V"
        Me.ButtonMemMV.UseVisualStyleBackColor = True
        '
        'ButtonMemMA
        '
        Me.ButtonMemMA.Location = New System.Drawing.Point(144, 307)
        Me.ButtonMemMA.Name = "ButtonMemMA"
        Me.ButtonMemMA.Size = New System.Drawing.Size(36, 23)
        Me.ButtonMemMA.TabIndex = 7
        Me.ButtonMemMA.Text = "A"
        Me.ButtonMemMA.UseVisualStyleBackColor = True
        '
        'SaveMaster
        '
        Me.SaveMaster.Enabled = False
        Me.SaveMaster.Location = New System.Drawing.Point(288, 307)
        Me.SaveMaster.Name = "SaveMaster"
        Me.SaveMaster.Size = New System.Drawing.Size(68, 23)
        Me.SaveMaster.TabIndex = 8
        Me.SaveMaster.Text = "Save"
        Me.SaveMaster.UseVisualStyleBackColor = True
        '
        'GroupBoxSlave
        '
        Me.GroupBoxSlave.Controls.Add(Me.DataGridViewPCS)
        Me.GroupBoxSlave.Controls.Add(Me.SaveSlave)
        Me.GroupBoxSlave.Controls.Add(Me.LabelOutputS)
        Me.GroupBoxSlave.Controls.Add(Me.ButtonSetSV)
        Me.GroupBoxSlave.Controls.Add(Me.ButtonSetSA)
        Me.GroupBoxSlave.Controls.Add(Me.LabelMemoryS)
        Me.GroupBoxSlave.Controls.Add(Me.NumericMemS)
        Me.GroupBoxSlave.Controls.Add(Me.ButtonMemSV)
        Me.GroupBoxSlave.Controls.Add(Me.ButtonMemSA)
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
        'LabelOutputS
        '
        Me.LabelOutputS.AutoSize = True
        Me.LabelOutputS.Location = New System.Drawing.Point(6, 283)
        Me.LabelOutputS.Name = "LabelOutputS"
        Me.LabelOutputS.Size = New System.Drawing.Size(41, 12)
        Me.LabelOutputS.TabIndex = 1
        Me.LabelOutputS.Text = "Output"
        '
        'ButtonSetSV
        '
        Me.ButtonSetSV.Location = New System.Drawing.Point(60, 278)
        Me.ButtonSetSV.Name = "ButtonSetSV"
        Me.ButtonSetSV.Size = New System.Drawing.Size(36, 23)
        Me.ButtonSetSV.TabIndex = 2
        Me.ButtonSetSV.Text = "V"
        Me.ButtonSetSV.UseVisualStyleBackColor = True
        '
        'ButtonSetSA
        '
        Me.ButtonSetSA.Location = New System.Drawing.Point(100, 278)
        Me.ButtonSetSA.Name = "ButtonSetSA"
        Me.ButtonSetSA.Size = New System.Drawing.Size(36, 23)
        Me.ButtonSetSA.TabIndex = 3
        Me.ButtonSetSA.Text = "A"
        Me.ButtonSetSA.UseVisualStyleBackColor = True
        '
        'LabelMemoryS
        '
        Me.LabelMemoryS.AutoSize = True
        Me.LabelMemoryS.Location = New System.Drawing.Point(6, 312)
        Me.LabelMemoryS.Name = "LabelMemoryS"
        Me.LabelMemoryS.Size = New System.Drawing.Size(41, 12)
        Me.LabelMemoryS.TabIndex = 4
        Me.LabelMemoryS.Text = "Memory"
        '
        'NumericMemS
        '
        Me.NumericMemS.Location = New System.Drawing.Point(60, 308)
        Me.NumericMemS.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericMemS.Name = "NumericMemS"
        Me.NumericMemS.Size = New System.Drawing.Size(40, 21)
        Me.NumericMemS.TabIndex = 5
        '
        'ButtonMemSV
        '
        Me.ButtonMemSV.Location = New System.Drawing.Point(104, 307)
        Me.ButtonMemSV.Name = "ButtonMemSV"
        Me.ButtonMemSV.Size = New System.Drawing.Size(36, 23)
        Me.ButtonMemSV.TabIndex = 6
        Me.ButtonMemSV.Text = "V"
        Me.ButtonMemSV.UseVisualStyleBackColor = True
        '
        'ButtonMemSA
        '
        Me.ButtonMemSA.Location = New System.Drawing.Point(144, 307)
        Me.ButtonMemSA.Name = "ButtonMemSA"
        Me.ButtonMemSA.Size = New System.Drawing.Size(36, 23)
        Me.ButtonMemSA.TabIndex = 7
        Me.ButtonMemSA.Text = "A"
        Me.ButtonMemSA.UseVisualStyleBackColor = True
        '
        'SaveSlave
        '
        Me.SaveSlave.Enabled = False
        Me.SaveSlave.Location = New System.Drawing.Point(288, 307)
        Me.SaveSlave.Name = "SaveSlave"
        Me.SaveSlave.Size = New System.Drawing.Size(68, 23)
        Me.SaveSlave.TabIndex = 8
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
        Me.GroupBoxMaster.PerformLayout()
        CType(Me.DataGridViewPCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericMemM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSlave.ResumeLayout(False)
        Me.GroupBoxSlave.PerformLayout()
        CType(Me.DataGridViewPCS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericMemS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxMaster As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewPCM As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnMOn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnMV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaveMaster As System.Windows.Forms.Button
    Friend WithEvents LabelOutputM As System.Windows.Forms.Label
    Friend WithEvents ButtonSetMV As System.Windows.Forms.Button
    Friend WithEvents ButtonSetMA As System.Windows.Forms.Button
    Friend WithEvents LabelMemoryM As System.Windows.Forms.Label
    Friend WithEvents NumericMemM As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonMemMV As System.Windows.Forms.Button
    Friend WithEvents ButtonMemMA As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSlave As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewPCS As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnSOn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnSV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaveSlave As System.Windows.Forms.Button
    Friend WithEvents LabelOutputS As System.Windows.Forms.Label
    Friend WithEvents ButtonSetSV As System.Windows.Forms.Button
    Friend WithEvents ButtonSetSA As System.Windows.Forms.Button
    Friend WithEvents LabelMemoryS As System.Windows.Forms.Label
    Friend WithEvents NumericMemS As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonMemSV As System.Windows.Forms.Button
    Friend WithEvents ButtonMemSA As System.Windows.Forms.Button
End Class
