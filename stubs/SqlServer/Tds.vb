' Part of the SQL Server stand-in: TDS packets in and out, and the tokens of a server's answer.
Imports System.IO
Imports System.Text

Public Class TdsReader
    Private ReadOnly Data As Byte()
    Public Position As Integer

    Public Sub New(data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Position >= Data.Length
        End Get
    End Property

    Public ReadOnly Property Remaining As Integer
        Get
            Return Data.Length - Position
        End Get
    End Property

    Public Function Bytes(count As Integer) As Byte()
        Dim result(count - 1) As Byte
        Array.Copy(Data, Position, result, 0, count)
        Position += count
        Return result
    End Function

    Public Function UInt8() As Byte
        Position += 1
        Return Data(Position - 1)
    End Function

    Public Function UInt16() As Integer
        Position += 2
        Return BitConverter.ToUInt16(Data, Position - 2)
    End Function

    Public Function Int32() As Integer
        Position += 4
        Return BitConverter.ToInt32(Data, Position - 4)
    End Function

    Public Function Int64() As Long
        Position += 8
        Return BitConverter.ToInt64(Data, Position - 8)
    End Function

    Public Function Unicode(chars As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(chars * 2))
    End Function

    ''' <summary>A partially length-prefixed value: total length, then chunks up to a zero one.</summary>
    Public Function Plp() As Byte()
        If Int64() = -1 Then Return Nothing
        Dim buffer As New MemoryStream
        Do
            Dim chunk = Int32()
            If chunk = 0 Then Exit Do
            buffer.Write(Bytes(chunk), 0, chunk)
        Loop
        Return buffer.ToArray()
    End Function
End Class

Public Class TdsWriter
    Public ReadOnly Buffer As New MemoryStream

    Public Sub UInt8(value As Integer)
        Buffer.WriteByte(CByte(value And &HFF))
    End Sub

    Public Sub Raw(data As Byte())
        Buffer.Write(data, 0, data.Length)
    End Sub

    Public Sub UInt16(value As Integer)
        Raw(BitConverter.GetBytes(CUShort(value And &HFFFF)))
    End Sub

    Public Sub Int32(value As Integer)
        Raw(BitConverter.GetBytes(value))
    End Sub

    Public Sub Int64(value As Long)
        Raw(BitConverter.GetBytes(value))
    End Sub

    ''' <summary>A string with a one-byte length in characters.</summary>
    Public Sub BVarChar(text As String)
        UInt8(text.Length)
        Raw(Encoding.Unicode.GetBytes(text))
    End Sub

    ''' <summary>A string with a two-byte length in characters.</summary>
    Public Sub UsVarChar(text As String)
        UInt16(text.Length)
        Raw(Encoding.Unicode.GetBytes(text))
    End Sub

    Public Sub Plp(data As Byte())
        Int64(data.Length)
        If data.Length > 0 Then
            Int32(data.Length)
            Raw(data)
        End If
        Int32(0)
    End Sub

    Public Sub EnvChange(kind As Integer, newValue As String, oldValue As String)
        UInt8(&HE3)
        UInt16(3 + 2 * (newValue.Length + oldValue.Length))
        UInt8(kind)
        BVarChar(newValue)
        BVarChar(oldValue)
    End Sub

    Public Sub Done(token As Integer, status As Integer, count As Long)
        UInt8(token)
        UInt16(status)
        ' The current-command field of every DONE token is always 0 here, whereas a real SQL
        ' Server sends the token of the statement that finished.
        UInt16(0)
        Int64(count)
    End Sub

    Public Sub [Error](number As Integer, severity As Integer, message As String)
        Dim body As New TdsWriter
        body.Int32(number)
        body.UInt8(1)
        body.UInt8(severity)
        body.UsVarChar(message)
        ' State is always 1, the server name "localhost", the procedure name empty and the line
        ' number 1, whereas a real SQL Server sends its own name and the state, procedure and line
        ' of the error.
        body.BVarChar("localhost")
        body.BVarChar("")
        body.Int32(1)
        UInt8(&HAA)
        UInt16(CInt(body.Buffer.Length))
        Raw(body.Buffer.ToArray())
    End Sub
End Class

Public Module Packets
    ''' <summary>One whole message: the packets up to the one marked end of message.</summary>
    Public Function ReadMessage(stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not Fill(stream, header) Then Return Nothing
            type = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not Fill(stream, body) Then Return Nothing
            message.Write(body, 0, body.Length)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Function Fill(stream As Stream, buffer As Byte()) As Boolean
        Dim done = 0
        While done < buffer.Length
            Dim n = stream.Read(buffer, done, buffer.Length - done)
            If n = 0 Then Return False
            done += n
        End While
        Return True
    End Function

    Public Sub WriteMessage(stream As Stream, type As Byte, payload As Byte(), packetSize As Integer)
        Dim offset = 0
        Dim id = 1
        Do
            Dim size = Math.Min(packetSize - 8, payload.Length - offset)
            Dim last = offset + size >= payload.Length
            Dim packet(size + 7) As Byte
            packet(0) = type
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            ' Bytes 4 and 5 stay 0 here, whereas a real server puts the session's process id
            ' there.
            packet(6) = CByte(id And &HFF)
            Array.Copy(payload, offset, packet, 8, size)
            stream.Write(packet, 0, packet.Length)
            offset += size
            id += 1
            If last Then Exit Do
        Loop
        stream.Flush()
    End Sub
End Module
