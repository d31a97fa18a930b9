' Stand-in for the PCI-1002 card's driver (its Windows DLL and header module), which this machine
' lacks: it simulates a card. P100X_BOARDS in the environment sets how many boards it finds (1
' when unset). Channel c carries a sine wave of amplitude 10/(c+1) V and frequency 100*(c+1) Hz,
' starting at 0 V on each acquisition and clipped to the input range of the channel's config code.
' Every function returns 0 for no error and non-zero for an error.
Public Module P100x

    Dim wBoards As Int16                    'Boards found by P100X_DriverInit
    Dim bScan As Boolean                    'Channel-scan mode
    Dim wScanChannel() As Int16 = {0}       'Scan list: channels and their config codes
    Dim wScanConfig() As Int16 = {0}

    Public Function P100X_DriverInit(ByRef wTotalBoards As Int16) As Int16
        Dim sBoards As String = Environ("P100X_BOARDS")
        If sBoards = "" Then sBoards = "1"
        wBoards = CShort(sBoards)
        wTotalBoards = wBoards
        If wBoards = 0 Then Return 1
        Return 0
    End Function

    Public Function P100X_DriverClose() As Int16
        wBoards = 0
        bScan = False
        Return 0
    End Function

    Public Function P100X_ActiveBoard(ByVal wBoardNo As Int16) As Int16
        If wBoardNo < 0 Or wBoardNo >= wBoards Then Return 1
        Return 0
    End Function

    Public Function P100X_ChScanEnable() As Int16
        bScan = True
        Return 0
    End Function

    Public Function P100X_ChScanDisable() As Int16
        bScan = False
        Return 0
    End Function

    'wChannel and wConfig are the first elements of arrays of wCount entries each
    Public Function P100X_SetChannelScan(ByRef wChannel As Int16, ByRef wConfig As Int16, ByVal wCount As Int16) As Int16
        Dim i As Integer
        Dim wNewChannel(wCount - 1) As Int16
        Dim wNewConfig(wCount - 1) As Int16

        For i = 0 To wCount - 1
            wNewChannel(i) = System.Runtime.CompilerServices.Unsafe.Add(wChannel, i)
            wNewConfig(i) = System.Runtime.CompilerServices.Unsafe.Add(wConfig, i)
            If wNewChannel(i) < 0 Or wNewChannel(i) > 31 Or InputRange(wNewConfig(i)) = 0 Then Return 1
        Next
        wScanChannel = wNewChannel
        wScanConfig = wNewConfig
        Return 0
    End Function

    'Volts of a config code's ±range: 0..3 on PCI-1002L, 16..19 on PCI-1002H; 0 for any other code
    Private Function InputRange(ByVal wConfig As Int16) As Double
        Select Case wConfig
            Case 0 To 3
                Return 10 / 2 ^ wConfig
            Case 16 To 19
                Return 10 / 10 ^ (wConfig - 16)
        End Select
        Return 0
    End Function

    'Fills dwCount readings for each scanned channel, one channel after the other, from fBuffer on.
    'The pacer divides a 4 MHz clock by wDivisor, so reading k is taken at k * wDivisor / 4 MHz.
    Public Function P100X_AdMultiPacerF(ByRef fBuffer As Single, ByVal dwCount As Integer, ByVal wDivisor As Integer) As Int16
        Dim s, k, c As Integer
        Dim dV, dRange As Double

        If wDivisor < 1 Or wDivisor > 65535 Then Return 1
        'Without scan mode only the first channel of the list is read
        For s = 0 To IIf(bScan, wScanChannel.Length, 1) - 1
            c = wScanChannel(s)
            dRange = InputRange(wScanConfig(s))
            For k = 0 To dwCount - 1
                dV = 10 / (c + 1) * Math.Sin(2 * Math.PI * 100 * (c + 1) * k * wDivisor / 4000000)
                System.Runtime.CompilerServices.Unsafe.Add(fBuffer, s * dwCount + k) = Math.Max(-dRange, Math.Min(dRange, dV))
            Next
        Next
        Return 0
    End Function

End Module
