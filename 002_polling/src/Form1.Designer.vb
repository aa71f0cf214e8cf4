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
        Me.components = New System.ComponentModel.Container
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnActive = New System.Windows.Forms.Button
        Me.tbxdown = New System.Windows.Forms.TextBox
        Me.tbxup = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbxChannelNo = New System.Windows.Forms.ComboBox
        Me.cbxInputRange = New System.Windows.Forms.ComboBox
        Me.nudSelect = New System.Windows.Forms.NumericUpDown
        Me.lblTotalBoard = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbxJP1Seting = New System.Windows.Forms.ComboBox
        Me.cbxCardType = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.nudSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(504, 258)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 43
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnActive
        '
        Me.btnActive.Location = New System.Drawing.Point(127, 258)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(75, 23)
        Me.btnActive.TabIndex = 42
        Me.btnActive.Text = "Active"
        Me.btnActive.UseVisualStyleBackColor = True
        '
        'tbxdown
        '
        Me.tbxdown.Location = New System.Drawing.Point(19, 234)
        Me.tbxdown.Name = "tbxdown"
        Me.tbxdown.Size = New System.Drawing.Size(100, 22)
        Me.tbxdown.TabIndex = 41
        Me.tbxdown.Text = "-5"
        '
        'tbxup
        '
        Me.tbxup.Location = New System.Drawing.Point(19, 121)
        Me.tbxup.Name = "tbxup"
        Me.tbxup.Size = New System.Drawing.Size(100, 22)
        Me.tbxup.TabIndex = 40
        Me.tbxup.Text = "5"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 183)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Point"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 106)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 12)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Analog to Digital Display"
        '
        'cbxChannelNo
        '
        Me.cbxChannelNo.FormattingEnabled = True
        Me.cbxChannelNo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cbxChannelNo.Location = New System.Drawing.Point(410, 50)
        Me.cbxChannelNo.Name = "cbxChannelNo"
        Me.cbxChannelNo.Size = New System.Drawing.Size(121, 20)
        Me.cbxChannelNo.TabIndex = 37
        '
        'cbxInputRange
        '
        Me.cbxInputRange.FormattingEnabled = True
        Me.cbxInputRange.Location = New System.Drawing.Point(410, 24)
        Me.cbxInputRange.Name = "cbxInputRange"
        Me.cbxInputRange.Size = New System.Drawing.Size(121, 20)
        Me.cbxInputRange.TabIndex = 36
        '
        'nudSelect
        '
        Me.nudSelect.Location = New System.Drawing.Point(273, 44)
        Me.nudSelect.Name = "nudSelect"
        Me.nudSelect.Size = New System.Drawing.Size(41, 22)
        Me.nudSelect.TabIndex = 34
        '
        'lblTotalBoard
        '
        Me.lblTotalBoard.AutoSize = True
        Me.lblTotalBoard.Location = New System.Drawing.Point(271, 26)
        Me.lblTotalBoard.Name = "lblTotalBoard"
        Me.lblTotalBoard.Size = New System.Drawing.Size(43, 12)
        Me.lblTotalBoard.TabIndex = 33
        Me.lblTotalBoard.Text = "Label10"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(337, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 12)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Channel No"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(337, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 12)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Input Range"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(196, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Select"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(196, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Total"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(196, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 12)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Configuration Setting "
        '
        'cbxJP1Seting
        '
        Me.cbxJP1Seting.FormattingEnabled = True
        Me.cbxJP1Seting.Items.AddRange(New Object() {"Single-End", "Differential"})
        Me.cbxJP1Seting.Location = New System.Drawing.Point(58, 50)
        Me.cbxJP1Seting.Name = "cbxJP1Seting"
        Me.cbxJP1Seting.Size = New System.Drawing.Size(121, 20)
        Me.cbxJP1Seting.TabIndex = 26
        '
        'cbxCardType
        '
        Me.cbxCardType.FormattingEnabled = True
        Me.cbxCardType.Items.AddRange(New Object() {"PIO-821 Low-Gain", "PIO-821 High-Gain"})
        Me.cbxCardType.Location = New System.Drawing.Point(58, 24)
        Me.cbxCardType.Name = "cbxCardType"
        Me.cbxCardType.Size = New System.Drawing.Size(121, 20)
        Me.cbxCardType.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 12)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Card Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "JP1 Seting"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Hardward Seting"
        '
        'Timer1
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 282)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.tbxdown)
        Me.Controls.Add(Me.tbxup)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cbxChannelNo)
        Me.Controls.Add(Me.cbxInputRange)
        Me.Controls.Add(Me.nudSelect)
        Me.Controls.Add(Me.lblTotalBoard)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbxJP1Seting)
        Me.Controls.Add(Me.cbxCardType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.Text = "Polling"
        CType(Me.nudSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Friend WithEvents tbxdown As System.Windows.Forms.TextBox
    Friend WithEvents tbxup As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbxChannelNo As System.Windows.Forms.ComboBox
    Friend WithEvents cbxInputRange As System.Windows.Forms.ComboBox
    Friend WithEvents nudSelect As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTotalBoard As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxJP1Seting As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCardType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
