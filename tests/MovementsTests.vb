Imports Stocks

''' <summary>
''' Checks the stock movements window, which records receipts and issues of an item, with opening
''' and closing balances for each movement, and keeps the item's balance in STOCKSITEMS. Each test
''' starts with one item, the pen; most tests seed movements through Moves, while J28 adds an item
''' through the items window and records its movements with the controls.
''' </summary>
Public Class MovementsTests
    Inherits ProgramTest

    Public Sub New()
        Run("INSERT INTO STOCKSITEMS VALUES (1, 'ادوات', 'قلم', 'علبة', 0, 5, 10)")
    End Sub

    ''' <summary>Movements of the pen: serial, order type, received, issued, with their balances.</summary>
    Private Shared Sub Moves(ParamArray moves As Object()())
        ' Each move is {serial, order type, received, issued}; the running balance becomes STK10
        ' and the balance after the move becomes STK13, so a receipt {1, 10, 0} followed by an
        ' issue {2, 0, 3} gives 0/10 and 10/7.
        Dim balance = 0
        For Each move In moves
            Run("INSERT INTO STOCKS (STK1, STK2, STK3, STK5, STK7, STK10, STK11, STK12, STK13) VALUES (@p0, 'الرئيسي', @p1, @p2, 'قلم', @p3, @p4, @p5, @p6)", move(0), "اذن " & move(0), move(1), balance, move(2), move(3), balance + move(2) - move(3))
            balance += move(2) - move(3)
        Next
    End Sub

    Private Shared Function Balances() As String
        ' Gives opening/closing pairs in serial order, separated by spaces, as in "0/10 10/7".
        Return String.Join(" ", Query("SELECT STK10, STK13 FROM STOCKS ORDER BY STK1").Rows.Cast(Of DataRow).Select(Function(row) row(0) & "/" & row(1)))
    End Function

    <Fact>
    Public Sub J27_BrowsesTheMovements()
        Moves({1, "استلام", 10, 0}, {2, "صرف", 0, 3})
        Dim window = Show(Of frmStocks2)()
        ' TEXT2 shows the order name from STK3, and the combo boxes show the store and the item.
        Assert.Equal({"1 من 2", "اذن 1", "الرئيسي", "قلم"}, {window.RecordLabel.Text, window.TEXT2.Text, window.ComboBox1.Text, window.ComboBox3.Text})
        window.NextButton.PerformClick()
        Assert.Equal({"2 من 2", "اذن 2", "صرف", "3"}, {window.RecordLabel.Text, window.TEXT2.Text, window.ComboBox2.Text, window.TEXT8.Text})
        window.FirstButton.PerformClick()
        Assert.Equal("1 من 2", window.RecordLabel.Text)
    End Sub

    <Fact>
    Public Sub J28_ReceiptAndIssueGiveTheCurrentBalance()
        Dim items = Show(Of frmStocks1)()
        items.AddButton.PerformClick()
        items.TEXT2.Text = "مسطرة" : items.TEXT3.Text = "ادوات" : items.TEXT4.Text = "قطعة" : items.TEXT5.Text = "2" : items.TEXT6.Text = "4"
        items.SaveButton.PerformClick()
        Dim window = Show(Of frmStocks2)()
        window.AddButton.PerformClick()
        ' In an empty STOCKS table the first movement gets serial 1.
        Assert.Equal("1", window.TEXT1.Text)
        window.ComboBox1.Text = "الرئيسي"
        window.ComboBox3.SelectedItem = "مسطرة"
        ' Picking the item fills group and unit, puts its items-window values 4 and 2 in TEXT10
        ' and TEXT11, and puts its current balance 0 in TEXT6.
        Assert.Equal({"ادوات", "قطعة", "4", "2", "0"}, {window.TEXT4.Text, window.TEXT5.Text, window.TEXT10.Text, window.TEXT11.Text, window.TEXT6.Text})
        window.ComboBox2.SelectedItem = "استلام"
        Assert.True(window.TEXT7.Enabled AndAlso Not window.TEXT8.Enabled)
        window.TEXT7.Text = "20"
        ' A receipt enables only TEXT7; TEXT9 is the balance after it, 0 + 20, shown with two
        ' decimals.
        Assert.Equal("20.00", window.TEXT9.Text)
        window.SaveButton.PerformClick()
        window.AddButton.PerformClick()
        ' Add leaves the list on the item shown before; picking it again is a change of selection.
        window.ComboBox3.SelectedIndex = -1
        window.ComboBox3.SelectedItem = "مسطرة"
        Assert.Equal("20", window.TEXT6.Text)
        ' The pen has no movements yet.
        window.ComboBox3.SelectedItem = "قلم"
        Assert.Equal("0", window.TEXT6.Text)
        window.ComboBox3.SelectedItem = "مسطرة"
        window.ComboBox2.SelectedItem = "صرف"
        Assert.True(window.TEXT8.Enabled AndAlso Not window.TEXT7.Enabled)
        window.TEXT8.Text = "5"
        window.SaveButton.PerformClick()
        Dim row = Query("SELECT * FROM STOCKS WHERE STK1 = 2").Rows(0)
        ' The issue opens at 20 and closes at 20 − 5 = 15, stamped with the USERNAME set by the
        ' base class.
        Assert.Equal({"15", "20", "admin"}, {row("STK13").ToString, row("STK10").ToString, row("STK16")})
        Assert.Equal(15.0, Query("SELECT SKITM7 FROM STOCKSITEMS WHERE SKITM5 = 'مسطرة'").Rows(0)(0))
        Assert.Equal({"2 من 2", "15.00"}, {window.RecordLabel.Text, Format(Val(window.TEXT9.Text), "Fixed")})
        Assert.Contains("الرئيسي", window.ComboBox1.Items.Cast(Of String))
        ' Save on the shown first movement stores nothing and leaves the item's balance.
        window.FirstButton.PerformClick()
        ' Serial 1 already exists, so the save fails and SKITM7 keeps 15.
        Assert.StartsWith("حفظ سجل: لم يتم حفظ السجل", Assert.Single(Answering(DialogResult.OK, Sub() window.SaveButton.PerformClick())))
        Assert.Equal(15.0, Query("SELECT SKITM7 FROM STOCKSITEMS WHERE SKITM5 = 'مسطرة'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub J28_ButtonsFollowTheRights()
        BUTTON1 = False : BUTTON4 = False
        Dim window = Show(Of frmStocks2)()
        ' With BUTTON1 and BUTTON4 off, Save and Check are disabled while Edit and Delete stay
        ' enabled.
        Assert.Equal({False, True, True, False}, {window.SaveButton.Enabled, window.EditButton.Enabled, window.DeleteButton.Enabled, window.CheckButton.Enabled})
    End Sub

    <Fact>
    Public Sub J29_EditsAMovement()
        Moves({1, "استلام", 10, 0}, {2, "صرف", 0, 3})
        Dim window = Show(Of frmStocks2)()
        window.NextButton.PerformClick()
        window.TEXT3.Text = "فاتورة 7"
        window.TEXT8.Text = "4"
        window.EditButton.PerformClick()
        Dim row = Query("SELECT * FROM STOCKS WHERE STK1 = 2").Rows(0)
        ' The edit keeps the opening 10 and recomputes the closing balance as 10 − 4 = 6; TEXT3
        ' goes to STK6.
        Assert.Equal({"فاتورة 7", "4", "6"}, {row("STK6"), row("STK12").ToString, row("STK13").ToString})
        Assert.Equal("2 من 2", window.RecordLabel.Text)
    End Sub

    <Fact>
    Public Sub J30_DeletesAMovementAfterAsking()
        Moves({1, "استلام", 10, 0}, {2, "صرف", 0, 3})
        Dim window = Show(Of frmStocks2)()
        Assert.Single(Answering(DialogResult.No, Sub() window.DeleteButton.PerformClick()))
        Assert.Equal(2, Query("SELECT * FROM STOCKS").Rows.Count)
        Answering(DialogResult.Yes, Sub() window.DeleteButton.PerformClick())
        ' Yes deleted the movement on show, serial 1, and the label counts the one that is left.
        Assert.Equal("2", Query("SELECT STK1 FROM STOCKS").Rows(0)(0).ToString)
        Assert.Equal("1 من 1", window.RecordLabel.Text)
    End Sub

    <Fact>
    Public Sub J31_ReviewStampsTheReviewerAndDate()
        Moves({1, "استلام", 10, 0}, {2, "صرف", 0, 3})
        Dim window = Show(Of frmStocks2)()
        window.CheckButton.PerformClick()
        Dim row = Query("SELECT * FROM STOCKS WHERE STK1 = 1").Rows(0)
        ' STK18 holds the date as dd-MM-yyyy text; TEXT13 must show the reviewer again after
        ' browsing away and back.
        Assert.Equal({"admin", Format(Now.Date, "dd-MM-yyyy")}, {row("STK17"), row("STK18")})
        window.NextButton.PerformClick()
        window.PreviousButton.PerformClick()
        Assert.Equal({"1 من 2", "admin"}, {window.RecordLabel.Text, window.TEXT13.Text})
    End Sub

    <Fact>
    Public Sub J32_BalancesRecomputesEveryMovementInSerialOrder()
        Moves({1, "استلام", 10, 0}, {2, "صرف", 0, 3}, {3, "استلام", 5, 0})
        Dim window = Show(Of frmStocks2)()
        window.TEXT7.Text = "20"
        window.EditButton.PerformClick()
        ' Editing the first movement to receive 20 changes only its own row, giving 0/20, while
        ' rows 2 and 3 keep 10/7 and 7/12.
        Assert.Equal("0/20 10/7 7/12", Balances())
        Assert.Equal(22.0, Query("SELECT SKITM7 FROM STOCKSITEMS").Rows(0)(0))
        window.BalanceButton.PerformClick()
        ' BalanceButton recomputes in serial order: 0 + 20 = 20, then 20 − 3 = 17, then 17 + 5 =
        ' 22; the item keeps 22 and the window returns to the first record.
        Assert.Equal("0/20 20/17 17/22", Balances())
        Assert.Equal(22.0, Query("SELECT SKITM7 FROM STOCKSITEMS").Rows(0)(0))
        Assert.Equal("1 من 3", window.RecordLabel.Text)
    End Sub
End Class
