' Stand-in for the W2Z master board and the units it reaches by radio. It reads the program's
' 32-byte commands on standard input (a pseudo-terminal made by socat) and answers on standard
' output as the board's protocol goes; each command is logged on standard error.
' Usage: board.exe [units] [trigger delay ms], units as "1-24,2561,3841" (the default).
Module Board
    Private ReadOnly units As New HashSet(Of Integer)
    Private triggerDelay As Integer = 1500
    Private output As Stream
    Private rate As Integer = 2000          ' Hz, from the last set-up
    Private samples As Integer = 256        ' record length, from the last set-up
    Private onset As Integer = -1           ' corrected trigger offset (&H5C), in samples
    Private programmed As Integer           ' code of the unit on the programming link
    Private shot As Integer                 ' shots taken, so that each record differs

    Sub Main(ByVal args As String())
        For Each part In If(args.Length > 0, args(0), "1-24,2561,3841").Split(","c)
            Dim ends = part.Split("-"c)
            For u = CInt(ends(0)) To CInt(ends(ends.Length - 1))
                units.Add(u)
            Next
        Next
        If args.Length > 1 Then triggerDelay = CInt(args(1))
        programmed = units.Min()
        Dim input = Console.OpenStandardInput()
        output = Console.OpenStandardOutput()
        Dim command(31) As Byte
        Do
            Dim got = 0
            While got < 32
                Dim n = input.Read(command, got, 32 - got)
                If n <= 0 Then Return
                got += n
            End While
            Handle(command)
        Loop
    End Sub

    Private Sub Handle(ByVal c As Byte())
        Dim unit = c(0) * 256 + c(1)
        Dim word = c(5) * 256 + c(6)
        Console.Error.WriteLine("cmd {0:X2} unit {1} word {2} type {3}", c(31), unit, word, c(10))
        Select Case c(31)
            Case &H10
                Reply(programmed \ 256, programmed Mod 256)
            Case &H12
                programmed = unit
            Case &H20
                Dim battery = 415 - (unit Mod 8) * 15   ' units 7, 15, 23 ... run low
                If units.Contains(unit) Then Reply(battery \ 256, battery Mod 256)
            Case &H30
                If units.Contains(unit) Then Reply(If(unit Mod 8 = 7, 0, 1))
            Case &H50, &H52
                rate = 16000 >> (c(5) - 1)
                samples = 32 << c(6)
                If c(31) = &H50 Then
                    If Not units.Contains(unit) Then Return  ' no such master board
                    Thread.Sleep(1000 * samples \ rate)
                    shot += 1
                    Reply(0, 0, 0)
                ElseIf units.Contains(3841) Then
                    Thread.Sleep(triggerDelay)      ' the trigger unit fires by itself
                    Reply(1)
                End If
            Case &H58
                Thread.Sleep(1000 * samples \ rate)
                shot += 1
                Dim offset = samples \ 16
                Reply(0, offset \ 256, offset Mod 256)
            Case &H5C
                onset = word
            Case &H70
                If units.Contains(unit) Then Reply(Record(unit, word))
        End Select
    End Sub

    Private Sub Reply(ParamArray bytes As Byte())
        Thread.Sleep(30)    ' the radio round trip
        output.Write(bytes, 0, bytes.Length)
        output.Flush()
    End Sub

    ''' <summary>
    ''' n samples of a unit as n*3 bytes: 32-byte frames of ten 24-bit big-endian samples and two
    ''' filler bytes. A 40 Hz wavelet arrives later at farther units, over a little noise.
    ''' </summary>
    Private Function Record(ByVal unit As Integer, ByVal n As Integer) As Byte()
        Dim bytes(n * 3 - 1) As Byte
        Dim noise As New Random(unit * 7919 + shot)
        Dim arrival = If(onset >= 0, onset, samples \ 8) + unit * samples \ 64
        Dim k = 0
        For frame = 0 To bytes.Length \ 32 - 1
            For s = 0 To 9
                Dim t = (k - arrival) / rate
                Dim value = noise.Next(-200, 201)
                If t >= 0 Then value += CInt(400000 * Math.Exp(-t / 0.05) * Math.Sin(2 * Math.PI * 40 * t))
                Dim at = frame * 32 + s * 3
                bytes(at) = CByte((value >> 16) And &HFF)
                bytes(at + 1) = CByte((value >> 8) And &HFF)
                bytes(at + 2) = CByte(value And &HFF)
                k += 1
            Next
        Next
        Return bytes
    End Function
End Module
