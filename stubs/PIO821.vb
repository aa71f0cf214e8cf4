' Stand-in for the PIO-821 card and its Windows driver DLL, which can't be had here.
' PIO821_BOARDS: how many boards are present (1 when unset).
' PIO821_AI: each channel's input voltage in volts, comma-separated, channel 0 first; a channel not given reads 0 V.
' Every call prints one line with its name and arguments, so a run shows what reached the card.
Public Module PIO821

    Dim wChannels As New Dictionary(Of Short, Short)

    Private Function Boards() As Short
        Dim sBoards As String = Environment.GetEnvironmentVariable("PIO821_BOARDS")
        If sBoards Is Nothing Then Return 1
        Return Val(sBoards)
    End Function

    ' 0 for a present board, 1 for any other number.
    Private Function Absent(ByVal wBoard As Short) As Short
        If wBoard >= 0 And wBoard < Boards() Then Return 0
        Return 1
    End Function

    Public Function PIO821_TotalBoard() As Short
        Console.WriteLine("PIO821_TotalBoard()")
        Return Boards()
    End Function

    Public Function PIO821_ActiveBoard(ByVal wBoard As Short) As Short
        Console.WriteLine("PIO821_ActiveBoard(" & wBoard & ")")
        Return Absent(wBoard)
    End Function

    Public Function PIO821_CloseBoard(ByVal wBoard As Short) As Short
        Console.WriteLine("PIO821_CloseBoard(" & wBoard & ")")
        Return Absent(wBoard)
    End Function

    Public Function PIO821_DA(ByVal wBoard As Short, ByVal wCode As Short, ByVal fVolts As Single) As Short
        Console.WriteLine("PIO821_DA(" & wBoard & ", " & wCode & "," & Str(fVolts) & ")")
        Return Absent(wBoard)
    End Function

    Public Function PIO821_SetChannelConfig(ByVal wBoard As Short, ByVal wChannel As Short, ByVal wConfig As Short) As Short
        Console.WriteLine("PIO821_SetChannelConfig(" & wBoard & ", " & wChannel & ", " & wConfig & ")")
        If Absent(wBoard) Then Return 1
        wChannels(wBoard) = wChannel
        Return 0
    End Function

    ' Fills dwCount samples, from fValue on, with the configured channel's input voltage.
    Public Function PIO821_ADsPolling(ByVal wBoard As Short, ByRef fValue As Single, ByVal dwCount As Integer) As Short
        Dim wChannel As Short
        Dim fVolts As Single
        Dim sInputs() As String = Split(Environment.GetEnvironmentVariable("PIO821_AI"), ",")

        Console.WriteLine("PIO821_ADsPolling(" & wBoard & ", " & dwCount & ")")
        If Absent(wBoard) Then Return 1
        wChannels.TryGetValue(wBoard, wChannel)
        If wChannel < sInputs.Length Then fVolts = Val(sInputs(wChannel))
        For i As Integer = 0 To dwCount - 1
            System.Runtime.CompilerServices.Unsafe.Add(fValue, i) = fVolts
        Next
        Return 0
    End Function

End Module
