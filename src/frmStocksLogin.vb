Imports System.Data.SqlClient
Partial Public Class frmStocksLogin
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' On load, attaches the STOCKSDB data and log files from the DATABASE folder under the startup
    ''' path only when GETATTACHDATABASENAME returns False, then resets the shared USERNAME and
    ''' PASSWORD to empty.
    ''' </summary>
    Private Sub frmStocksLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        If GETATTACHDATABASENAME() = False Then _
        ATTACHDATABASENAME("STOCKSDB", Application.StartupPath & "\DATABASE\STOCKSDB_Data.MDF", _
                                                      Application.StartupPath & "\DATABASE\STOCKSDB_Log.LDF")

        USERNAME = ""
        PASSWORD = ""
    End Sub

#Region " M e t h o d s "
    ''' <summary>
    ''' Pressing Enter sends a Tab keystroke, so focus moves to the next control in tab order and
    ''' the user can step through the form with Enter.
    ''' </summary>
    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                System.Windows.Forms.SendKeys.SendWait("{TAB}")
        End Select
    End Sub
    ''' <summary>
    ''' Same Enter-to-Tab behaviour as the first text box.
    ''' </summary>
    Private Sub TextBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                System.Windows.Forms.SendKeys.SendWait("{TAB}")
        End Select
    End Sub

#End Region
    Private Sub frmStocksLogin_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        On Error Resume Next
        ' SqlConnection1 may already have been disposed by a successful login, so this call can
        ' run a second time on it.
        SqlConnection1.Dispose()

    End Sub
    ''' <summary>
    ''' Handles TextChanged for both boxes, so OK is enabled only while both contain at least one
    ''' character; for example "a" and "" leaves it disabled.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        On Error Resume Next
        OkButton.Enabled = TextBox1.TextLength > 0 AndAlso TextBox2.TextLength > 0
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        On Error Resume Next
        USERNAME = Trim(TextBox1.Text)
        PASSWORD = Trim(TextBox2.Text)
        ' Fill appends to an existing USERS table, so clearing ds first makes the row count
        ' reflect only this attempt.
        Call ds.Clear()


        SqlConnection1.ConnectionString = constring1
        Dim cmdText As String
        ' The trimmed user name and password are passed as parameters, and USERS is matched on
        ' both USR2 and USR3.
        cmdText = "select * from USERS where USR2=@USR2 and USR3=@USR3"
        SqlDataAdapter1 = New SqlDataAdapter(cmdText, SqlConnection1)
        SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@USR2", USERNAME)
        SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@USR3", PASSWORD)
        SqlDataAdapter1.Fill(ds, "USERS")
        ' On any match only the first row is read: USR5–USR12 go to M1–M8 and USR13–USR16 to
        ' BUTTON1–BUTTON4. This form is then hidden, not closed, and Return skips the failure
        ' message.
        If ds.Tables("USERS") IsNot Nothing AndAlso ds.Tables("USERS").Rows.Count > 0 Then
            M1 = ds.Tables("USERS").Rows(0).Item("USR5")
            M2 = ds.Tables("USERS").Rows(0).Item("USR6")
            M3 = ds.Tables("USERS").Rows(0).Item("USR7")
            M4 = ds.Tables("USERS").Rows(0).Item("USR8")
            M5 = ds.Tables("USERS").Rows(0).Item("USR9")
            M6 = ds.Tables("USERS").Rows(0).Item("USR10")
            M7 = ds.Tables("USERS").Rows(0).Item("USR11")
            M8 = ds.Tables("USERS").Rows(0).Item("USR12")
            BUTTON1 = ds.Tables("USERS").Rows(0).Item("USR13")
            BUTTON2 = ds.Tables("USERS").Rows(0).Item("USR14")
            BUTTON3 = ds.Tables("USERS").Rows(0).Item("USR15")
            BUTTON4 = ds.Tables("USERS").Rows(0).Item("USR16")
            SqlDataAdapter1.Dispose()
            SqlConnection1.Dispose()

            Call Me.Hide()
            Dim newfrmStocksMain As New frmStocksMain
            newfrmStocksMain.Show()
            Return
        End If
        ' Reached when no row matched; shows a right-to-left information message and returns focus
        ' to the user name box.
        MessageBox.Show("تأكد من ادخال كلمة السر أو اسم المستخدم بشكل صحيح", "كلمة السر", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        TextBox1.Focus()

    End Sub

End Class
