Imports System.IO
Imports Stocks

''' <summary>
''' Checks the login window: that the program attaches its database from its own folder, that the
''' right pair opens the main window with the first user's rights, and that an unreachable database
''' or a wrong password keeps the login open with a message.
''' </summary>
Public Class LoginTests
    Inherits ProgramTest

    <Fact>
    Public Sub J1_StartAttachesTheDatabaseBesideTheProgram()
        ' AttachedFile is the path the server reported for STOCKSDB while the program ran at the
        ' start of the run.
        Assert.Equal(Path.Combine(ProgramFolder, "DATABASE", "STOCKSDB_Data.MDF"), AttachedFile)
        Assert.True(GETATTACHDATABASENAME())
    End Sub

    <Fact>
    Public Sub J2_FirstUserOpensTheMainWindowWithHisRights()
        ' These rights start off so that the assertions below show the login turned them on.
        M1 = False : M2 = False : BUTTON1 = False
        Dim login = Show(Of frmStocksLogin)()
        login.TextBox1.Text = "admin"
        login.TextBox2.Text = "1234"
        Assert.Empty(Answering(DialogResult.OK, Sub() login.OkButton.PerformClick()))
        Assert.False(login.Visible)
        Dim main = Application.OpenForms.OfType(Of frmStocksMain).Single()
        Assert.True(main.MAIN1.Enabled AndAlso main.MAIN2.Enabled)
        Assert.True(BUTTON1 AndAlso BUTTON4 AndAlso M8)
    End Sub

    <Fact>
    Public Sub J2_WrongPasswordShowsTheMessageAndOpensNothing()
        Dim login = Show(Of frmStocksLogin)()
        login.TextBox1.Text = "admin"
        ' The right pair, but the database cannot be reached.
        login.TextBox2.Text = "1234"
        Dim reachable = constring1
        ' Restored in Finally so that the wrong-password step below reaches the database again.
        constring1 = Unreachable
        Try
            Assert.Single(Answering(DialogResult.OK, Sub() login.OkButton.PerformClick()))
        Finally
            constring1 = reachable
        End Try
        login.TextBox2.Text = "wrong"
        Dim shown = Answering(DialogResult.OK, Sub() login.OkButton.PerformClick())
        Assert.Equal("كلمة السر: تأكد من ادخال كلمة السر أو اسم المستخدم بشكل صحيح", Assert.Single(shown))
        Assert.True(login.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of frmStocksMain))
    End Sub

    <Fact>
    Public Sub J2_OkIsEnabledOnlyWhileBothBoxesHoldText()
        Dim login = Show(Of frmStocksLogin)()
        login.TextBox1.Text = "admin"
        ' One filled box is not enough.
        Assert.False(login.OkButton.Enabled)
        login.TextBox2.Text = "1234"
        Assert.True(login.OkButton.Enabled)
        login.TextBox1.Text = ""
        Assert.False(login.OkButton.Enabled)
    End Sub
End Class
