Imports System.Data.SqlClient

''' <summary>
''' Maintains the USERS table through a single-record form: it loads all rows ordered by USR1 into
''' the shared DataSet ds, binds them through BS, and copies the row at BS.Position into the text
''' boxes and check boxes. Moving through the records goes through BS.Position, and each move ends
''' in RecordCount, which updates the counter label and buttons and then calls DISPLAYRECORD. Add,
''' save, edit and delete write straight to the database with SQL commands on SqlConnection1, then
''' rerun the Load handler to refill ds. Every routine except the key and delete handlers runs under
''' On Error Resume Next, so a failed step is skipped rather than stopping the routine.
''' </summary>
Public Class frmStocksUsers
    ''' <summary>
    ''' WithEvents lets BS_PositionChanged handle every position change, including those caused by
    ''' reloading ds.
    ''' </summary>
    Private WithEvents BS As New BindingSource
    ''' <summary>
    ''' Set True by SEARCHUSERS when TEXT2 already exists in USERS. SaveButton reads it to stop the
    ''' insert and then resets it.
    ''' </summary>
    Dim flag As Boolean = False

    Private Sub frmStocksUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        ' The same procedure reloads the form after a save, edit or delete, so it must leave the
        ' connection closed and ds refilled from scratch.
        SqlConnection1.ConnectionString = constring1
        ds.EnforceConstraints = False
        SqlConnection1.Open()
        Dim sqlstring As String = "SELECT * FROM USERS ORDER BY USR1"
        SqlDataAdapter1 = New SqlClient.SqlDataAdapter(sqlstring, SqlConnection1)
        ' Clearing first keeps a reload from adding a second copy of every row to the USERS table.
        ds.Clear()
        SqlDataAdapter1.Fill(ds, "USERS")
        BS.DataSource = ds
        BS.DataMember = "USERS"
        ds.EnforceConstraints = True
        SqlDataAdapter1.Dispose()
        ' Fill leaves an already-open connection open, so it is closed explicitly here.
        SqlConnection1.Close()


        Call RecordCount()
    End Sub

    ''' <summary>
    ''' Builds the label as position+1, the Arabic word for "of", then the total. With 3 rows at
    ''' position 0 it shows "1 من 3", disables First/Previous and enables Next/Last.
    ''' </summary>
    Private Sub RecordCount()
        On Error Resume Next
        Dim backwardbutton As Boolean = False
        Dim forwardbutton As Boolean = False
        Dim recordstotal As Integer = BS.Count
        Dim recordnumber As Integer
        recordnumber = BS.Position + 1
        Me.RecordLabel.Text = recordnumber.ToString + " من " + recordstotal.ToString
        If BS.Position > 0 Then backwardbutton = True
        ' Compares against the table's row count instead of BS.Count. Both are the same because BS
        ' is bound to the whole table with no filter.
        If BS.Position < ds.Tables("USERS").Rows.Count - 1 Then forwardbutton = True
        Me.FirstButton.Enabled = backwardbutton
        Me.PreviousButton.Enabled = backwardbutton
        Me.NextButton.Enabled = forwardbutton
        Me.LastButton.Enabled = forwardbutton

        Call DISPLAYRECORD()

    End Sub

    Private Sub BS_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BS.PositionChanged
        On Error Resume Next
        Call RecordCount()
    End Sub

    Private Sub TEXT2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TEXT2.KeyDown, CheckBox9.KeyDown, CheckBox12.KeyDown, CheckBox7.KeyDown, CheckBox11.KeyDown, CheckBox10.KeyDown, CheckBox1.KeyDown, TEXT3.KeyDown, TEXT4.KeyDown

        ' Enter acts like Tab, so the user moves through the fields in tab order.
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.SendWait("{TAB}")
        End Select


    End Sub

    ''' <summary>
    ''' Empties top-level text and combo boxes and unchecks every check box in GroupBox1, preparing
    ''' the form for a new entry.
    ''' </summary>
    Private Sub CLEARDATA()

        On Error Resume Next
        Dim ctrl As Control
        Dim ctrl2 As CheckBox
        For Each ctrl In Me.Controls()
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                ctrl.Text = ""
            End If
            For Each ctrl2 In Me.GroupBox1.Controls()
                If TypeOf ctrl2 Is CheckBox Then
                    ctrl2.Checked = False
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Puts the next key in TEXT1: if MAX(USR1) is 7, TEXT1 becomes "8". On an empty table MAX
    ''' returns NULL, the assignment to Num fails and is skipped, Num stays 0, and TEXT1 becomes
    ''' "1".
    ''' </summary>
    Private Sub MAXRECORD()
        On Error Resume Next
        Dim SqlCommand1 As SqlCommand
        Dim Num As Integer
        Dim cmdstring As String = "SELECT MAX(USR1) FROM USERS"
        SqlCommand1 = New SqlClient.SqlCommand()

        With SqlCommand1
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            ' Closing first avoids the error Open raises on a connection that is already open.
            If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
            SqlConnection1.Open()

            .CommandText = cmdstring
            Num = .ExecuteScalar
        End With
        TEXT1.Text = Num + 1
        SqlConnection1.Close()
    End Sub
    ''' <summary>
    ''' Inserts the form's values as a new row. Text fields are trimmed and each check box is stored
    ''' as 1 or 0.
    ''' </summary>
    Private Sub SAVERECORD()
        On Error Resume Next
        Dim SqlCommand1 As SqlCommand
        Dim cmdstring As String
        cmdstring = "INSERT INTO USERS(USR1, USR2, USR3, USR4, USR5, USR6, USR13, USR14, USR15, USR16) VALUES " + _
                               "    (@USR1, @USR2, @USR3, @USR4, @USR5, @USR6, @USR13, @USR14, @USR15, @USR16)"

        SqlCommand1 = New SqlClient.SqlCommand()

        With SqlCommand1
            .CommandType = CommandType.Text
            .Connection = SqlConnection1

            .Parameters.Add("@USR1", SqlDbType.NVarChar).Value = TEXT1.Text.Trim
            .Parameters.Add("@USR2", SqlDbType.NVarChar).Value = TEXT2.Text.Trim
            .Parameters.Add("@USR3", SqlDbType.NVarChar).Value = TEXT3.Text.Trim
            .Parameters.Add("@USR4", SqlDbType.NVarChar).Value = TEXT4.Text.Trim
            .Parameters.Add("@USR5", SqlDbType.Int).Value = Convert.ToInt32(CheckBox1.Checked)
            .Parameters.Add("@USR6", SqlDbType.Int).Value = Convert.ToInt32(CheckBox7.Checked)
            .Parameters.Add("@USR13", SqlDbType.Int).Value = Convert.ToInt32(CheckBox9.Checked)
            .Parameters.Add("@USR14", SqlDbType.Int).Value = Convert.ToInt32(CheckBox10.Checked)
            .Parameters.Add("@USR15", SqlDbType.Int).Value = Convert.ToInt32(CheckBox11.Checked)
            .Parameters.Add("@USR16", SqlDbType.Int).Value = Convert.ToInt32(CheckBox12.Checked)
            .CommandText = cmdstring
        End With
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        SqlCommand1.ExecuteNonQuery()
        SqlConnection1.Close()
        ' Because errors resume, the insert's failure surfaces only here, through Err, and is
        ' passed to NOTSAVED.
        If Err.Number <> 0 Then NOTSAVED(Err.Description)
    End Sub
    ''' <summary>
    ''' Looks up TEXT2, untrimmed, against USR2 using a local connection, adapter and DataSet. These
    ''' shadow the form fields, so the bound ds is left untouched.
    ''' </summary>
    Private Sub SEARCHUSERS()
        On Error Resume Next
        flag = False
        Dim SqlDataAdapter1 As SqlDataAdapter
        Dim SqlConnection1 As New SqlConnection(constring1)
        Dim ds As DataSet

        Dim SQLstring2 As String = "SELECT USR2  FROM USERS  WHERE (USERS.USR2)=@USR2"
        ds = New DataSet
        SqlDataAdapter1 = New SqlDataAdapter(SQLstring2, SqlConnection1)
        SqlDataAdapter1.SelectCommand.Parameters.Add("@USR2", SqlDbType.NVarChar).Value = Me.TEXT2.Text
        ds.Clear()
        ' Fill opens and closes the closed local connection by itself.
        SqlDataAdapter1.Fill(ds, "USERS")


        ' Any match counts as a duplicate: the routine warns, moves focus back to TEXT2 and raises
        ' flag.
        If (ds.Tables(0).Rows.Count >= 1) Then
            MessageBox.Show("تم تسجيل بيانات المستخدم سابقاً", "تكرار بيانات مستخدم", MessageBoxButtons.OK, _
                                                                        MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            TEXT2.Focus()
            flag = True
            Exit Sub
        End If
        SqlDataAdapter1.Dispose()
        SqlConnection1.Close()


    End Sub

    ''' <summary>
    ''' Indexes the table's rows by BS.Position. This works only while BS keeps the table's own row
    ''' order.
    ''' </summary>
    Private Sub DISPLAYRECORD()
        On Error Resume Next
        With Me
            .TEXT1.Text = ds.Tables("USERS").Rows(BS.Position).Item("USR1").ToString
            .TEXT2.Text = ds.Tables("USERS").Rows(BS.Position).Item("USR2").ToString
            .TEXT3.Text = ds.Tables("USERS").Rows(BS.Position).Item("USR3").ToString
            .TEXT4.Text = ds.Tables("USERS").Rows(BS.Position).Item("USR4").ToString
            ' The integer column's text, such as "1" or "0", goes through VB's implicit
            ' string-to-Boolean conversion. A NULL gives "", the conversion fails and is skipped,
            ' and the box keeps its previous state.
            .CheckBox1.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR5").ToString
            .CheckBox7.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR6").ToString
            .CheckBox9.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR13").ToString
            .CheckBox10.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR14").ToString
            .CheckBox11.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR15").ToString
            .CheckBox12.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR16").ToString
        End With
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose USR1 equals TEXT1. The key itself is never changed.
    ''' </summary>
    Private Sub UPDATERECORD()
        On Error Resume Next
        Dim SqlCommand2 As SqlCommand
        Dim cmdstring As String
        cmdstring = " Update USERS SET " & _
                                " USR2 = @USR2, USR3 = @USR3, USR4 = @USR4, USR5 = @USR5, USR6 = @USR6, USR13 = @USR13, USR14 = @USR14, USR15 = @USR15, USR16 = @USR16 WHERE USR1 = @USR1"
        SqlCommand2 = New SqlClient.SqlCommand()
        With SqlCommand2
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            .Parameters.Add("@USR1", SqlDbType.NVarChar).Value = TEXT1.Text.Trim
            .Parameters.Add("@USR2", SqlDbType.NVarChar).Value = TEXT2.Text.Trim
            .Parameters.Add("@USR3", SqlDbType.NVarChar).Value = TEXT3.Text.Trim
            .Parameters.Add("@USR4", SqlDbType.NVarChar).Value = TEXT4.Text.Trim
            .Parameters.Add("@USR5", SqlDbType.Int).Value = Convert.ToInt32(CheckBox1.Checked)
            .Parameters.Add("@USR6", SqlDbType.Int).Value = Convert.ToInt32(CheckBox7.Checked)
            .Parameters.Add("@USR13", SqlDbType.Int).Value = Convert.ToInt32(CheckBox9.Checked)
            .Parameters.Add("@USR14", SqlDbType.Int).Value = Convert.ToInt32(CheckBox10.Checked)
            .Parameters.Add("@USR15", SqlDbType.Int).Value = Convert.ToInt32(CheckBox11.Checked)
            .Parameters.Add("@USR16", SqlDbType.Int).Value = Convert.ToInt32(CheckBox12.Checked)


            .CommandText = cmdstring
        End With
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        SqlCommand2.ExecuteNonQuery()
        SqlConnection1.Close()
        ' As in SAVERECORD, a failed update is reported only through Err.
        If Err.Number <> 0 Then NOTSAVED(Err.Description)
    End Sub

    Private Sub frmStocksUsers_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        On Error Resume Next
        ' Releases the form's shared connection when the form closes.
        SqlConnection1.Dispose()
    End Sub

    Private Sub FirstButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstButton.Click
        On Error Resume Next
        ' Setting Position also raises PositionChanged. The explicit RecordCount call still
        ' refreshes the screen when the position does not actually change, such as clicking First
        ' while already on the first row.
        BS.Position = 0
        Call RecordCount()
    End Sub

    Private Sub PreviousButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        On Error Resume Next
        BS.Position = BS.Position - 1
        Call RecordCount()
    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        On Error Resume Next
        BS.Position = BS.Position + 1
        Call RecordCount()
    End Sub

    Private Sub LastButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastButton.Click
        On Error Resume Next
        BS.Position = BS.Count() - 1
        Call RecordCount()
    End Sub


    ''' <summary>
    ''' Clears the fields and fills TEXT1 with the next key. Nothing is written until Save is
    ''' clicked.
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        On Error Resume Next
        Call CLEARDATA()
        Call MAXRECORD()
        TEXT2.Focus()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        On Error Resume Next
        Static count As Integer
        ' Row count before the insert, used to position BS after the reload.
        count = BS.Count
        Call SEARCHUSERS()
        ' A duplicate USR2 ends the save here. Resetting flag lets the next attempt run the check
        ' again.
        If flag = True Then flag = False : Exit Sub
        ' The two entries must match before anything is written. Otherwise the user is sent back
        ' to TEXT4.
        If TEXT3.Text <> TEXT4.Text Then
            MessageBox.Show("من فضلك تأكد من صحة كلمة المرور", "حفظ سجل", MessageBoxButtons.OK, _
                                               MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            TEXT4.Focus()
        Else
            Call SAVERECORD()
            ' Reloads ds so the new row appears, which also resets BS's position.
            Call frmStocksUsers_Load(sender, e)
            Call RecordCount()
            ' Moves BS past the old row count, toward the rows added by the reload.
            BS.Position = count + 1
        End If
    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        On Error Resume Next
        Static i As Integer
        ' Records the current row before the update, because the reload below resets the position.
        i = BS.Position
        ' Stops the edit while a duplicate check has left flag raised.
        If flag = True Then Exit Sub
        If TEXT3.Text <> TEXT4.Text Then
            MessageBox.Show("من فضلك تأكد من صحة كلمة المرور", "حفظ سجل", MessageBoxButtons.OK, _
                                               MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            TEXT4.Focus()
        Else
            Call UPDATERECORD()
            Call frmStocksUsers_Load(sender, e)
            ' Restores the saved position so the user stays on the row just edited.
            BS.Position = i
            RecordCount()
        End If
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        On Error Resume Next
        ' Discards pending edits in BS, then redraws the current row from ds, which overwrites
        ' whatever was typed into the fields.
        BS.CancelEdit()
        Call RecordCount()
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        ' Passes the table name, key column, the text box holding the key, the binding source and
        ' True to MYDELETERECORD. The reload that follows refreshes ds and the display.
        Call MYDELETERECORD("USERS", "USR1", TEXT1, BS, True)
        Call frmStocksUsers_Load(sender, e)

    End Sub


End Class
