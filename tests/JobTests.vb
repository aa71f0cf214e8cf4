<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test a job of ../shared/JOBS.md: each shows the program's own Form1 under the X display, drives its
' controls and reads what the window shows and what the card's stand-in in stubs/ printed.
Public Class JobTests
    Implements IDisposable

    Dim card As New IO.StringWriter
    Dim saved As IO.TextWriter = Console.Out

    Public Sub New()
        Console.SetOut(card)
        Environment.SetEnvironmentVariable("PIO821_BOARDS", "2")
        Environment.SetEnvironmentVariable("PIO821_AI", Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Console.SetOut(saved)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    Private Function Shown(ByVal f As Form) As Form
        f.Show()
        Application.DoEvents()
        card.GetStringBuilder().Clear()
        Return f
    End Function

    ' 1. Start: board count shown, selector limited to the boards, board 0 activated.
    <Fact> Public Sub DAStartShowsBoardsAndActivatesBoardZero()
        Dim f As New DA.Form1
        f.Show()
        Assert.Equal("2", f.Controls("lTotalBoard").Text)
        Assert.Equal(1D, CType(f.Controls("nudSelectBoard"), NumericUpDown).Maximum)
        Assert.Contains("PIO821_ActiveBoard(0)", card.ToString())
    End Sub

    ' 2. The scroll bar's 0..4095 maps onto 0..5 V, written with code 1.
    <Fact> Public Sub DAScrollWritesVoltage()
        Dim f As Form = Shown(New DA.Form1)
        CType(f.Controls("vsbV"), VScrollBar).Value = 4095
        Assert.Equal(" 5V", f.Controls("lShowv").Text)
        Assert.Contains("PIO821_DA(0, 1, 5)", card.ToString())
    End Sub

    ' 3. Switching to 10V recomputes the output and writes it with code 2.
    <Fact> Public Sub DASwitchTo10VRewritesWithCode2()
        Dim f As Form = Shown(New DA.Form1)
        CType(f.Controls("vsbV"), VScrollBar).Value = 4095
        CType(f.Controls("rbt10v"), RadioButton).PerformClick()
        Assert.Equal(" 10V", f.Controls("lShowv").Text)
        Assert.Contains("PIO821_DA(0, 2, 10)", card.ToString())
    End Sub

    ' 4. Another board is activated and gets the current output.
    <Fact> Public Sub DASelectBoardWritesToIt()
        Dim f As Form = Shown(New DA.Form1)
        CType(f.Controls("nudSelectBoard"), NumericUpDown).Value = 1
        Assert.Equal("PIO821_ActiveBoard(1)" & Environment.NewLine & "PIO821_DA(1, 1, 0)" & Environment.NewLine, card.ToString())
    End Sub

    ' 5. Exit closes boards 0 .. TotalBoard-1 and no other, then the window.
    <Fact> Public Sub DAExitClosesEveryBoard()
        Dim f As Form = Shown(New DA.Form1)
        CType(f.Controls("btnExit"), Button).PerformClick()
        Assert.Equal("PIO821_CloseBoard(0)" & Environment.NewLine & "PIO821_CloseBoard(1)" & Environment.NewLine, card.ToString())
        Assert.False(f.Visible)
    End Sub

    ' 6. Start: board count, selector limit and the first card type, range, JP1 setting and channel.
    <Fact> Public Sub PollingStartSelectsDefaults()
        Dim f As New polling.Form1
        f.Show()
        Assert.Equal("2", f.Controls("lblTotalBoard").Text)
        Assert.Equal(1D, CType(f.Controls("nudSelect"), NumericUpDown).Maximum)
        For Each name As String In {"cbxCardType", "cbxInputRange", "cbxJP1Seting", "cbxChannelNo"}
            Assert.Equal(0, CType(f.Controls(name), ComboBox).SelectedIndex)
        Next
        Assert.Equal(4, CType(f.Controls("cbxInputRange"), ComboBox).Items.Count)
    End Sub

    ' 7. The card type fills the input range list.
    <Fact> Public Sub PollingCardTypeFillsRanges()
        Dim f As Form = Shown(New polling.Form1)
        Dim ranges As ComboBox = f.Controls("cbxInputRange")
        Assert.Equal("-2.5 ~ 2.5", Trim(ranges.Items(1)))
        CType(f.Controls("cbxCardType"), ComboBox).SelectedIndex = 1
        Assert.Equal("-0.5 ~ 0.5", Trim(ranges.Items(1)))
    End Sub

    ' 8. The input range sets the full scale shown in the boxes and the config code sent on Active; a new card type
    ' starts again from its first range.
    <Fact> Public Sub PollingRangeSetsScaleAndCode()
        Dim f As Form = Shown(New polling.Form1)
        CType(f.Controls("cbxCardType"), ComboBox).SelectedIndex = 1
        CType(f.Controls("cbxInputRange"), ComboBox).SelectedIndex = 2
        Assert.Equal("0.05", f.Controls("tbxup").Text)
        Assert.Equal("-0.05", f.Controls("tbxdown").Text)
        CType(f.Controls("cbxCardType"), ComboBox).SelectedIndex = 0
        Assert.Equal("5", f.Controls("tbxup").Text)
        CType(f.Controls("cbxInputRange"), ComboBox).SelectedIndex = 3
        Assert.Equal("0.625", f.Controls("tbxup").Text)
        CType(f.Controls("btnActive"), Button).PerformClick()
        Assert.Contains("PIO821_SetChannelConfig(0, 0, 8)", card.ToString())
    End Sub

    ' 9. Active activates the board, configures the channel and locks the settings; Stop unlocks them.
    <Fact> Public Sub PollingActiveLocksAndStopUnlocks()
        Dim f As Form = Shown(New polling.Form1)
        Dim active As Button = f.Controls("btnActive")
        CType(f.Controls("nudSelect"), NumericUpDown).Value = 1
        CType(f.Controls("cbxChannelNo"), ComboBox).SelectedIndex = 3
        active.PerformClick()
        Assert.StartsWith("PIO821_ActiveBoard(1)" & Environment.NewLine & "PIO821_SetChannelConfig(1, 3, 1)", card.ToString())
        Assert.Equal("Stop", active.Text)
        Assert.False(f.Controls("cbxInputRange").Enabled)
        active.PerformClick()
        Assert.Equal("Active", active.Text)
        Assert.True(f.Controls("cbxInputRange").Enabled)
    End Sub

    ' 10. Each tick reads 200 samples of the channel and plots them in red, +full scale at y=130, 0 V at y=190.
    <Fact> Public Sub PollingPlotsChannelVoltage()
        Environment.SetEnvironmentVariable("PIO821_AI", "0,2.5")
        Dim f As Form = Shown(New polling.Form1)
        CType(f.Controls("cbxChannelNo"), ComboBox).SelectedIndex = 1
        CType(f.Controls("btnActive"), Button).PerformClick()
        Dim deadline As Date = Now.AddSeconds(5)
        Do While f.Controls("Label12").Text <> "200" And Now < deadline
            Application.DoEvents()
        Loop
        Assert.Contains("PIO821_ADsPolling(0, 200)", card.ToString())
        Dim screen As New Drawing.Bitmap(1, 121)
        Drawing.Graphics.FromImage(screen).CopyFromScreen(f.PointToScreen(New Drawing.Point(300, 130)), Drawing.Point.Empty, screen.Size)
        For y As Integer = 0 To 120
            Assert.Equal(y = 30, screen.GetPixel(0, y).ToArgb() = Drawing.Color.Red.ToArgb())
        Next
    End Sub

    ' 11. Exit stops polling and closes boards 0 .. count-1, then the window.
    <Fact> Public Sub PollingExitClosesEveryBoard()
        Dim f As Form = Shown(New polling.Form1)
        CType(f.Controls("btnActive"), Button).PerformClick()
        CType(f.Controls("btnExit"), Button).PerformClick()
        Assert.EndsWith("PIO821_CloseBoard(0)" & Environment.NewLine & "PIO821_CloseBoard(1)" & Environment.NewLine, card.ToString())
        Assert.False(f.Visible)
    End Sub

End Class
