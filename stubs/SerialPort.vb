' Stand-in for System.IO.Ports.SerialPort, whose Mono build cannot open a pseudo-terminal, set
' ReceivedBytesThreshold or raise DataReceived. Compiled into the program only off Windows. It
' moves raw bytes through the device file named by PortName and knows nothing of the board.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
    End Class

    Public Class SerialPort
        Inherits Component

        Private input, output As FileStream
        Private ReadOnly received As New List(Of Byte)

        Public Property PortName As String = ""
        Public Property BaudRate As Integer = 9600
        Public Property Parity As Parity
        Public Property DataBits As Integer = 8
        Public Property StopBits As StopBits = StopBits.One
        Public Property ReadTimeout As Integer = -1
        Public Property WriteTimeout As Integer = -1
        Public Property ReadBufferSize As Integer = 4096
        Public Property ReceivedBytesThreshold As Integer = 1

        ''' <summary>Raised from the reader thread once BytesToRead reaches ReceivedBytesThreshold.</summary>
        Public Event DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso IsOpen Then
                input.Dispose()
                output.Dispose()
                input = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return input IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            If Not File.Exists(PortName) Then Throw New IOException("The port '" & PortName & "' does not exist.")
            ' BaudRate, Parity, DataBits, StopBits, ReadBufferSize and WriteTimeout are never
            ' applied to the device in this stub, whereas System.IO.Ports configures the port with
            ' them when it opens.
            output = New FileStream(PortName, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            input = New FileStream(PortName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            Dim reader As New Thread(AddressOf ReadLoop) With {.IsBackground = True}
            reader.Start()
        End Sub

        Private Sub ReadLoop()
            Dim chunk(4095) As Byte
            Do
                Dim n As Integer
                Try
                    n = input.Read(chunk, 0, chunk.Length)
                Catch ex As Exception
                    Exit Do
                End Try
                If n <= 0 Then Exit Do
                Dim enough As Boolean
                SyncLock received
                    received.AddRange(New ArraySegment(Of Byte)(chunk, 0, n))
                    enough = received.Count >= ReceivedBytesThreshold
                    Monitor.PulseAll(received)
                End SyncLock
                If enough Then RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs)
            Loop
        End Sub

        Public ReadOnly Property BytesToRead As Integer
            Get
                SyncLock received
                    Return received.Count
                End SyncLock
            End Get
        End Property

        Public Sub DiscardInBuffer()
            SyncLock received
                received.Clear()
            End SyncLock
        End Sub

        Public Sub Write(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer)
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            output.Write(buffer, offset, count)
            output.Flush()
        End Sub

        ''' <summary>Takes up to count bytes, waiting ReadTimeout ms for the first one.</summary>
        Public Function Read(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer) As Integer
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            SyncLock received
                If received.Count = 0 AndAlso Not Monitor.Wait(received, ReadTimeout) Then
                    Throw New TimeoutException("The operation has timed out.")
                End If
                Dim n As Integer = Math.Min(count, received.Count)
                received.CopyTo(0, buffer, offset, n)
                received.RemoveRange(0, n)
                Return n
            End SyncLock
        End Function
    End Class
End Namespace
