' Part of the SQL Server stand-in: one client's connection, from PRELOGIN to its last request.
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>A failure to report as SQL Server would, with its error number.</summary>
Public Class SqlFailure
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class

Public Class Session
    Private Const DONE As Integer = &HFD, DONEPROC As Integer = &HFE, DONEINPROC As Integer = &HFF
    ' Latin1_General_CI_AS: the collation the client takes for character parameters.
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly MasterPrefix As New Regex("\bmaster\s*\.\s*(dbo)?\s*\.\s*", RegexOptions.IgnoreCase)
    Private Shared ReadOnly BackupStatement As New Regex("^\s*backup\s+database\s+\[?(\w+)\]?\s+to\s+disk\s*=\s*(@\w+|N?'[^']*')(\s+with\s+init)?\s*;?\s*$", RegexOptions.IgnoreCase)

    Private ReadOnly Client As TcpClient
    Private PacketSize As Integer = 4096
    Private Database As String = "master"

    Public Sub New(client As TcpClient)
        Me.Client = client
    End Sub

    Public Sub Run()
        Try
            Using Client
                Dim stream = Client.GetStream()
                Dim type As Byte
                Do
                    Dim message = ReadMessage(stream, type)
                    If message Is Nothing Then Exit Do
                    Dim answer As New TdsWriter
                    Dim size = PacketSize
                    Select Case type
                        Case &H12
                            ' PRELOGIN: version 15.0.2000, encryption not supported.
                            answer.Raw(New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2})
                        Case &H10
                            Login(New TdsReader(message), answer)
                        Case &H1, &H3
                            Request(type, New TdsReader(message), answer)
                        ' An attention is acknowledged with the DONE attention flag, but nothing
                        ' is cancelled, unlike SQL Server, which stops the running request.
                        Case &H6
                            answer.Done(DONE, &H20, 0)
                        Case Else
                            answer.Error(4002, 16, "The incoming tabular data stream (TDS) protocol stream is incorrect.")
                            answer.Done(DONE, 2, 0)
                    End Select
                    WriteMessage(stream, 4, answer.Buffer.ToArray(), size)
                Loop
            End Using
        Catch ex As IOException
            ' The client went away.
        End Try
    End Sub

    ''' <summary>
    ''' Only the database name and the packet size are read from the login. User name and password
    ''' are never checked, so any login succeeds, where SQL Server rejects bad credentials.
    ''' </summary>
    Private Sub Login(r As TdsReader, answer As TdsWriter)
        r.Position = 8
        Dim requested = r.Int32()
        r.Position = 68
        Dim offset = r.UInt16()
        Dim length = r.UInt16()
        r.Position = offset
        Dim name = r.Unicode(length)
        If name = "" Then name = "master"
        If DatabaseFile(name) Is Nothing Then
            answer.Error(4060, 11, "Cannot open database """ & name & """ requested by the login. The login failed.")
            answer.Done(DONE, 2, 0)
            Return
        End If
        Database = name
        answer.EnvChange(1, name, "master")
        answer.UInt8(&HE3)
        answer.UInt16(8)
        answer.UInt8(7)
        answer.UInt8(5)
        answer.Raw(Collation)
        answer.UInt8(0)
        If requested >= 512 AndAlso requested <= 32767 Then PacketSize = requested
        answer.EnvChange(4, PacketSize.ToString(), "4096")
        Dim program = "Microsoft SQL Server"
        answer.UInt8(&HAD)
        answer.UInt16(10 + 2 * program.Length)
        answer.UInt8(1)
        answer.Raw(New Byte() {&H74, 0, 0, 4})
        answer.BVarChar(program)
        answer.Raw(New Byte() {15, 0, 7, &HD0})
        answer.Done(DONE, 0, 0)
    End Sub

    ''' <summary>A SQL batch (type 1) or an RPC (type 3); what fails is answered with an ERROR token.</summary>
    Private Sub Request(type As Byte, r As TdsReader, answer As TdsWriter)
        r.Position = r.Int32()
        Dim body As New TdsWriter
        Try
            If type = 1 Then
                Execute(r.Unicode((r.Remaining) \ 2), New Dictionary(Of String, Object), body, DONE)
            Else
                Rpc(r, body)
            End If
            answer.Raw(body.Buffer.ToArray())
        Catch ex As Exception
            Dim failure = Translate(ex)
            answer.Error(failure.Number, 16, failure.Message)
            answer.Done(If(type = 1, DONE, DONEPROC), 2, 0)
        End Try
    End Sub

    Private Sub Rpc(r As TdsReader, answer As TdsWriter)
        Dim nameLength = r.UInt16()
        Dim proc As String
        If nameLength = &HFFFF Then
            Dim id = r.UInt16()
            proc = If(id = 10, "sp_executesql", "procedure " & id)
        Else
            proc = r.Unicode(nameLength)
            proc = proc.Substring(proc.LastIndexOf("."c) + 1).Trim("["c, "]"c)
        End If
        r.UInt16()
        Dim values As New List(Of Object)
        Dim named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        While Not r.AtEnd
            Dim name = r.Unicode(r.UInt8())
            r.UInt8()
            Dim value = ReadValue(r)
            values.Add(value)
            If name <> "" Then named(name) = value
        End While
        ' Only sp_executesql and sp_attach_db are run. Any other procedure gives error 2812, where
        ' SQL Server runs its system procedures.
        Select Case proc.ToLowerInvariant()
            Case "sp_executesql"
                Dim parameters As New Dictionary(Of String, Object)
                For Each pair In named
                    If Not pair.Key.Equals("@stmt", StringComparison.OrdinalIgnoreCase) AndAlso Not pair.Key.Equals("@params", StringComparison.OrdinalIgnoreCase) Then parameters(pair.Key) = pair.Value
                Next
                Execute(CStr(values(0)), parameters, answer, DONEINPROC)
            Case "sp_attach_db"
                ' The log file in @filename2 is ignored and only the data file is recorded, unlike
                ' SQL Server, which attaches both files.
                Attach(CStr(named("@dbname")), CStr(named("@filename1")))
            Case Else
                Throw New SqlFailure(2812, "Could not find stored procedure '" & proc & "'.")
        End Select
        answer.UInt8(&H79)
        answer.Int32(0)
        answer.Done(DONEPROC, 0, 0)
    End Sub

    ''' <summary>One parameter value of an RPC, by its TYPE_INFO.</summary>
    Private Shared Function ReadValue(r As TdsReader) As Object
        Dim type = r.UInt8()
        Dim data As Byte()
        Select Case type
            Case &H26, &H6D, &H68 ' INTN, FLTN, BITN
                r.UInt8()
                Dim length = r.UInt8()
                If length = 0 Then Return DBNull.Value
                data = r.Bytes(length)
                If type = &H68 Then Return data(0) <> 0
                If type = &H6D Then Return If(length = 4, CDbl(BitConverter.ToSingle(data, 0)), BitConverter.ToDouble(data, 0))
                Select Case length
                    Case 1 : Return CLng(data(0))
                    Case 2 : Return CLng(BitConverter.ToInt16(data, 0))
                    Case 4 : Return CLng(BitConverter.ToInt32(data, 0))
                    Case Else : Return BitConverter.ToInt64(data, 0)
                End Select
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY
                Dim maxLength = r.UInt16()
                If type <> &HA5 AndAlso type <> &HAD Then r.Bytes(5)
                If maxLength = &HFFFF Then
                    data = r.Plp()
                Else
                    Dim length = r.UInt16()
                    data = If(length = &HFFFF, Nothing, r.Bytes(length))
                End If
            Case &H22, &H23, &H63 ' IMAGE, TEXT, NTEXT
                r.Int32()
                If type <> &H22 Then r.Bytes(5)
                Dim length = r.Int32()
                data = If(length = -1, Nothing, r.Bytes(length))
            Case Else
                Throw New SqlFailure(8009, "The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Type 0x" & type.ToString("X2") & " is not supported.")
        End Select
        If data Is Nothing Then Return DBNull.Value
        Select Case type
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(data)
            Case &HA7, &HAF, &H23 : Return Encoding.Latin1.GetString(data)
            Case Else : Return data
        End Select
    End Function

    ''' <summary>Runs one statement and answers its rows, or its count of rows affected.</summary>
    Private Sub Execute(sql As String, parameters As Dictionary(Of String, Object), answer As TdsWriter, doneToken As Integer)
        Dim target = Database
        If MasterPrefix.IsMatch(sql) Then
            sql = MasterPrefix.Replace(sql, "")
            target = "master"
        End If
        Dim status = If(doneToken = DONEINPROC, &H11, &H10)
        Dim statement = BackupStatement.Match(sql)
        If statement.Success Then
            Dim disk = statement.Groups(2).Value
            Backup(statement.Groups(1).Value, If(disk.StartsWith("@"), CStr(parameters(disk)), disk.Substring(disk.IndexOf("'"c) + 1).TrimEnd("'"c)))
            answer.Done(doneToken, status And Not &H10, 0)
            Return
        End If
        Using con = Open(target)
            Using cmd = con.CreateCommand()
                cmd.CommandText = sql
                For Each pair In parameters
                    cmd.Parameters.AddWithValue(pair.Key, pair.Value)
                Next
                Using reader = cmd.ExecuteReader()
                    If reader.FieldCount = 0 Then
                        answer.Done(doneToken, status, reader.RecordsAffected)
                    Else
                        answer.Done(doneToken, status, WriteRows(reader, answer))
                    End If
                End Using
            End Using
        End Using
    End Sub

    Private Shared Function Open(name As String) As SqliteConnection
        Dim file = DatabaseFile(name)
        If file Is Nothing Then Throw New SqlFailure(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        Dim con As New SqliteConnection("Data Source=" & file & If(file = MasterFile, "", ";Mode=ReadWrite;Pooling=False"))
        con.Open()
        Return con
    End Function

    ''' <summary>COLMETADATA and a ROW token for each row; the columns' types come from SQLite's
    ''' declared types, or for an expression from its values.</summary>
    Private Shared Function WriteRows(reader As SqliteDataReader, answer As TdsWriter) As Integer
        Dim count = reader.FieldCount
        Dim declared(count - 1) As String
        For i = 0 To count - 1
            Try
                declared(i) = reader.GetDataTypeName(i).ToUpperInvariant()
            Catch ex As InvalidOperationException
                declared(i) = ""
            End Try
        Next
        Dim rows As New List(Of Object())
        While reader.Read()
            Dim values(count - 1) As Object
            reader.GetValues(values)
            rows.Add(values)
        End While
        Dim kinds(count - 1) As Char
        answer.UInt8(&H81)
        answer.UInt16(count)
        For i = 0 To count - 1
            kinds(i) = Kind(declared(i), rows, i)
            answer.Int32(0)
            answer.UInt16(1)
            Select Case kinds(i)
                Case "I"c : answer.Raw(New Byte() {&H26, 4})
                Case "L"c : answer.Raw(New Byte() {&H26, 8})
                Case "F"c : answer.Raw(New Byte() {&H6D, 8})
                Case "B"c : answer.Raw(New Byte() {&H68, 1})
                Case "S"c
                    answer.Raw(New Byte() {&HE7, &HFF, &HFF})
                    answer.Raw(Collation)
                Case Else : answer.Raw(New Byte() {&HA5, &HFF, &HFF})
            End Select
            answer.BVarChar(reader.GetName(i))
        Next
        For Each values In rows
            answer.UInt8(&HD1)
            For i = 0 To count - 1
                WriteValue(answer, kinds(i), values(i))
            Next
        Next
        Return rows.Count
    End Function

    ''' <summary>
    ''' Column types come from SQLite's declared types. A DATE or DATETIME column therefore reaches
    ''' the client as nvarchar, where SQL Server sends a date type.
    ''' </summary>
    Private Shared Function Kind(declared As String, rows As List(Of Object()), column As Integer) As Char
        Dim wide = rows.Exists(Function(row) TypeOf row(column) Is Long AndAlso (CLng(row(column)) > Integer.MaxValue OrElse CLng(row(column)) < Integer.MinValue))
        If declared.Contains("BIGINT") OrElse (declared.Contains("INT") AndAlso wide) Then Return "L"c
        If declared.Contains("INT") Then Return "I"c
        If Regex.IsMatch(declared, "FLOAT|REAL|DOUB|MONEY|DECIMAL|NUMERIC") Then Return "F"c
        If declared.Contains("BIT") Then Return "B"c
        If Regex.IsMatch(declared, "CHAR|TEXT|DATE") Then Return "S"c
        If Regex.IsMatch(declared, "IMAGE|BINARY|BLOB") Then Return "X"c
        For Each row In rows
            If TypeOf row(column) Is Long Then Return If(wide, "L"c, "I"c)
            If TypeOf row(column) Is Double Then Return "F"c
            If TypeOf row(column) Is String Then Return "S"c
            If TypeOf row(column) Is Byte() Then Return "X"c
        Next
        Return "I"c
    End Function

    ''' <summary>A stored value as a number, as SQL Server converts text: empty text is 0.</summary>
    Private Shared Function Number(value As Object) As Double?
        If TypeOf value Is Long OrElse TypeOf value Is Double Then Return CDbl(value)
        Dim text = Convert.ToString(value, CultureInfo.InvariantCulture).Trim()
        If text = "" Then Return 0
        Dim result As Double
        If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, result) Then Return result
        Return Nothing
    End Function

    Private Shared Sub WriteValue(answer As TdsWriter, kind As Char, value As Object)
        Dim n As Double? = If(value Is DBNull.Value OrElse kind = "S"c OrElse kind = "X"c, Nothing, Number(value))
        Select Case kind
            Case "S"c, "X"c
                If value Is DBNull.Value Then
                    answer.Int64(-1)
                ElseIf TypeOf value Is Byte() Then
                    answer.Plp(If(kind = "X"c, CType(value, Byte()), Encoding.Unicode.GetBytes(Encoding.UTF8.GetString(CType(value, Byte())))))
                Else
                    Dim text = Convert.ToString(value, CultureInfo.InvariantCulture)
                    answer.Plp(If(kind = "S"c, Encoding.Unicode.GetBytes(text), Encoding.UTF8.GetBytes(text)))
                End If
            Case Else
                If Not n.HasValue Then
                    answer.UInt8(0)
                ElseIf kind = "I"c Then
                    answer.UInt8(4)
                    answer.Int32(CInt(Math.Truncate(n.Value)))
                ElseIf kind = "L"c Then
                    answer.UInt8(8)
                    answer.Int64(CLng(Math.Truncate(n.Value)))
                ElseIf kind = "F"c Then
                    answer.UInt8(8)
                    answer.Raw(BitConverter.GetBytes(n.Value))
                Else
                    answer.UInt8(1)
                    answer.UInt8(If(n.Value <> 0, 1, 0))
                End If
        End Select
    End Sub

    ''' <summary>BACKUP DATABASE name TO DISK = path WITH INIT: a consistent copy of the database's
    ''' file at that path, written over one that is there.</summary>
    Private Shared Sub Backup(name As String, disk As String)
        ' WITH INIT is optional in the pattern, but an existing file is deleted either way. SQL
        ' Server appends a backup set when INIT is absent. The file written is an SQLite copy, not
        ' a SQL Server backup.
        Dim target = disk.Replace("\"c, "/"c)
        Dim folder = Path.GetDirectoryName(Path.GetFullPath(target))
        Using con = Open(name)
            If Not Directory.Exists(folder) Then Throw New SqlFailure(3201, "Cannot open backup device '" & disk & "'. Operating system error 3(The system cannot find the path specified.).")
            File.Delete(target)
            Using cmd = con.CreateCommand()
                cmd.CommandText = "VACUUM INTO @path"
                cmd.Parameters.AddWithValue("@path", target)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>sp_attach_db: records the database's file, Windows '\' read as '/'.</summary>
    Private Shared Sub Attach(name As String, mdf As String)
        Dim file = Path.GetFullPath(mdf.Replace("\"c, "/"c))
        If DatabaseFile(name) IsNot Nothing Then Throw New SqlFailure(1801, "Database '" & name & "' already exists. Choose a different database name.")
        If Not IO.File.Exists(file) Then Throw New SqlFailure(5120, "Unable to open the physical file """ & mdf & """. Operating system error 2: ""2(The system cannot find the file specified.)"".")
        Using con As New SqliteConnection("Data Source=" & MasterFile)
            con.Open()
            Using cmd = con.CreateCommand()
                cmd.CommandText = "INSERT INTO sysdatabases (name, filename) VALUES (@name, @file)"
                cmd.Parameters.AddWithValue("@name", name)
                cmd.Parameters.AddWithValue("@file", file)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>SQLite's failures under SQL Server's numbers.</summary>
    Private Shared Function Translate(ex As Exception) As SqlFailure
        ' Every UNIQUE failure is reported as 2627, including those SQL Server reports as 2601 for
        ' a unique index. Any other SQLite error becomes 50000.
        If TypeOf ex Is SqlFailure Then Return CType(ex, SqlFailure)
        Dim missing = Regex.Match(ex.Message, "no such (table|column): ([\w.]+)")
        If missing.Success AndAlso missing.Groups(1).Value = "table" Then Return New SqlFailure(208, "Invalid object name '" & missing.Groups(2).Value & "'.")
        If missing.Success Then Return New SqlFailure(207, "Invalid column name '" & missing.Groups(2).Value & "'.")
        If ex.Message.Contains("UNIQUE constraint failed") Then Return New SqlFailure(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. " & ex.Message)
        Return New SqlFailure(50000, ex.Message)
    End Function
End Class
