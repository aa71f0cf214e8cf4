<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ltTotalBoard = New System.Windows.Forms.Label
        Me.lTotalBoard = New System.Windows.Forms.Label
        Me.ltSelectBoard = New System.Windows.Forms.Label
        Me.nudSelectBoard = New System.Windows.Forms.NumericUpDown
        Me.ltDAMODE = New System.Windows.Forms.Label
        Me.rbt5v = New System.Windows.Forms.RadioButton
        Me.rbt10v = New System.Windows.Forms.RadioButton
        Me.lShowv = New System.Windows.Forms.Label
        Me.vsbV = New System.Windows.Forms.VScrollBar
        Me.btnExit = New System.Windows.Forms.Button
        CType(Me.nudSelectBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ltTotalBoard
        '
        Me.ltTotalBoard.AutoSize = True
        Me.ltTotalBoard.Location = New System.Drawing.Point(12, 9)
        Me.ltTotalBoard.Name = "ltTotalBoard"
        Me.ltTotalBoard.Size = New System.Drawing.Size(61, 12)
        Me.ltTotalBoard.TabIndex = 0
        Me.ltTotalBoard.Text = "TotalBoard:"
        '
        'lTotalBoard
        '
        Me.lTotalBoard.AutoSize = True
        Me.lTotalBoard.Location = New System.Drawing.Point(79, 9)
        Me.lTotalBoard.Name = "lTotalBoard"
        Me.lTotalBoard.Size = New System.Drawing.Size(43, 12)
        Me.lTotalBoard.TabIndex = 1
        Me.lTotalBoard.Text = "EMPTY"
        '
        'ltSelectBoard
        '
        Me.ltSelectBoard.AutoSize = True
        Me.ltSelectBoard.Location = New System.Drawing.Point(14, 25)
        Me.ltSelectBoard.Name = "ltSelectBoard"
        Me.ltSelectBoard.Size = New System.Drawing.Size(64, 12)
        Me.ltSelectBoard.TabIndex = 2
        Me.ltSelectBoard.Text = "SelectBoard:"
        '
        'nudSelectBoard
        '
        Me.nudSelectBoard.Location = New System.Drawing.Point(81, 25)
        Me.nudSelectBoard.Name = "nudSelectBoard"
        Me.nudSelectBoard.Size = New System.Drawing.Size(41, 22)
        Me.nudSelectBoard.TabIndex = 3
        '
        'ltDAMODE
        '
        Me.ltDAMODE.AutoSize = True
        Me.ltDAMODE.Location = New System.Drawing.Point(128, 9)
        Me.ltDAMODE.Name = "ltDAMODE"
        Me.ltDAMODE.Size = New System.Drawing.Size(60, 12)
        Me.ltDAMODE.TabIndex = 4
        Me.ltDAMODE.Text = "DA MODE:"
        '
        'rbt5v
        '
        Me.rbt5v.AutoSize = True
        Me.rbt5v.Checked = True
        Me.rbt5v.Location = New System.Drawing.Point(194, 7)
        Me.rbt5v.Name = "rbt5v"
        Me.rbt5v.Size = New System.Drawing.Size(37, 16)
        Me.rbt5v.TabIndex = 5
        Me.rbt5v.TabStop = True
        Me.rbt5v.Text = "5V"
        Me.rbt5v.UseVisualStyleBackColor = True
        '
        'rbt10v
        '
        Me.rbt10v.AutoSize = True
        Me.rbt10v.Location = New System.Drawing.Point(194, 23)
        Me.rbt10v.Name = "rbt10v"
        Me.rbt10v.Size = New System.Drawing.Size(43, 16)
        Me.rbt10v.TabIndex = 6
        Me.rbt10v.Text = "10V"
        Me.rbt10v.UseVisualStyleBackColor = True
        '
        'lShowv
        '
        Me.lShowv.AutoSize = True
        Me.lShowv.Font = New System.Drawing.Font("PMingLiU", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lShowv.Location = New System.Drawing.Point(76, 124)
        Me.lShowv.Name = "lShowv"
        Me.lShowv.Size = New System.Drawing.Size(43, 27)
        Me.lShowv.TabIndex = 7
        Me.lShowv.Text = "0V"
        '
        'vsbV
        '
        Me.vsbV.LargeChange = 1
        Me.vsbV.Location = New System.Drawing.Point(214, 42)
        Me.vsbV.Maximum = 4095
        Me.vsbV.Name = "vsbV"
        Me.vsbV.Size = New System.Drawing.Size(17, 174)
        Me.vsbV.TabIndex = 8
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(81, 231)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 266)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.vsbV)
        Me.Controls.Add(Me.lShowv)
        Me.Controls.Add(Me.rbt10v)
        Me.Controls.Add(Me.rbt5v)
        Me.Controls.Add(Me.ltDAMODE)
        Me.Controls.Add(Me.nudSelectBoard)
        Me.Controls.Add(Me.ltSelectBoard)
        Me.Controls.Add(Me.lTotalBoard)
        Me.Controls.Add(Me.ltTotalBoard)
        Me.Name = "Form1"
        Me.Text = "DA DEMO"
        CType(Me.nudSelectBoard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ltTotalBoard As System.Windows.Forms.Label
    Friend WithEvents lTotalBoard As System.Windows.Forms.Label
    Friend WithEvents ltSelectBoard As System.Windows.Forms.Label
    Friend WithEvents nudSelectBoard As System.Windows.Forms.NumericUpDown
    Friend WithEvents ltDAMODE As System.Windows.Forms.Label
    Friend WithEvents rbt5v As System.Windows.Forms.RadioButton
    Friend WithEvents rbt10v As System.Windows.Forms.RadioButton
    Friend WithEvents lShowv As System.Windows.Forms.Label
    Friend WithEvents vsbV As System.Windows.Forms.VScrollBar
    Friend WithEvents btnExit As System.Windows.Forms.Button

End Class
