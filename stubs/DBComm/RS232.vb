' Stand-in for the DBComm serial-port library, which no package registry serves. It holds only the
' members that Form1 calls. Port n is the file "COMn" in the working directory, opened as a stream:
' a virtual null-modem cable made with socat (see README) puts one there. The line settings are
' kept, but such a cable has no baud rate, data size or parity to set.
Imports System.IO
Imports System.Text
Imports System.Threading

Public Class CommEventArgs
    Inherits EventArgs

    Public ReadOnly [Event] As Integer

    Public Sub New(ByVal commEvent As Integer)
        [Event] = commEvent
    End Sub
End Class

Public Class RS232
    Public Enum BaudRates
        Baud300 = 300
        Baud600 = 600
        Baud1200 = 1200
        Baud2400 = 2400
        Baud4800 = 4800
        Baud9600 = 9600
        Baud19200 = 19200
        Baud38400 = 38400
        Baud57600 = 57600
    End Enum

    Public Enum DataSizes
        Data7 = 7
        Data8 = 8
    End Enum

    Public Enum Parities
        None
        Odd
        Even
        Mark
    End Enum

    Public Enum StopBits
        StopBit_1 = 1
    End Enum

    ' Event code raised when bytes have arrived.
    Private Const EventReceive As Integer = 2

    Public Event OnComm(ByVal sender As Object, ByVal e As CommEventArgs)

    Public Property CommPort As Integer
    Public Property BaudRate As BaudRates
    Public Property DataSize As DataSizes
    Public Property Parity As Parities
    Public Property StopBit As StopBits
    Public Property InBufferSize As Integer
    ' Most characters one Input call takes; 0 takes all.
    Public Property InputLength As Integer
    ' Characters that must be waiting before a receive event is raised; 0 raises none.
    Public Property ReceiveThreshold As Integer

    ' Events are raised on the thread that created this object.
    Private ReadOnly _context As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext())
    Private ReadOnly _inBuffer As New StringBuilder
    Private _reader As FileStream
    Private _writer As FileStream
    Private _reading As Thread
    Private _closing As Boolean

    Public Property PortOpen As Boolean
        Get
            Return _writer IsNot Nothing
        End Get
        Set(ByVal value As Boolean)
            If value = PortOpen Then Return
            If value Then
                Dim path As String = "COM" & CommPort
                _reader = New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
                _writer = New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
                _closing = False
                _reading = New Thread(AddressOf ReadLoop)
                _reading.IsBackground = True
                _reading.Start()
            Else
                ' A read in progress ends first, so that no byte it takes is lost.
                _closing = True
                _reading.Join()
                _reader.Dispose()
                _writer.Dispose()
                _reader = Nothing
                _writer = Nothing
            End If
        End Set
    End Property

    Public Sub Output(ByVal data As Byte())
        If Not PortOpen Then Throw New InvalidOperationException("Port is not open")
        _writer.Write(data, 0, data.Length)
        _writer.Flush()
    End Sub

    Public ReadOnly Property InBufferCount As Integer
        Get
            SyncLock _inBuffer
                Return _inBuffer.Length
            End SyncLock
        End Get
    End Property

    Public Function Input() As String
        SyncLock _inBuffer
            Dim count As Integer = _inBuffer.Length
            If InputLength > 0 Then count = Math.Min(count, InputLength)
            Dim text As String = _inBuffer.ToString(0, count)
            _inBuffer.Remove(0, count)
            Return text
        End SyncLock
    End Function

    ' Runs until the port is closed, or the cable is gone; each read that brings bytes raises one
    ' receive event. A read on the virtual cable gives up after a tenth of a second with no byte.
    Private Sub ReadLoop()
        Dim bytes(Math.Max(InBufferSize, 1) - 1) As Byte
        Try
            Do Until _closing
                Dim count As Integer = _reader.Read(bytes, 0, bytes.Length)
                If count = 0 Then Continue Do
                Dim waiting As Integer
                SyncLock _inBuffer
                    For i As Integer = 0 To count - 1
                        _inBuffer.Append(ChrW(bytes(i)))
                    Next
                    waiting = _inBuffer.Length
                End SyncLock
                If ReceiveThreshold > 0 AndAlso waiting >= ReceiveThreshold Then
                    _context.Post(Sub(state) RaiseEvent OnComm(Me, New CommEventArgs(EventReceive)), Nothing)
                End If
            Loop
        Catch ex As IOException
        End Try
    End Sub
End Class
