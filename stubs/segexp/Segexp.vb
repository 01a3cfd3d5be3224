' Stand-in for segexp.exe, the licensed converter from the program's data file to SEG-2. Its
' licence cannot be had here, so it refuses every key: it writes no .sg2 and exits non-zero.
' Usage, as the program calls it: segexp.exe input.txt|output.sg2|LICENCE-KEY
Module Segexp
    Function Main(ByVal args As String()) As Integer
        Console.Error.WriteLine("segexp: the licence key is refused; no SEG-2 file written.")
        Return 2
    End Function
End Module
