Imports System.Data.SqlClient
Imports System.IO
Imports Stocks

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Once a run: the program itself is started, as the README starts it, and its login window
''' attaches STOCKSDB from its own folder; what it attached is kept for the start test. Before each
''' test that file gets the shipped database again, and the module is as after a login of the
''' first user, who has every right.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Shared ReadOnly ProgramFolder As String = Path.GetDirectoryName(New Uri(GetType(ProgramTest).Assembly.CodeBase).LocalPath)
    Private Shared ReadOnly Shipped As String = Path.Combine(ProgramFolder, "Shipped", "STOCKSDB_Data.MDF")
    Protected Shared ReadOnly AttachedFile As String = StartProgram()
    ''' <summary>A connection string to a database that the server does not have.</summary>
    Protected Shared ReadOnly Unreachable As String = constring1.Replace("STOCKSDB", "NOSUCHDB") & ";Connect Timeout=1"

    Private Shared Function StartProgram() As String
        Dim program = Process.Start(New ProcessStartInfo("mono", "Stocks.exe") With {.WorkingDirectory = ProgramFolder, .UseShellExecute = False})
        Try
            For i = 1 To 100
                Dim found = New SqlCommand("SELECT filename FROM master.dbo.sysdatabases WHERE name = 'STOCKSDB'", New SqlConnection(constring1.Replace("STOCKSDB", "master")))
                found.Connection.Open()
                Dim name = found.ExecuteScalar()
                found.Connection.Close()
                If name IsNot Nothing OrElse program.HasExited Then Return CStr(name)
                Threading.Thread.Sleep(200)
            Next
            Return Nothing
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Function

    Protected Sub New()
        File.Copy(Shipped, AttachedFile, True)
        ds = New DataSet
        SqlConnection1 = New SqlConnection
        USERNAME = "admin"
        M1 = True : M2 = True
        BUTTON1 = True : BUTTON2 = True : BUTTON3 = True : BUTTON4 = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open In Application.OpenForms.Cast(Of Form).ToList()
            open.Dispose()
        Next
    End Sub

    ''' <summary>Runs the action, answering each message box or file dialog it shows; gives the
    ''' boxes' captions and texts.</summary>
    Protected Shared Function Answering(reply As DialogResult, action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm" OrElse f.GetType().Name = "DialogForm").ToList()
                    Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If text IsNot Nothing Then shown.Add(box.Text & ": " & CStr(text.GetValue(box)))
                    box.DialogResult = reply
                Next
            End Sub
        watch.Start()
        Try
            action()
        Finally
            watch.Stop()
        End Try
        Return shown
    End Function

    Protected Shared Function Query(sql As String) As DataTable
        Dim table As New DataTable
        Call New SqlDataAdapter(sql, constring1).Fill(table)
        Return table
    End Function

    ''' <summary>Runs SQL on the database, its values as @p0, @p1 and so on.</summary>
    Protected Shared Sub Run(sql As String, ParamArray values As Object())
        Using con As New SqlConnection(constring1)
            Dim cmd As New SqlCommand(sql, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Lets the windows' timers run for a while.</summary>
    Protected Shared Sub Pump(milliseconds As Integer)
        Dim until = Now.AddMilliseconds(milliseconds)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Protected Shared Function Show(Of T As {Form, New})() As T
        Dim window As New T
        window.Show()
        Return window
    End Function
End Class
