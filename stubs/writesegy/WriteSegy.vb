' Stand-in for writesegy.exe, the outside converter from the program's data file
' (data\data_trigger.txt, as intestazione_file and its callers write it) to a SEG-Y file.
' Usage, as the program calls it: writesegy.exe -o "output.sgy" -i data\data_trigger.txt
Imports System.Globalization
Imports System.Text

Module WriteSegy
    Function Main(ByVal args As String()) As Integer
        Dim output = args(Array.IndexOf(args, "-o") + 1)
        Dim input = args(Array.IndexOf(args, "-i") + 1)
        Dim lines = File.ReadAllLines(input)
        ' Header: the line after "Intervallo di campionamento=" holds e.g. "500 usec".
        Dim at = Array.FindIndex(lines, Function(l) l.Trim() = "Intervallo di campionamento=")
        Dim interval = CInt(Double.Parse(lines(at + 1).Trim().Split(" "c)(0), CultureInfo.InvariantCulture))
        ' Then "Canale numero k" and one value a line (Write# may end it with a comma).
        Dim traces As New List(Of List(Of Single))
        For Each line In lines.Skip(at + 2)
            If line.StartsWith("Canale numero") Then
                traces.Add(New List(Of Single))
            ElseIf traces.Count > 0 AndAlso line.Trim(" "c, ","c) <> "" Then
                traces(traces.Count - 1).Add(Single.Parse(line.Trim(" "c, ","c), CultureInfo.InvariantCulture))
            End If
        Next
        Dim samples = If(traces.Count = 0, 0, traces(0).Count)

        Using segy As New BinaryWriter(File.Create(output))
            Dim text As New StringBuilder
            text.Append("C01 SEG-Y written from " & Path.GetFileName(input).PadRight(56))
            text.Append(("C02 " & traces.Count & " traces of " & samples & " samples, " & interval & " usec").PadRight(80))
            segy.Write(Encoding.ASCII.GetBytes(text.ToString().PadRight(3200)))
            Dim binary(399) As Byte
            PutShort(binary, 12, traces.Count)  ' data traces per ensemble
            PutShort(binary, 16, interval)      ' sample interval, usec
            PutShort(binary, 20, samples)       ' samples per trace
            PutShort(binary, 24, 5)             ' format: 4-byte IEEE float
            segy.Write(binary)
            For k = 0 To traces.Count - 1
                Dim header(239) As Byte
                PutInt(header, 0, k + 1)        ' trace sequence number
                PutShort(header, 114, samples)
                PutShort(header, 116, interval)
                segy.Write(header)
                For Each value In traces(k)
                    Dim bytes = BitConverter.GetBytes(value)
                    If BitConverter.IsLittleEndian Then Array.Reverse(bytes)
                    segy.Write(bytes)
                Next
            Next
        End Using
        Return 0
    End Function

    Private Sub PutShort(ByVal buffer As Byte(), ByVal offset As Integer, ByVal value As Integer)
        buffer(offset) = CByte((value >> 8) And &HFF)
        buffer(offset + 1) = CByte(value And &HFF)
    End Sub

    Private Sub PutInt(ByVal buffer As Byte(), ByVal offset As Integer, ByVal value As Integer)
        PutShort(buffer, offset, value >> 16)
        PutShort(buffer, offset + 2, value And &HFFFF)
    End Sub
End Module
