Imports System.Data.SqlClient

''' <summary>
''' Items: the rows of STOCKSITEMS that the movements window reads and whose balance SKITM7 it
''' writes.
''' </summary>
Public Class frmStocks1
    ''' <summary>
    ''' Binds the shared DataSet's STOCKSITEMS table; its Position is used both by the navigation
    ''' buttons and by DISPLAYRECORD as a direct index into the table's Rows.
    ''' </summary>
    Private WithEvents BS As New BindingSource
    ''' <summary>
    ''' Keeps the shown index across the reload in EditButton_Click. An edit never changes SKITM1,
    ''' so after the reload the rows come back in the same order and the same index finds the same
    ''' item.
    ''' </summary>
    Dim EDITPOSITION As Integer '// ON EDIT

    ''' <summary>
    ''' Also serves as the refresh after save, edit and delete. ds.Clear empties every table of the
    ''' shared DataSet, not only STOCKSITEMS, and constraints stay off while the fill runs.
    ''' </summary>
    Private Sub frmStocks1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        SqlConnection1.ConnectionString = constring1
        ds.EnforceConstraints = False
        SqlConnection1.Open()
        SqlDataAdapter1 = New SqlDataAdapter("SELECT * FROM STOCKSITEMS ORDER BY SKITM1", SqlConnection1)
        ds.Clear()
        SqlDataAdapter1.Fill(ds, "STOCKSITEMS")
        BS.DataSource = ds
        BS.DataMember = "STOCKSITEMS"
        ds.EnforceConstraints = True
        SqlDataAdapter1.Dispose()
        SqlConnection1.Close()
        SHOWBUTTON()
        RecordCount()
    End Sub

    ''' <summary>
    ''' Shows position+1 of the count, so index 2 of 10 rows reads "3 من 10". On an empty table
    ''' Position is -1, which gives "0 من 0" and leaves all four navigation buttons disabled.
    ''' </summary>
    Private Sub RecordCount()
        On Error Resume Next
        RecordLabel.Text = (BS.Position + 1).ToString & " من " & BS.Count.ToString
        FirstButton.Enabled = BS.Position > 0
        PreviousButton.Enabled = BS.Position > 0
        NextButton.Enabled = BS.Position < BS.Count - 1
        LastButton.Enabled = BS.Position < BS.Count - 1
        DISPLAYRECORD()
    End Sub

    Private Sub BS_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BS.PositionChanged
        On Error Resume Next
        RecordCount()
    End Sub

    ''' <summary>
    ''' Follows the rights read at login. AddButton and ButtonCancel are left as the designer set
    ''' them.
    ''' </summary>
    Private Sub SHOWBUTTON()
        On Error Resume Next
        SaveButton.Enabled = BUTTON1
        EditButton.Enabled = BUTTON2
        DeleteButton.Enabled = BUTTON3
    End Sub

    ''' <summary>
    ''' For TEXT2 to TEXT6 only, Enter moves focus on by sending a Tab.
    ''' </summary>
    Private Sub TEXT2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TEXT2.KeyDown, TEXT3.KeyDown, TEXT4.KeyDown, TEXT5.KeyDown, TEXT6.KeyDown
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.SendWait("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Only text boxes placed directly on the form are cleared, since Me.Controls does not reach
    ''' controls inside containers.
    ''' </summary>
    Private Sub CLEARDATA()
        On Error Resume Next
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is TextBox Then ctl.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Proposes the next serial as the largest SKITM1 plus one, so a maximum of 41 puts 42 in
    ''' TEXT1. The shared connection is closed first if it is open, because opening an open
    ''' connection fails.
    ''' </summary>
    Private Sub MAXRECORD()
        On Error Resume Next
        Dim Num As Integer
        Dim sqlcom As New SqlCommand("SELECT MAX(SKITM1) FROM STOCKSITEMS", SqlConnection1)
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        ' On an empty table the scalar is NULL, the conversion is skipped and the first serial is 1.
        Num = sqlcom.ExecuteScalar
        TEXT1.Text = Num + 1
        SqlConnection1.Close()
    End Sub

    ''' <summary>
    ''' Reads the row by BS.Position rather than BS.Current, which works because BS has no sort or
    ''' filter. TEXT7 shows the balance SKITM7, which SAVERECORD never writes. On an empty table
    ''' Rows(-1) fails silently, and the boxes keep their text.
    ''' </summary>
    Private Sub DISPLAYRECORD()
        On Error Resume Next
        With ds.Tables("STOCKSITEMS").Rows(BS.Position)
            TEXT1.Text = .Item("SKITM1").ToString
            TEXT2.Text = .Item("SKITM5").ToString
            TEXT3.Text = .Item("SKITM3").ToString
            TEXT4.Text = .Item("SKITM6").ToString
            TEXT5.Text = .Item("SKITM8").ToString
            TEXT6.Text = .Item("SKITM11").ToString
            TEXT7.Text = .Item("SKITM7").ToString
        End With
    End Sub

    ''' <summary>
    ''' Saves the shown item: a new row when INSERTNEW is True, else the row whose SKITM1 is shown.
    ''' A new item starts with balance 0.
    ''' </summary>
    Private Sub SAVERECORD(ByVal INSERTNEW As Boolean)
        ' Val takes the leading number of the text, so "12abc" gives 12 and an empty box gives 0.
        On Error Resume Next
        Dim MySQL As String
        If INSERTNEW Then
            MySQL = "INSERT INTO STOCKSITEMS(SKITM1, SKITM5, SKITM3, SKITM6, SKITM8, SKITM11, SKITM7) VALUES (@SKITM1, @SKITM5, @SKITM3, @SKITM6, @SKITM8, @SKITM11, 0)"
        Else
            MySQL = "UPDATE STOCKSITEMS SET SKITM5 = @SKITM5, SKITM3 = @SKITM3, SKITM6 = @SKITM6, SKITM8 = @SKITM8, SKITM11 = @SKITM11 WHERE SKITM1 = @SKITM1"
        End If
        Dim SqlCommand1 As New SqlCommand(MySQL, SqlConnection1)
        With SqlCommand1.Parameters
            .Add("@SKITM1", SqlDbType.Int).Value = Val(TEXT1.Text)
            .Add("@SKITM5", SqlDbType.NVarChar).Value = TEXT2.Text.Trim
            .Add("@SKITM3", SqlDbType.NVarChar).Value = TEXT3.Text.Trim
            .Add("@SKITM6", SqlDbType.NVarChar).Value = TEXT4.Text.Trim
            .Add("@SKITM8", SqlDbType.Float).Value = Val(TEXT5.Text)
            .Add("@SKITM11", SqlDbType.Float).Value = Val(TEXT6.Text)
        End With
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        SqlCommand1.ExecuteNonQuery()
        SqlConnection1.Close()
        ' Under On Error Resume Next a failure in any step, such as a duplicate SKITM1 on insert,
        ' leaves Err set. The user then sees that description.
        If Err.Number <> 0 Then NOTSAVED(Err.Description)
    End Sub

    Private Sub FirstButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstButton.Click
        On Error Resume Next
        BS.Position = 0
        RecordCount()
    End Sub

    Private Sub PreviousButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        On Error Resume Next
        BS.Position = BS.Position - 1
        RecordCount()
    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        On Error Resume Next
        BS.Position = BS.Position + 1
        RecordCount()
    End Sub

    Private Sub LastButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastButton.Click
        On Error Resume Next
        BS.Position = BS.Count - 1
        RecordCount()
    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        On Error Resume Next
        CLEARDATA()
        MAXRECORD()
        TEXT2.Focus()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        On Error Resume Next
        ' Always inserts, then reloads and moves to the last row. That row is the new item,
        ' because rows are ordered by SKITM1 and the new one took the largest value plus one.
        SAVERECORD(True)
        frmStocks1_Load(sender, e)
        LastButton_Click(sender, e)
    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        On Error Resume Next
        EDITPOSITION = BS.Position
        ' The update matches on the SKITM1 shown in TEXT1, so changing TEXT1 before editing writes
        ' to another item, or to none.
        SAVERECORD(False)
        frmStocks1_Load(sender, e)
        BS.Position = EDITPOSITION
        RecordCount()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        On Error Resume Next
        ' The text boxes are not bound to BS, so what discards typed text is the redisplay in
        ' RecordCount.
        BS.CancelEdit()
        RecordCount()
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        Call MYDELETERECORD("STOCKSITEMS", "SKITM1", TEXT1, BS, True)
        frmStocks1_Load(sender, e)
    End Sub
End Class
