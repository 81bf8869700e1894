' Stand-in for System.IO.Ports.SerialPort, compiled into the program on builds that are not for
' Windows in place of Mono's, whose Open() fails on a pseudo-terminal ("Inappropriate ioctl for
' device") and which never raises DataReceived on Linux. It reads and writes the port as a file,
' such as one end of a socat pseudo-terminal pair, and raises DataReceived from a reader thread
' after bytes arrive. Only the members that the program calls are here.
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
    End Class

    Public Class SerialPort

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property ReadTimeout As Integer = Timeout.Infinite
        Public Property WriteTimeout As Integer = Timeout.Infinite

        Public Event DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)

        Private ReadOnly Gate As New Object
        Private ReadOnly Received As New Queue(Of Byte)
        Private Reader As FileStream
        Private Writer As FileStream

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return Writer IsNot Nothing
            End Get
        End Property

        ''' <summary>Throws when the port can't be opened, such as when its path is gone.</summary>
        Public Sub Open()
            SyncLock Gate
                If IsOpen Then Throw New InvalidOperationException("The port is already open.")
                Reader = New FileStream(PortName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
                Try
                    Writer = New FileStream(PortName, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
                Catch
                    Reader.Dispose()
                    Reader = Nothing
                    Throw
                End Try
                Dim Listener As New Thread(AddressOf Listen) With {.IsBackground = True}
                Listener.Start(Reader)
            End SyncLock
        End Sub

        Private Sub Listen(ByVal Source As Object)
            Dim Chunk(255) As Byte
            Try
                Do
                    Dim Count As Integer = DirectCast(Source, FileStream).Read(Chunk, 0, Chunk.Length)
                    If Count <= 0 Then Exit Do
                    SyncLock Received
                        For Index As Integer = 0 To Count - 1
                            Received.Enqueue(Chunk(Index))
                        Next
                        Monitor.PulseAll(Received)
                    End SyncLock
                    RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs())
                Loop
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ObjectDisposedException
                ' The port was closed, or the device at its other end went away.
            End Try
        End Sub

        Public Sub Write(ByVal text As String)
            Dim Port As FileStream = Writer
            If Port Is Nothing Then Throw New InvalidOperationException("The port is closed.")
            Dim Bytes As Byte() = Encoding.ASCII.GetBytes(text)
            Port.Write(Bytes, 0, Bytes.Length)
            Port.Flush()
        End Sub

        ''' <summary>The next byte received; waits up to ReadTimeout milliseconds for one.</summary>
        Public Function ReadByte() As Integer
            SyncLock Received
                While Received.Count = 0
                    If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
                    If Not Monitor.Wait(Received, ReadTimeout) Then Throw New TimeoutException()
                End While
                Return Received.Dequeue()
            End SyncLock
        End Function

        Public ReadOnly Property BytesToRead As Integer
            Get
                SyncLock Received
                    Return Received.Count
                End SyncLock
            End Get
        End Property

        ''' <summary>Closes the port; does nothing when it is closed already.</summary>
        Public Sub Close()
            SyncLock Gate
                If Not IsOpen Then Return
                Writer.Dispose()
                Reader.Dispose()
                Writer = Nothing
                Reader = Nothing
            End SyncLock
            SyncLock Received
                Received.Clear()
                Monitor.PulseAll(Received)
            End SyncLock
        End Sub

    End Class

End Namespace
