<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSet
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

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSet))
        Me.TrackBar_adj = New System.Windows.Forms.TrackBar()
        Me.LabelSet = New System.Windows.Forms.Label()
        Me.ButtonHInc = New System.Windows.Forms.Button()
        Me.ButtonHDec = New System.Windows.Forms.Button()
        Me.ButtonMInc = New System.Windows.Forms.Button()
        Me.ButtonMDec = New System.Windows.Forms.Button()
        Me.ButtonLInc = New System.Windows.Forms.Button()
        Me.ButtonLDec = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.TimerSetDis = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonHHInc = New System.Windows.Forms.Button()
        Me.ButtonHHDec = New System.Windows.Forms.Button()
        CType(Me.TrackBar_adj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrackBar_adj
        '
        Me.TrackBar_adj.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.TrackBar_adj.LargeChange = 1
        Me.TrackBar_adj.Location = New System.Drawing.Point(205, 9)
        Me.TrackBar_adj.Maximum = 5000
        Me.TrackBar_adj.Name = "TrackBar_adj"
        Me.TrackBar_adj.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar_adj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar_adj.Size = New System.Drawing.Size(45, 151)
        Me.TrackBar_adj.TabIndex = 19
        Me.TrackBar_adj.TickFrequency = 10
        Me.TrackBar_adj.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'LabelSet
        '
        Me.LabelSet.AutoSize = True
        Me.LabelSet.BackColor = System.Drawing.SystemColors.ControlText
        Me.LabelSet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSet.Font = New System.Drawing.Font("Times New Roman", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSet.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelSet.Location = New System.Drawing.Point(15, 9)
        Me.LabelSet.Name = "LabelSet"
        Me.LabelSet.Size = New System.Drawing.Size(178, 75)
        Me.LabelSet.TabIndex = 20
        Me.LabelSet.Text = "000.0"
        Me.LabelSet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonHInc
        '
        Me.ButtonHInc.Location = New System.Drawing.Point(65, 89)
        Me.ButtonHInc.Name = "ButtonHInc"
        Me.ButtonHInc.Size = New System.Drawing.Size(36, 33)
        Me.ButtonHInc.TabIndex = 21
        Me.ButtonHInc.Text = "+"
        Me.ButtonHInc.UseVisualStyleBackColor = True
        '
        'ButtonHDec
        '
        Me.ButtonHDec.Location = New System.Drawing.Point(65, 127)
        Me.ButtonHDec.Name = "ButtonHDec"
        Me.ButtonHDec.Size = New System.Drawing.Size(36, 33)
        Me.ButtonHDec.TabIndex = 21
        Me.ButtonHDec.Text = "-"
        Me.ButtonHDec.UseVisualStyleBackColor = True
        '
        'ButtonMInc
        '
        Me.ButtonMInc.Location = New System.Drawing.Point(101, 89)
        Me.ButtonMInc.Name = "ButtonMInc"
        Me.ButtonMInc.Size = New System.Drawing.Size(36, 33)
        Me.ButtonMInc.TabIndex = 21
        Me.ButtonMInc.Text = "+"
        Me.ButtonMInc.UseVisualStyleBackColor = True
        '
        'ButtonMDec
        '
        Me.ButtonMDec.Location = New System.Drawing.Point(101, 128)
        Me.ButtonMDec.Name = "ButtonMDec"
        Me.ButtonMDec.Size = New System.Drawing.Size(36, 33)
        Me.ButtonMDec.TabIndex = 21
        Me.ButtonMDec.Text = "-"
        Me.ButtonMDec.UseVisualStyleBackColor = True
        '
        'ButtonLInc
        '
        Me.ButtonLInc.Location = New System.Drawing.Point(137, 89)
        Me.ButtonLInc.Name = "ButtonLInc"
        Me.ButtonLInc.Size = New System.Drawing.Size(36, 33)
        Me.ButtonLInc.TabIndex = 21
        Me.ButtonLInc.Text = "+"
        Me.ButtonLInc.UseVisualStyleBackColor = True
        '
        'ButtonLDec
        '
        Me.ButtonLDec.Location = New System.Drawing.Point(137, 128)
        Me.ButtonLDec.Name = "ButtonLDec"
        Me.ButtonLDec.Size = New System.Drawing.Size(36, 33)
        Me.ButtonLDec.TabIndex = 21
        Me.ButtonLDec.Text = "-"
        Me.ButtonLDec.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(46, 181)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(68, 21)
        Me.ButtonOk.TabIndex = 21
        Me.ButtonOk.Text = "OK"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(141, 181)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(68, 21)
        Me.ButtonCancel.TabIndex = 21
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'TimerSetDis
        '
        Me.TimerSetDis.Enabled = True
        '
        'ButtonHHInc
        '
        Me.ButtonHHInc.Enabled = False
        Me.ButtonHHInc.Location = New System.Drawing.Point(29, 89)
        Me.ButtonHHInc.Name = "ButtonHHInc"
        Me.ButtonHHInc.Size = New System.Drawing.Size(36, 33)
        Me.ButtonHHInc.TabIndex = 22
        Me.ButtonHHInc.Text = "+"
        Me.ButtonHHInc.UseVisualStyleBackColor = True
        '
        'ButtonHHDec
        '
        Me.ButtonHHDec.Enabled = False
        Me.ButtonHHDec.Location = New System.Drawing.Point(29, 127)
        Me.ButtonHHDec.Name = "ButtonHHDec"
        Me.ButtonHHDec.Size = New System.Drawing.Size(36, 33)
        Me.ButtonHHDec.TabIndex = 23
        Me.ButtonHHDec.Text = "-"
        Me.ButtonHHDec.UseVisualStyleBackColor = True
        '
        'FormSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 217)
        Me.Controls.Add(Me.ButtonHHDec)
        Me.Controls.Add(Me.ButtonHHInc)
        Me.Controls.Add(Me.ButtonLDec)
        Me.Controls.Add(Me.ButtonLInc)
        Me.Controls.Add(Me.ButtonMDec)
        Me.Controls.Add(Me.ButtonMInc)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonHDec)
        Me.Controls.Add(Me.ButtonHInc)
        Me.Controls.Add(Me.LabelSet)
        Me.Controls.Add(Me.TrackBar_adj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSet"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SetParameter"
        CType(Me.TrackBar_adj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBar_adj As System.Windows.Forms.TrackBar
    Friend WithEvents LabelSet As System.Windows.Forms.Label
    Friend WithEvents ButtonHInc As System.Windows.Forms.Button
    Friend WithEvents ButtonHDec As System.Windows.Forms.Button
    Friend WithEvents ButtonMInc As System.Windows.Forms.Button
    Friend WithEvents ButtonMDec As System.Windows.Forms.Button
    Friend WithEvents ButtonLInc As System.Windows.Forms.Button
    Friend WithEvents ButtonLDec As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents TimerSetDis As System.Windows.Forms.Timer
    Friend WithEvents ButtonHHInc As System.Windows.Forms.Button
    Friend WithEvents ButtonHHDec As System.Windows.Forms.Button
End Class
