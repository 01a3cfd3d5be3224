Imports System.Diagnostics

''' <summary>
''' The board's stand-in (stubs/board) behind a pseudo-terminal linked at a /dev/ttyUSB name, as
''' the start command runs it; what it logs of each command it receives is kept in Commands.
''' </summary>
Public Class Board
    Implements IDisposable

    Private ReadOnly socat As Process
    Public ReadOnly Port As String
    Public ReadOnly Commands As New List(Of String)

    Public Sub New(Optional ByVal units As String = "1-24,2561,3841", Optional ByVal port As String = "/dev/ttyUSB5")
        Me.Port = port
        Dim exe = Path.GetFullPath(Path.Combine(Program.Folder, "..", "..", "..", "stubs", "board", "bin", "Debug", "board.exe"))
        socat = New Process With {.StartInfo = New ProcessStartInfo("socat", $"PTY,link={port},raw,echo=0 ""EXEC:mono {exe} {units.Replace(",", "\,")}""") With {
            .UseShellExecute = False, .RedirectStandardError = True}}
        AddHandler socat.ErrorDataReceived, Sub(s, e)
                                                If e.Data Is Nothing Then Return
                                                SyncLock Commands
                                                    Commands.Add(e.Data)
                                                End SyncLock
                                            End Sub
        socat.Start()
        socat.BeginErrorReadLine()
        UI.WaitFor(Function() File.Exists(port), 10)
    End Sub

    ''' <summary>The commands received so far with this opcode (two hex digits).</summary>
    Public Function Received(ByVal opcode As String) As List(Of String)
        SyncLock Commands
            Return Commands.Where(Function(c) c.StartsWith("cmd " & opcode)).ToList()
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not socat.HasExited Then socat.Kill()
        socat.WaitForExit()
        File.Delete(Port)
    End Sub
End Class
