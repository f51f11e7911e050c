Imports System.IO.Ports
Imports System.Text
Imports System.Threading

''' <summary>
''' The program's serial port to the acquisition board, over System.IO.Ports.SerialPort. Read waits a
''' short time for the bytes asked for and keeps what came in InputStreamString.
''' </summary>
Public Class Rs232
    Public Enum DataParity
        Parity_None = Parity.None
    End Enum

    Public Enum DataStopBit
        StopBit_1 = StopBits.One
    End Enum

    ' How long Read waits for the bytes asked for, in milliseconds.
    Const ReadTimeout As Integer = 150
    Dim Port As SerialPort
    Dim mInputStreamString As String = ""

    ''' <summary>
    ''' Opens COM(PortNumber). Throws when the port does not exist or cannot be opened.
    ''' </summary>
    Public Sub Open(ByVal PortNumber As Integer, ByVal BaudRate As Integer, ByVal DataBits As Integer, ByVal Parity As DataParity, ByVal StopBit As DataStopBit, ByVal BufferSize As Integer)
        Close()
        Port = New SerialPort("COM" & PortNumber, BaudRate, CType(Parity, Parity), DataBits, CType(StopBit, StopBits))
        Port.ReadBufferSize = Math.Max(BufferSize, 4096)
        Port.WriteBufferSize = Math.Max(BufferSize, 4096)
        Port.Encoding = Encoding.ASCII
        Port.Open()
    End Sub

    Public Sub Close()
        If Port IsNot Nothing Then
            If Port.IsOpen Then Port.Close()
            Port = Nothing
        End If
    End Sub

    Public Sub ClearBothBuffers()
        If Port IsNot Nothing AndAlso Port.IsOpen Then
            Port.DiscardInBuffer()
            Port.DiscardOutBuffer()
        End If
    End Sub

    Public Sub WriteToPort(ByVal Buffer() As Byte)
        Port.Write(Buffer, 0, Buffer.Length)
    End Sub

    Public Sub WriteStringToPort(ByVal Text As String)
        WriteToPort(Encoding.ASCII.GetBytes(Text))
    End Sub

    ''' <summary>
    ''' Waits up to ReadTimeout for Count bytes. Returns how many came, or -1 when none came or the
    ''' port is not open; it never throws.
    ''' </summary>
    Public Function Read(ByVal Count As Integer) As Integer
        Dim Received As New StringBuilder()
        Dim Deadline As Date = Date.Now.AddMilliseconds(ReadTimeout)
        Try
            Do While Port IsNot Nothing AndAlso Port.IsOpen AndAlso Received.Length < Count
                Dim Waiting As Integer = Port.BytesToRead
                If Waiting > 0 Then
                    Dim Chunk(Math.Min(Waiting, Count - Received.Length) - 1) As Byte
                    Dim Got As Integer = Port.Read(Chunk, 0, Chunk.Length)
                    Received.Append(Encoding.ASCII.GetString(Chunk, 0, Got))
                ElseIf Date.Now > Deadline Then
                    Exit Do
                Else
                    Thread.Sleep(2)
                End If
            Loop
        Catch
        End Try
        mInputStreamString = Received.ToString()
        If Received.Length = 0 Then Return -1
        Return Received.Length
    End Function

    ''' <summary>
    ''' The text the last Read got, "" when none.
    ''' </summary>
    Public ReadOnly Property InputStreamString() As String
        Get
            Return mInputStreamString
        End Get
    End Property
End Class
