''' <summary>
''' Drives an analog output from a form. On load it counts the PIO821 boards, caps the board
''' selector at that count minus one and activates board 0. Each change of board, slider or range
''' button activates the selected board again, scales the slider position into volts, shows the
''' value and writes it with PIO821_DA. Exit closes each counted board before the form closes.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Board count from PIO821_TotalBoard; it sets the selector's upper bound and how many boards
    ''' are closed on exit.
    ''' </summary>
    Dim wTotalBoard As Short

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        wTotalBoard = PIO821_TotalBoard()

        ' With no boards the form closes at once, so the selector bound, which would be -1, is
        ' never set.
        If (wTotalBoard = 0) Then
            MsgBox("No PIO821 card in this system !!!")
            Me.Close()
            Exit Sub
        End If

        lTotalBoard.Text = wTotalBoard

        nudSelectBoard.Maximum = wTotalBoard - 1

        PIO821_ActiveBoard(0)

    End Sub

    Private Sub nudSelectBoard_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSelectBoard.ValueChanged

        Dim vout As Single

        PIO821_ActiveBoard(nudSelectBoard.Value)

        If rbt5v.Checked = True Then

            rbt10v.Checked = False
            ' Linear scaling: a slider value of 4095 gives 5 V and 2048 gives about 2.5 V. The
            ' second argument of PIO821_DA is 1 for this range and 2 for the 10 V range.
            vout = vsbV.Value / 4095 * 5

            lShowv.Text = Str(vout) & "V"
            PIO821_DA(nudSelectBoard.Value, 1, vout)

        Else

            rbt5v.Checked = False
            vout = vsbV.Value / 4095 * 10

            lShowv.Text = Str(vout) & "V"
            PIO821_DA(nudSelectBoard.Value, 2, vout)

        End If

    End Sub

    Private Sub vsbV_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vsbV.ValueChanged

        Dim vout As Single

        PIO821_ActiveBoard(nudSelectBoard.Value)

        If rbt5v.Checked = True Then

            rbt10v.Checked = False
            ' Same computation as the selector handler, so moving the slider or changing the board
            ' gives the same output.
            vout = vsbV.Value / 4095 * 5

            lShowv.Text = Str(vout) & "V"
            PIO821_DA(nudSelectBoard.Value, 1, vout)

        Else

            rbt5v.Checked = False
            vout = vsbV.Value / 4095 * 10

            lShowv.Text = Str(vout) & "V"
            PIO821_DA(nudSelectBoard.Value, 2, vout)

        End If

    End Sub

    Private Sub rbt5v_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt5v.Click

        Dim vout As Single

        PIO821_ActiveBoard(nudSelectBoard.Value)

        rbt10v.Checked = False

        vout = vsbV.Value / 4095 * 5

        lShowv.Text = Str(vout) & "V"
        PIO821_DA(nudSelectBoard.Value, 1, vout)

    End Sub

    Private Sub rbt10v_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt10v.Click

        Dim vout As Single

        PIO821_ActiveBoard(nudSelectBoard.Value)

        rbt5v.Checked = False

        ' In the 10 V range, 4095 gives 10 V and 2048 gives about 5 V.
        vout = vsbV.Value / 4095 * 10

        lShowv.Text = Str(vout) & "V"
        PIO821_DA(nudSelectBoard.Value, 2, vout)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Dim i As Integer

        ' Closes boards 0 through count minus one, the same indexes the selector allows.
        For i = 0 To wTotalBoard - 1
            PIO821_CloseBoard(i)
        Next

        Me.Close()

    End Sub

End Class
