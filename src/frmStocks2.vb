' Keeps a stock movement ledger in the STOCKS table, one row per movement keyed by serial STK1,
' and shows it one row at a time. The load routine fills ds from STOCKS ordered by STK1, BS walks
' that table, and each position change runs RecordCount, which sets the navigation buttons and
' copies the current row into the controls through DISPLAYRECORD. Choosing an item looks up its
' master row in STOCKSITEMS and its earlier balance, and TEXT9 is kept as previous balance plus
' received minus issued. Save, edit, check and delete write straight to the database, then reload
' ds and restore a position.
Imports System.Data.SqlClient
Public Class frmStocks2

    ''' <summary>
    ''' Bound to ds table STOCKS in the load routine. The controls are not data-bound; its position
    ''' only selects which ds row DISPLAYRECORD copies out, and its PositionChanged event drives
    ''' that refresh.
    ''' </summary>
    Private WithEvents BS As New BindingSource
    ''' <summary>
    ''' Holds BS.Count from before the insert, so the position can be set again after the reload
    ''' empties and refills ds.
    ''' </summary>
    Dim ICOUNT As Integer '// ON ADD
    ''' <summary>
    ''' The index is kept rather than the serial. Edits leave STK1 unchanged and rows reload in STK1
    ''' order, so the same index finds the same row again.
    ''' </summary>
    Dim EDITPOSITION As Integer '// ON EDIT
    Dim CHECKPOSITION As Integer '// ON REVIEW

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Also serves as the reload routine after save, edit, delete and check. ds.Clear before Fill
    ''' keeps rows from being appended twice. Constraints are off only while the table is cleared
    ''' and refilled. Under On Error Resume Next a failed step is skipped and the rest still runs.
    ''' </summary>
    Private Sub frmStocks2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        SqlConnection1.ConnectionString = constring1
        ds.EnforceConstraints = False
        SqlConnection1.Open()
        Dim MyCommand As String = ("SELECT * FROM STOCKS ORDER BY STK1")
        SqlDataAdapter1 = New SqlDataAdapter(MyCommand, SqlConnection1)
        ds.Clear()
        SqlDataAdapter1.Fill(ds, "STOCKS")
        BS.DataSource = ds
        BS.DataMember = "STOCKS"
        ds.EnforceConstraints = True
        SqlDataAdapter1.Dispose()
        SqlConnection1.Close()
        SHOWBUTTON()
        ' Fills the item and STK2 pickers from their tables after the data is loaded. RecordCount
        ' runs last so the first row is shown once the lists exist.
        FILLCOMBOBOX("STOCKS", "STK2", ComboBox1)
        FILLCOMBOBOX("STOCKSITEMS", "SKITM5", ComboBox3)
        RecordCount()
    End Sub
    ''' <summary>
    ''' Builds the position label as "position من total", so the third of ten rows reads "3 من 10"
    ''' and an empty table reads "0 من 0". It then sets the four navigation buttons and redisplays
    ''' the current row.
    ''' </summary>
    Private Sub RecordCount()
        On Error Resume Next
        Dim EnableFirstLast As Boolean = False
        Dim EnableNextLast As Boolean = False
        Dim total As Integer
        Dim position As Integer
        Dim RecNum As String
        ' Get the record counts.
        total = BS.Count
        position = BS.Position + 1
        ' Display the record and record count.
        RecNum = position.ToString & " من " & total.ToString
        RecordLabel.Text = RecNum
        ' Is this the first record?
        If BS.Position > 0 Then EnableFirstLast = True
        ' Next and Last are compared with the ds row count, not BS.Count. This matches while BS
        ' shows the table unfiltered.
        If BS.Position < ds.Tables("STOCKS").Rows.Count - 1 Then EnableNextLast = True
        ' Enable the buttons appropriately.
        FirstButton.Enabled = EnableFirstLast
        PreviousButton.Enabled = EnableFirstLast
        NextButton.Enabled = EnableNextLast
        LastButton.Enabled = EnableNextLast
        DISPLAYRECORD()
    End Sub
    ''' <summary>
    ''' Any position change, including the explicit one in each navigation handler, redisplays the
    ''' row. The handlers then call RecordCount again, so the row is shown twice.
    ''' </summary>
    Private Sub BS_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BS.PositionChanged
        On Error Resume Next
        RecordCount()
    End Sub
    ''' <summary>
    ''' The Save, Edit, Delete and Check buttons follow the four BUTTON flags. Add, Cancel and the
    ''' navigation buttons are not affected.
    ''' </summary>
    Private Sub SHOWBUTTON()
        On Error Resume Next
        SaveButton.Enabled = BUTTON1
        EditButton.Enabled = BUTTON2
        DeleteButton.Enabled = BUTTON3
        CheckButton.Enabled = BUTTON4
    End Sub

    ''' <summary>
    ''' Finds the master row whose SKITM5 equals the chosen item and copies its four columns into
    ''' TEXT4, TEXT5, TEXT10 and TEXT11. When there is no match all four become "0". Fill opens and
    ''' closes its own local connection.
    ''' </summary>
    Private Sub SEARCHDATAITEMS()
        Dim MY_SQL As String = "SELECT SKITM3,SKITM6,SKITM11,SKITM8 FROM STOCKSITEMS WHERE SKITM5=@ITEM"
        Dim SqlConnection1 As New SqlConnection(constring1)
        Dim MyDataSet9 As New DataSet()
        Dim SqlDataAdapter9 As New SqlDataAdapter(MY_SQL, SqlConnection1)
        On Error Resume Next
        SqlDataAdapter9.SelectCommand.Parameters.Add("@ITEM", SqlDbType.NVarChar).Value = ComboBox3.Text
        MyDataSet9.Clear()
        SqlDataAdapter9.Fill(MyDataSet9, "STOCKSITEMS")
        If MyDataSet9.Tables(0).Rows.Count > 0 Then
            TEXT4.Text = MyDataSet9.Tables(0).Rows(0).Item(0)
            TEXT5.Text = MyDataSet9.Tables(0).Rows(0).Item(1)
            TEXT10.Text = MyDataSet9.Tables(0).Rows(0).Item(2)
            TEXT11.Text = MyDataSet9.Tables(0).Rows(0).Item(3)
        Else
            TEXT4.Text = "0"
            TEXT5.Text = "0"
            TEXT10.Text = "0"
            TEXT11.Text = "0"
        End If
        SqlDataAdapter9.Dispose()
        SqlConnection1.Close()
    End Sub
    Private Sub UPDATEBALANCEITEMS()
        On Error Resume Next
        ' Writes the item's balance after all its movements into its master row. Both SAVERECORD
        ' and UPDATERECORD end with this call, so an edit of an older movement counts too.
        Dim MySQL As String = "UPDATE STOCKSITEMS SET SKITM7 = @QUANTITY WHERE STOCKSITEMS.SKITM5=@ITEM"
        Dim SqlCommand1 As New SqlCommand(MySQL, SqlConnection1)
        ' This sum has no serial filter, unlike SEARCHBALANCEITEMS, so it covers every movement of
        ' the item. Receipts 10 and 5 with an issue of 4 give 11. With no rows SUM yields NULL,
        ' and that NULL is what is written.
        Dim BALANCE As New SqlCommand("SELECT SUM(STK11) - SUM(STK12) FROM STOCKS WHERE STK7=@ITEM", SqlConnection1)
        BALANCE.Parameters.Add("@ITEM", SqlDbType.NVarChar).Value = ComboBox3.Text
        SqlCommand1.Parameters.Add("@ITEM", SqlDbType.NVarChar).Value = ComboBox3.Text

        ' The form connection is shared with MAXRECORD, SAVERECORD and UPDATERECORD. Closing it
        ' first keeps Open from raising an error on a connection that is already open.
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        SqlCommand1.Parameters.Add("@QUANTITY", SqlDbType.Float).Value = BALANCE.ExecuteScalar
        SqlCommand1.ExecuteNonQuery()
        SqlConnection1.Close()

    End Sub
    ''' <summary>
    ''' Refreshes the item data and the previous balance, then reruns the movement-type handler so
    ''' the right quantity box is enabled and focused again.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        On Error Resume Next
        SEARCHDATAITEMS()
        SEARCHBALANCEITEMS()
        ComboBox2_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' The first, fourth and fifth movement types enable TEXT7, the received quantity stored as
    ''' STK11. The other three enable TEXT8, the issued quantity stored as STK12. Any other text
    ''' leaves both boxes as they were.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        On Error Resume Next
        Select Case ComboBox2.Text
            Case "استلام"
                TEXT7.Enabled = True
                TEXT8.Enabled = False
                TEXT7.Focus()
            Case "صرف"
                TEXT7.Enabled = False
                TEXT8.Enabled = True
                TEXT8.Focus()
            Case "تسوية بالعجز"
                TEXT7.Enabled = False
                TEXT8.Enabled = True
                TEXT8.Focus()
            Case "تسوية بالزيادة"
                TEXT7.Enabled = True
                TEXT8.Enabled = False
                TEXT7.Focus()
            Case "مرتجع"
                TEXT7.Enabled = True
                TEXT8.Enabled = False
                TEXT7.Focus()

            Case "اصناف غير سليمة"
                TEXT7.Enabled = False
                TEXT8.Enabled = True
                TEXT8.Focus()
        End Select
    End Sub
    Private Sub SEARCHBALANCEITEMS()
        On Error Resume Next
        Dim MY_SQL As String = "SELECT Sum(STOCKS.STK11) AS SumIMPORTQUANTITY,Sum(STOCKS.STK12) AS SumEXPORTQUNATITY" & _
        " FROM STOCKS  WHERE (STOCKS.STK7)=@ITEM AND STOCKS.STK1 <" & Val(TEXT1.Text)
        Dim SqlConnection1 As New SqlConnection(constring1)
        Dim MyDataSet9 As New DataSet()
        Dim SqlDataAdapter9 As New SqlDataAdapter(MY_SQL, SqlConnection1)
        SqlDataAdapter9.SelectCommand.Parameters.Add("@ITEM", SqlDbType.NVarChar).Value = ComboBox3.Text
        MyDataSet9.Clear()
        SqlDataAdapter9.Fill(MyDataSet9, "STOCKS")
        If MyDataSet9.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(MyDataSet9.Tables(0).Rows(0).Item(0)) Then
            ' The previous balance is all received minus all issued for this item over rows whose
            ' serial STK1 is lower than the shown one. The order of serials decides which
            ' movements count, not the movement date. An aggregate without GROUP BY returns one
            ' row even when nothing matches, its sums NULL, and then the Else gives 0.
            TEXT6.Text = Val(MyDataSet9.Tables(0).Rows(0).Item(0)) - Val(MyDataSet9.Tables(0).Rows(0).Item(1))
            If TEXT6.Text = "" Then TEXT6.Text = "0"
        Else
            TEXT6.Text = "0"
        End If

        SqlDataAdapter9.Dispose()
        SqlConnection1.Close()
    End Sub
    ''' <summary>
    ''' Shared by TEXT6, TEXT7 and TEXT8, so any change to previous balance, received or issued
    ''' recomputes TEXT9. Val reads blank as 0, and "Fixed" gives two decimals: 6 + 10 − 4 shows
    ''' "12.00".
    ''' </summary>
    Private Sub TEXT6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEXT6.TextChanged, TEXT7.TextChanged, TEXT8.TextChanged
        On Error Resume Next
        TEXT9.Text = Format(Val(TEXT6.Text) + Val(TEXT7.Text) - Val(TEXT8.Text), "Fixed")
    End Sub
    ''' <summary>
    ''' Enter in any listed field sends Tab, which moves focus to the next control in tab order.
    ''' </summary>
    Private Sub TEXT2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown, ComboBox2.KeyDown, ComboBox3.KeyDown, DATETIMEPICKER.KeyDown, TEXT10.KeyDown, TEXT11.KeyDown, TEXT12.KeyDown, TEXT13.KeyDown, TEXT14.KeyDown, TEXT2.KeyDown, TEXT3.KeyDown, TEXT4.KeyDown, TEXT5.KeyDown, TEXT6.KeyDown, TEXT7.KeyDown, TEXT8.KeyDown, TEXT9.KeyDown
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Move to the next control
                SendKeys.SendWait("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Walks only the form's direct children. Boxes placed inside a container and the date picker
    ''' keep their values.
    ''' </summary>
    Private Sub CLEARDATA()
        On Error Resume Next
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                ctl.Text = ""
            End If
        Next
    End Sub
    ''' <summary>
    ''' Proposes the next serial as the highest STK1 plus one, so 57 gives 58. On an empty table MAX
    ''' yields NULL, the assignment fails and is skipped, MyTableNumber stays 0, and TEXT1 shows
    ''' "1".
    ''' </summary>
    Private Sub MAXRECORD()
        On Error Resume Next
        Dim MyTableNumber As Integer
        Dim MySQL1 As String
        MySQL1 = "SELECT MAX(STK1) FROM STOCKS"
        Dim sqlcom As New SqlCommand
        With sqlcom

            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
            SqlConnection1.Open()

            .CommandText = MySQL1
            MyTableNumber = .ExecuteScalar
        End With

        TEXT1.Text = MyTableNumber + 1
        SqlConnection1.Close()

    End Sub
    ''' <summary>
    ''' Inserts all eighteen columns from the controls as trimmed text. STK16 takes USERNAME rather
    ''' than TEXT12.
    ''' </summary>
    Private Sub SAVERECORD()
        On Error Resume Next
        Dim MySQL As String = ("INSERT INTO STOCKS(STK1, STK2, STK3, STK4, STK5, STK6, " & _
                      "STK7, STK8, STK9, STK10, STK11, STK12, STK13, STK14, STK15, STK16, STK17, STK18) " & _
                      "VALUES     (@STK1, @STK2, @STK3, @STK4, @STK5, @STK6, @STK7, @STK8, @STK9, @STK10, @STK11, @STK12, @STK13, @STK14, @STK15, " & _
                      "@STK16, @STK17, @STK18)")
        Dim SqlCommand1 As New SqlCommand
        With SqlCommand1
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            .Parameters.Add("@STK1", SqlDbType.NVarChar).Value = TEXT1.Text.Trim
            .Parameters.Add("@STK2", SqlDbType.NVarChar).Value = ComboBox1.Text.Trim
            .Parameters.Add("@STK3", SqlDbType.NVarChar).Value = TEXT2.Text.Trim
            .Parameters.Add("@STK4", SqlDbType.NVarChar).Value = DATETIMEPICKER.Text.Trim
            .Parameters.Add("@STK5", SqlDbType.NVarChar).Value = ComboBox2.Text.Trim
            .Parameters.Add("@STK6", SqlDbType.NVarChar).Value = TEXT3.Text.Trim
            .Parameters.Add("@STK7", SqlDbType.NVarChar).Value = ComboBox3.Text.Trim
            .Parameters.Add("@STK8", SqlDbType.NVarChar).Value = TEXT4.Text.Trim
            .Parameters.Add("@STK9", SqlDbType.NVarChar).Value = TEXT5.Text.Trim
            .Parameters.Add("@STK10", SqlDbType.NVarChar).Value = TEXT6.Text.Trim
            .Parameters.Add("@STK11", SqlDbType.NVarChar).Value = TEXT7.Text.Trim
            .Parameters.Add("@STK12", SqlDbType.NVarChar).Value = TEXT8.Text.Trim
            .Parameters.Add("@STK13", SqlDbType.NVarChar).Value = TEXT9.Text.Trim
            .Parameters.Add("@STK14", SqlDbType.NVarChar).Value = TEXT10.Text.Trim
            .Parameters.Add("@STK15", SqlDbType.NVarChar).Value = TEXT11.Text.Trim
            .Parameters.Add("@STK16", SqlDbType.NVarChar).Value = USERNAME
            .Parameters.Add("@STK17", SqlDbType.NVarChar).Value = TEXT13.Text.Trim
            .Parameters.Add("@STK18", SqlDbType.NVarChar).Value = TEXT14.Text.Trim
            .CommandText = MySQL
        End With
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        SqlCommand1.ExecuteNonQuery()
        SqlConnection1.Close()
        ' Err is not reset by the later steps that succeed, so an error from Open or Execute is
        ' still seen here. It is reported, and the item total is then left unchanged.
        If Err.Number <> 0 Then NOTSAVED(Err.Description) : Exit Sub
        UPDATEBALANCEITEMS()
    End Sub

    ''' <summary>
    ''' Reads by BS.Position straight from the ds rows, so both must stay in the same order. On an
    ''' empty table Rows(-1) fails and the fields keep their values. ComboBox3 is set before TEXT4
    ''' to TEXT11, so any values its change handler fills in are replaced by the stored ones. TEXT9
    ''' comes last, so the stored STK13 overrides the recalculated sum.
    ''' </summary>
    Private Sub DISPLAYRECORD()
        On Error Resume Next
        With Me
            .TEXT1.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK1").ToString
            .ComboBox1.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK2").ToString
            .TEXT2.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK3").ToString
            .DATETIMEPICKER.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK4").ToString
            .ComboBox2.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK5").ToString
            .TEXT3.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK6").ToString
            .ComboBox3.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK7").ToString
            .TEXT4.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK8").ToString
            .TEXT5.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK9").ToString
            .TEXT6.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK10").ToString
            .TEXT7.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK11").ToString
            .TEXT8.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK12").ToString
            .TEXT9.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK13").ToString
            .TEXT10.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK14").ToString
            .TEXT11.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK15").ToString
            .TEXT12.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK16").ToString
            .TEXT13.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK17").ToString
            .TEXT14.Text = ds.Tables("STOCKS").Rows(BS.Position).Item("STK18").ToString
        End With
    End Sub

    ''' <summary>
    ''' Rewrites every column except STK1 for the row whose serial is in TEXT1. Unlike the insert,
    ''' STK16 comes from TEXT12.
    ''' </summary>
    Private Sub UPDATERECORD()
        On Error Resume Next
        Dim MySQL As String = " Update STOCKS SET  STK2 = @STK2, STK3 = @STK3, STK4 = @STK4, STK5 = @STK5, " & _
                      "STK6 = @STK6, STK7 = @STK7, STK8 = @STK8, STK9 = @STK9, STK10 = @STK10, STK11 = @STK11, " & _
                      "STK12 = @STK12, STK13 = @STK13, STK14 = @STK14, STK15 = @STK15, STK16 = @STK16, STK17 = @STK17, " & _
                      "STK18 = @STK18 WHERE STK1 = @STK1"
        Dim SqlCommand1 As New SqlCommand
        With SqlCommand1
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            .Parameters.Add("@STK1", SqlDbType.NVarChar).Value = TEXT1.Text.Trim
            .Parameters.Add("@STK2", SqlDbType.NVarChar).Value = ComboBox1.Text.Trim
            .Parameters.Add("@STK3", SqlDbType.NVarChar).Value = TEXT2.Text.Trim
            .Parameters.Add("@STK4", SqlDbType.NVarChar).Value = DATETIMEPICKER.Text.Trim
            .Parameters.Add("@STK5", SqlDbType.NVarChar).Value = ComboBox2.Text.Trim
            .Parameters.Add("@STK6", SqlDbType.NVarChar).Value = TEXT3.Text.Trim
            .Parameters.Add("@STK7", SqlDbType.NVarChar).Value = ComboBox3.Text.Trim
            .Parameters.Add("@STK8", SqlDbType.NVarChar).Value = TEXT4.Text.Trim
            .Parameters.Add("@STK9", SqlDbType.NVarChar).Value = TEXT5.Text.Trim
            .Parameters.Add("@STK10", SqlDbType.NVarChar).Value = TEXT6.Text.Trim
            .Parameters.Add("@STK11", SqlDbType.NVarChar).Value = TEXT7.Text.Trim
            .Parameters.Add("@STK12", SqlDbType.NVarChar).Value = TEXT8.Text.Trim
            .Parameters.Add("@STK13", SqlDbType.NVarChar).Value = TEXT9.Text.Trim
            .Parameters.Add("@STK14", SqlDbType.NVarChar).Value = TEXT10.Text.Trim
            .Parameters.Add("@STK15", SqlDbType.NVarChar).Value = TEXT11.Text.Trim
            .Parameters.Add("@STK16", SqlDbType.NVarChar).Value = TEXT12.Text.Trim
            .Parameters.Add("@STK17", SqlDbType.NVarChar).Value = TEXT13.Text.Trim
            .Parameters.Add("@STK18", SqlDbType.NVarChar).Value = TEXT14.Text.Trim
            .CommandText = MySQL
        End With
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        SqlCommand1.ExecuteNonQuery()
        SqlConnection1.Close()
        If Err.Number <> 0 Then NOTSAVED(Err.Description) : Exit Sub
        UPDATEBALANCEITEMS()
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
    ''' <summary>
    ''' Blanks the fields and proposes a new serial. Nothing reaches the database until Save.
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        On Error Resume Next
        CLEARDATA()
        MAXRECORD()
        ComboBox1.Focus()
    End Sub
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        On Error Resume Next
        ' The new row is inserted and ds reloaded before the position is set, so the row is in the
        ' table when BS moves.
        ICOUNT = BS.Count
        SAVERECORD()

        frmStocks2_Load(sender, e)
        BS.Position = ICOUNT + 1
        RecordCount()
    End Sub
    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        On Error Resume Next
        EDITPOSITION = BS.Position
        UPDATERECORD()
        frmStocks2_Load(sender, e)
        BS.Position = EDITPOSITION
        RecordCount()
    End Sub
    ''' <summary>
    ''' The boxes are not bound, so the real effect is that RecordCount copies the current ds row
    ''' back over anything typed.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        On Error Resume Next
        BS.CancelEdit()
        RecordCount()
    End Sub
    ''' <summary>
    ''' Deletion is keyed by the serial shown in TEXT1. The table is reloaded afterwards so BS no
    ''' longer lists the removed row.
    ''' </summary>
    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        Call MYDELETERECORD("STOCKS", "STK1", TEXT1, BS, True)
        frmStocks2_Load(sender, e)
    End Sub
    ''' <summary>
    ''' Stamps the checking user and today's date, as dd-MM-yyyy, into TEXT13 and TEXT14, saves the
    ''' row, reloads, and returns to the saved index by way of the last row.
    ''' </summary>
    Private Sub CheckButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton.Click
        On Error Resume Next
        CHECKPOSITION = BS.Position
        TEXT13.Text = USERNAME
        TEXT14.Text = Format(Now.Date, "dd-MM-yyyy")
        UPDATERECORD()
        frmStocks2_Load(sender, e)
        LastButton_Click(sender, e)
        BS.Position = CHECKPOSITION
        RecordCount()
    End Sub
    ''' <summary>
    ''' Recomputes the previous balance and TEXT9 of every movement and saves each row. Results do
    ''' not depend on the order, because SEARCHBALANCEITEMS sums only STK11 and STK12, which this
    ''' loop never changes.
    ''' </summary>
    Private Sub BalanceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceButton.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Dim P As Integer
        ' Each row is visited so its previous balance, and with it TEXT9, is recomputed and saved.
        For P = 0 To BS.Count - 1
            BS.Position = P
            ' Loads row P into the controls, so TEXT1 and ComboBox3 give the serial and item for
            ' the balance query below.
            RecordCount()
            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 1
            ProgressBar1.Maximum = BS.Count - 1
            ProgressBar1.Step = 1
            ProgressBar1.Value = P 'increment bar each time through the loop
            If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
            Call SEARCHBALANCEITEMS()
            UPDATERECORD()
            ' Moving to the last row does not disturb the loop, since the next pass sets the
            ' position from P. ds is not reloaded inside the loop, so BS.Count stays fixed.
            LastButton_Click(sender, e)
        Next
        FirstButton_Click(sender, e)
        ProgressBar1.Visible = False
        Me.Cursor = Cursors.Default
    End Sub
End Class
