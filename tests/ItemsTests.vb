Imports Stocks

''' <summary>
''' Checks the items window through its buttons, and the balance list window, reading STOCKSITEMS
''' and the controls back after each step. Rights come from the module's BUTTON flags, all set by
''' the base class before each test unless a test clears some.
''' </summary>
Public Class ItemsTests
    Inherits ProgramTest

    <Fact>
    Public Sub J26_AddsSavesBrowsesEditsCancelsAndDeletesItems()
        Dim window = Show(Of frmStocks1)()
        ' Two items are added in turn; after both saves the window shows the second, record 2 of
        ' 2, with a balance of 0 in TEXT7.
        For Each item In {({"قلم", "ادوات", "علبة", "5", "10"}), ({"ورق", "ادوات", "رزمة", "30", "2"})}
            window.AddButton.PerformClick()
            window.TEXT2.Text = item(0) : window.TEXT3.Text = item(1) : window.TEXT4.Text = item(2)
            window.TEXT5.Text = item(3) : window.TEXT6.Text = item(4)
            window.SaveButton.PerformClick()
        Next
        Assert.Equal({"2 من 2", "2", "ورق", "0"}, {window.RecordLabel.Text, window.TEXT1.Text, window.TEXT2.Text, window.TEXT7.Text})
        window.FirstButton.PerformClick()
        Assert.Equal({"1 من 2", "قلم", "علبة", "5", "10"}, {window.RecordLabel.Text, window.TEXT2.Text, window.TEXT4.Text, window.TEXT5.Text, window.TEXT6.Text})
        window.TEXT5.Text = "6"
        window.EditButton.PerformClick()
        ' TEXT5 is stored in SKITM8 and comes back as a Double.
        Assert.Equal(6.0, Query("SELECT SKITM8 FROM STOCKSITEMS WHERE SKITM1 = 1").Rows(0)(0))
        window.TEXT2.Text = "تجربة"
        window.ButtonCancel.PerformClick()
        Assert.Equal("قلم", window.TEXT2.Text)
        ' Yes deletes the item on show, the pen, after a single question.
        Assert.Single(Answering(DialogResult.Yes, Sub() window.DeleteButton.PerformClick()))
        ' Save on the shown item stores nothing under its serial and says so.
        Assert.StartsWith("حفظ سجل: لم يتم حفظ السجل", Assert.Single(Answering(DialogResult.OK, Sub() window.SaveButton.PerformClick())))
        Assert.Equal({"ورق"}, Query("SELECT SKITM5 FROM STOCKSITEMS").Rows.Cast(Of DataRow).Select(Function(row) row(0)))
    End Sub

    <Fact>
    Public Sub J26_SaveEditAndDeleteFollowTheRights()
        BUTTON1 = False : BUTTON3 = False
        Dim window = Show(Of frmStocks1)()
        ' With BUTTON1 and BUTTON3 off, Save and Delete are disabled while Edit stays enabled.
        Assert.Equal({False, True, False}, {window.SaveButton.Enabled, window.EditButton.Enabled, window.DeleteButton.Enabled})
    End Sub

    <Fact>
    Public Sub J33_ListsEachItemsBalanceByName()
        Run("INSERT INTO STOCKSITEMS VALUES (1, 'ادوات', 'قلم', 'علبة', 15, 5, 10), (2, 'ورق', 'دفتر', 'قطعة', 3, 2, 1)")
        Dim window = Show(Of frmStocks3)()
        Dim rows = window.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(row) String.Join("|", row.Cells.Cast(Of DataGridViewCell).Select(Function(cell) cell.FormattedValue))).ToList()
        ' Rows come in name order, the notebook before the pen, with name, group, unit and the
        ' fifth and seventh values; the sixth value is not shown.
        Assert.Equal({"دفتر|ورق|قطعة|3|1", "قلم|ادوات|علبة|15|10"}, rows)
        Assert.Equal("الرصيد", window.SKITM7.HeaderText)
    End Sub
End Class
