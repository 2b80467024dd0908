Imports System.Data.SqlClient
Imports Microsoft.Win32

''' <summary>
''' What the windows share: the signed-in user and rights, the one connection, adapter and DataSet,
''' the program's registry key, and the database helpers.
''' </summary>
Public Module RSSMODULE
    Public USERNAME As String
    Public PASSWORD As String

    ' Rights read from USERS.USR5..USR16 at login: M1..M8 the menus, BUTTON1..BUTTON4 the save,
    ' edit, delete and review buttons.
    Public M1, M2, M3, M4, M5, M6, M7, M8 As Boolean
    Public BUTTON1, BUTTON2, BUTTON3, BUTTON4 As Boolean

    Public constring1 As String = "Data Source=localhost;Initial Catalog=STOCKSDB;User ID=STOCKS;Password=STOCKS"

    Public SqlConnection1 As New SqlConnection
    Public SqlDataAdapter1 As SqlDataAdapter
    Public ds As New DataSet

    Public mykey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Stocks")

    Private Function MASTERCONSTRING() As String
        Dim BUILDER As New SqlConnectionStringBuilder(constring1)
        BUILDER.InitialCatalog = "master"
        Return BUILDER.ConnectionString
    End Function

    ''' <summary>
    ''' True when the server already has database STOCKSDB.
    ''' </summary>
    Public Function GETATTACHDATABASENAME() As Boolean
        Using CON As New SqlConnection(MASTERCONSTRING())
            Dim CMD As New SqlCommand("SELECT COUNT(*) FROM master.dbo.sysdatabases WHERE name = @NAME", CON)
            CMD.Parameters.Add("@NAME", SqlDbType.NVarChar).Value = "STOCKSDB"
            CON.Open()
            Return CMD.ExecuteScalar > 0
        End Using
    End Function

    Public Sub ATTACHDATABASENAME(ByVal DBNAME As String, ByVal MDF As String, ByVal LDF As String)
        Using CON As New SqlConnection(MASTERCONSTRING())
            Dim CMD As New SqlCommand("sp_attach_db", CON)
            CMD.CommandType = CommandType.StoredProcedure
            CMD.Parameters.Add("@dbname", SqlDbType.NVarChar).Value = DBNAME
            CMD.Parameters.Add("@filename1", SqlDbType.NVarChar).Value = MDF
            CMD.Parameters.Add("@filename2", SqlDbType.NVarChar).Value = LDF
            CON.Open()
            CMD.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Fills COMBO with the distinct values of FIELD in TABLE.
    ''' </summary>
    Public Sub FILLCOMBOBOX(ByVal TABLE As String, ByVal FIELD As String, ByVal COMBO As ComboBox)
        On Error Resume Next
        Dim DT As New DataTable
        Dim DA As New SqlDataAdapter("SELECT DISTINCT " & FIELD & " FROM " & TABLE, constring1)
        DA.Fill(DT)
        COMBO.Items.Clear()
        For Each ROW As DataRow In DT.Rows
            COMBO.Items.Add(ROW(0).ToString)
        Next
    End Sub

    ''' <summary>
    ''' Deletes the row of TABLE whose FIELD equals KEYBOX.Text, after asking when ASK is True.
    ''' </summary>
    Public Sub MYDELETERECORD(ByVal TABLE As String, ByVal FIELD As String, ByVal KEYBOX As TextBox, ByVal BS As BindingSource, ByVal ASK As Boolean)
        On Error Resume Next
        If ASK Then
            If MessageBox.Show("هل تريد حذف هذا السجل؟", "حذف سجل", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading) <> DialogResult.Yes Then Exit Sub
        End If
        Dim CON As New SqlConnection(constring1)
        Dim CMD As New SqlCommand("DELETE FROM " & TABLE & " WHERE " & FIELD & " = @KEY", CON)
        CMD.Parameters.Add("@KEY", SqlDbType.NVarChar).Value = KEYBOX.Text.Trim
        CON.Open()
        CMD.ExecuteNonQuery()
        CON.Close()
    End Sub

    ''' <summary>
    ''' Tells the user that the record was not saved, and why.
    ''' </summary>
    Public Sub NOTSAVED(ByVal REASON As String)
        MessageBox.Show("لم يتم حفظ السجل" + vbCrLf + REASON, "حفظ سجل", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
    End Sub

    ''' <summary>
    ''' 0 shuts Windows down, 1 restarts it, 2 logs the user off.
    ''' </summary>
    Public Sub MYSHUTDOWN(ByVal N As Integer)
        On Error Resume Next
        Select Case N
            Case 0
                Shell("shutdown.exe -s -t 0", AppWinStyle.Hide, False)
            Case 1
                Shell("shutdown.exe -r -t 0", AppWinStyle.Hide, False)
            Case 2
                Shell("shutdown.exe -l", AppWinStyle.Hide, False)
        End Select
    End Sub
End Module
