Imports Stocks

Public Class UsersTests
    Inherits ProgramTest

    Public Sub New()
        ' Adds users with serials 2 and 3 alongside the first record, which the browsing test
        ' expects to be "admin", so every test starts with three users. USR5 and USR6 are set
        ' opposite in the two rows so the check boxes can be told apart.
        Run("INSERT INTO USERS (USR1, USR2, USR3, USR4, USR5, USR6) VALUES (2, 'سالم', '11', '11', 1, 0), (3, 'خالد', '22', '22', 0, 1)")
    End Sub

    <Fact>
    Public Sub J21_BrowsesTheUsers()
        Dim window = Show(Of frmStocksUsers)()
        ' The label reads "position من total". At the first record, Previous is disabled.
        Assert.Equal("1 من 3", window.RecordLabel.Text)
        Assert.False(window.PreviousButton.Enabled)
        window.NextButton.PerformClick()
        Assert.Equal({"2 من 3", "سالم"}, {window.RecordLabel.Text, window.TEXT2.Text})
        ' Row 2 has USR5 = 1 and USR6 = 0, so CheckBox1 is checked and CheckBox7 is not.
        Assert.True(window.CheckBox1.Checked AndAlso Not window.CheckBox7.Checked)
        window.LastButton.PerformClick()
        Assert.Equal({"3 من 3", "خالد"}, {window.RecordLabel.Text, window.TEXT2.Text})
        ' Next is disabled at the last record, just as Previous is at the first.
        Assert.False(window.NextButton.Enabled)
        window.PreviousButton.PerformClick()
        Assert.Equal("2 من 3", window.RecordLabel.Text)
        window.FirstButton.PerformClick()
        Assert.Equal({"1 من 3", "admin"}, {window.RecordLabel.Text, window.TEXT2.Text})
    End Sub

    <Fact>
    Public Sub J22_AddsAndSavesAUserWithRights()
        Dim window = Show(Of frmStocksUsers)()
        window.AddButton.PerformClick()
        ' Add proposes serial 4, the next one after the three seeded rows, and clears the name.
        Assert.Equal({"4", ""}, {window.TEXT1.Text, window.TEXT2.Text})
        window.TEXT2.Text = "احمد"
        window.TEXT3.Text = "33"
        ' TEXT3 and TEXT4 must match for Save to accept the record. Here both are "33".
        window.TEXT4.Text = "33"
        window.CheckBox7.Checked = True
        window.CheckBox12.Checked = True
        window.SaveButton.PerformClick()
        Dim row = Query("SELECT * FROM USERS WHERE USR1 = 4").Rows(0)
        ' CheckBox1 stays unchecked, so USR5 is saved False. CheckBox7 and CheckBox12 land in USR6
        ' and USR16. The booleans are compared through their text.
        Assert.Equal({"احمد", "33", "False", "True", "True"}, {row("USR2"), row("USR3"), row("USR5").ToString, row("USR6").ToString, row("USR16").ToString})
    End Sub

    <Fact>
    Public Sub J22_RefusesAnExistingNameOrAnUnconfirmedPassword()
        Dim window = Show(Of frmStocksUsers)()
        window.AddButton.PerformClick()
        window.TEXT2.Text = "سالم"
        window.TEXT3.Text = "33"
        window.TEXT4.Text = "33"
        ' Assert.Single requires exactly one message. The message reads "title: text", and "سالم"
        ' already exists, so Save is refused.
        Assert.Equal("تكرار بيانات مستخدم: تم تسجيل بيانات المستخدم سابقاً", Assert.Single(Answering(DialogResult.OK, Sub() window.SaveButton.PerformClick())))
        window.TEXT2.Text = "احمد"
        window.TEXT4.Text = "34"
        Assert.Equal("حفظ سجل: من فضلك تأكد من صحة كلمة المرور", Assert.Single(Answering(DialogResult.OK, Sub() window.SaveButton.PerformClick())))
        ' After both refusals the form still holds the new serial and the typed name.
        Assert.Equal({"4", "احمد"}, {window.TEXT1.Text, window.TEXT2.Text})
        ' Save on a shown user, with a new name, stores nothing under his serial and says so.
        window.LastButton.PerformClick()
        window.TEXT2.Text = "سعيد"
        Assert.StartsWith("حفظ سجل: لم يتم حفظ السجل", Assert.Single(Answering(DialogResult.OK, Sub() window.SaveButton.PerformClick())))
        ' None of the three saves added a row.
        Assert.Equal(3, Query("SELECT * FROM USERS").Rows.Count)
    End Sub

    <Fact>
    Public Sub J23_EditsAUserOnlyWithAConfirmedPassword()
        Dim window = Show(Of frmStocksUsers)()
        window.NextButton.PerformClick()
        ' Save on the shown user is refused as a repeated name; Edit still goes on.
        Assert.Single(Answering(DialogResult.OK, Sub() window.SaveButton.PerformClick()))
        window.TEXT3.Text = "99"
        ' TEXT4 still holds "11", so Edit refuses with one message and leaves USR3 stored as "11".
        ' The typed "99" is kept on the form.
        Assert.Single(Answering(DialogResult.OK, Sub() window.EditButton.PerformClick()))
        Assert.Equal("11", Query("SELECT USR3 FROM USERS WHERE USR1 = 2").Rows(0)(0))
        Assert.Equal("99", window.TEXT3.Text)
        window.TEXT4.Text = "99"
        window.CheckBox7.Checked = True
        ' With matching passwords, Edit updates serial 2 and stays on record 2.
        window.EditButton.PerformClick()
        Dim row = Query("SELECT * FROM USERS WHERE USR1 = 2").Rows(0)
        Assert.Equal({"99", "True"}, {row("USR3"), row("USR6").ToString})
        Assert.Equal("2 من 3", window.RecordLabel.Text)
        ' With the connection pointed at Unreachable, the same Edit reports its failure as one
        ' message.
        SqlConnection1.ConnectionString = Unreachable
        Assert.StartsWith("حفظ سجل: لم يتم حفظ السجل", Assert.Single(Answering(DialogResult.OK, Sub() window.EditButton.PerformClick())))
    End Sub

    <Fact>
    Public Sub J24_DeletesAUserAfterAsking()
        Dim window = Show(Of frmStocksUsers)()
        window.LastButton.PerformClick()
        ' Answering Yes to the confirmation deletes serial 3. The form then shows record 1 of 2.
        Assert.Single(Answering(DialogResult.Yes, Sub() window.DeleteButton.PerformClick()))
        Assert.Equal(0, Query("SELECT * FROM USERS WHERE USR1 = 3").Rows.Count)
        Assert.Equal("1 من 2", window.RecordLabel.Text)
    End Sub

    <Fact>
    Public Sub J25_CancelReturnsToTheShownRecord()
        Dim window = Show(Of frmStocksUsers)()
        window.NextButton.PerformClick()
        window.TEXT2.Text = "تجربة"
        ' Cancel discards the typed name and shows the stored values again.
        window.ButtonCancel.PerformClick()
        Assert.Equal("سالم", window.TEXT2.Text)
    End Sub
End Class
