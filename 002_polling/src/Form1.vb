' Reads an analog input board through the PIO821 module and plots the samples on the form. Loading
' counts the boards and presets the selectors. The card type and input range choices set a
' configuration code and a full-scale voltage. Active opens the chosen board, configures one
' channel and starts the timer. Each tick polls a block of samples into the shared buffer and
' draws them as a red line scaled by that voltage.
Option Explicit On


Public Class Form1
    '連續讀取笔数
    Public Const datano As Integer = 200
    Dim wTotalBoard As Integer
    Dim cfgcode As Short
    ''' <summary>
    ''' Holds datano samples (indices 0 to 199), filled in place by PIO821_ADsPolling from
    ''' fBuffer(0).
    ''' </summary>
    Dim fBuffer(0 To datano - 1) As Single
    Dim pbGB As System.Drawing.Graphics
    Dim P1 As New System.Drawing.Pen(Drawing.Color.Red)
    Dim point1, point2 As New PointF
    Dim dVrange As Double
    ''' <summary>
    ''' Set while a tick is drawing, so a tick that fires meanwhile returns at once instead of
    ''' overlapping.
    ''' </summary>
    Dim timer1busy As Boolean

    'A/D polling
    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        If btnActive.Text = "Active" Then

            ' A True result is treated as failure, so the button stays on Active and the timer
            ' stays off.
            If PIO821.PIO821_ActiveBoard(nudSelect.Value) Then
                MsgBox("Can not Active the Board.")
                Exit Sub
            Else
                btnActive.Text = "Stop"
                ' The channel is configured once here, and the selectors are disabled so cfgcode
                ' and dVrange cannot change while polling.
                PIO821.PIO821_SetChannelConfig(nudSelect.Value, Val(cbxChannelNo.Text), cfgcode)
                nudSelect.Enabled = False
                cbxChannelNo.Enabled = False
                cbxInputRange.Enabled = False
                cbxCardType.Enabled = False
                timer1busy = False
                Timer1.Enabled = True

            End If
        Else
            btnActive.Text = "Active"
            Timer1.Enabled = False
            nudSelect.Enabled = True
            cbxChannelNo.Enabled = True
            cbxInputRange.Enabled = True
            cbxCardType.Enabled = True
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wTotalBoard = PIO821.PIO821_TotalBoard
        If wTotalBoard = 0 Then
            MsgBox("NO PIO-821 CARD !!!")
            Me.Close()
        End If

        lblTotalBoard.Text = wTotalBoard
        ' With one board the maximum is 0, so only board 0 can be chosen.
        nudSelect.Maximum = wTotalBoard - 1

        cbxCardType.SelectedIndex = 0
        cbxInputRange.SelectedIndex = 0
        cbxJP1Seting.SelectedIndex = 0
        cbxChannelNo.SelectedIndex = 0
    End Sub
    '選擇低功率或高功率卡的選擇
    Private Sub cbxCardType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCardType.SelectedIndexChanged
        cbxInputRange.Items.Clear()
        If cbxCardType.SelectedIndex = 0 Then  'PIO-821 Low-Gain
            cbxInputRange.Items.Add("  -5 ~ 5  ")
            cbxInputRange.Items.Add("   -2.5 ~ 2.5   ")
            cbxInputRange.Items.Add(" -1.25 ~ 1.25 ")
            cbxInputRange.Items.Add("-0.65 ~ 0.625")
        Else  'PIO-821 High-Gain
            cbxInputRange.Items.Add("  -5 ~ 5  ")
            cbxInputRange.Items.Add("   -0.5 ~ 0.5   ")
            cbxInputRange.Items.Add(" -0.05 ~ 0.05 ")
            cbxInputRange.Items.Add("-0.005 ~ 0.005")
        End If
        cbxInputRange.SelectedIndex = 0
    End Sub
    '關閉
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Timer1.Stop()
        For wBoard As Integer = 0 To (wTotalBoard - 1)
            PIO821.PIO821_CloseBoard(wBoard)
        Next
        Me.Close()
    End Sub
    '選擇輸入範圍
    Private Sub cbxInputRange_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxInputRange.SelectedIndexChanged
        ' Worked example for index 2: low-gain gives cfgcode 4 and dVrange 1.25, and high-gain
        ' gives cfgcode 256 and dVrange 0.05.
        cfgcode = 2 ^ cbxInputRange.SelectedIndex
        If cbxCardType.SelectedIndex = 0 Then  'PIO-821 Low-Gain
            dVrange = 5 / (2 ^ cbxInputRange.SelectedIndex)
        Else  'PIO-821 High-Gain
            dVrange = 5 / (10 ^ cbxInputRange.SelectedIndex)
            ' Overwrites the power-of-two code set above, for high-gain cards only.
            cfgcode = 16 ^ cbxInputRange.SelectedIndex
        End If
        tbxup.Text = dVrange
        tbxdown.Text = dVrange * -1
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If timer1busy Then Exit Sub
        timer1busy = True
        pbGB = Me.CreateGraphics

        pbGB.Clear(Drawing.Color.AliceBlue)


        If PIO821.PIO821_ADsPolling(nudSelect.Value, fBuffer(0), datano) Then   '連續讀取200筆
            MsgBox("AD Polling Error!")
            Me.Close()
            Exit Sub
        End If

        Label12.Text = datano
        '顯示於圖上
        point1.X = 132.0
        ' A sample of +dVrange plots at y 130, 0 at y 190 and -dVrange at y 250.
        point1.Y = 190 - 60 * (fBuffer(0) / dVrange)
        For a As Integer = 1 To datano - 1
            ' Spreads the samples over 400 pixels: a=1 gives x 134 and a=199 gives x 530, and x
            ' 132 above matches a=0.
            point2.X = 130.0 + (400 * (a + 1)) / datano
            point2.Y = 190 - 60 * (fBuffer(a) / dVrange)
            pbGB.DrawLine(P1, point1, point2)
            point1 = point2
        Next
        ' A new Graphics object is created every tick, so it is released here each time.
        pbGB.Dispose()
        timer1busy = False
    End Sub
End Class
