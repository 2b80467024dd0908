Imports System.IO
Imports Stocks

''' <summary>
''' Exercises the main window: menus and toolbar buttons, the news ticker, the status bar clock,
''' backups to the BACKUPAQSA folder, the new-file command and the commands it hands to Windows
''' programs. The mykey values read by the window are set in each test's constructor, so the ticker
''' and the timed backup stay off unless a test turns them on before Show. Commands started by the
''' window are read back from a temporary log file named in an environment variable, which Started
''' polls. J15 instead runs the test assembly itself through ClosingMainWindow.
''' </summary>
Public Class MainTests
    Inherits ProgramTest

    ''' <summary>
    ''' Deleted before each test so that a backup check counts only the files made by that test.
    ''' </summary>
    Private ReadOnly Backups As String = Path.Combine(Application.StartupPath, "BACKUPAQSA")
    Private ReadOnly WindowsLog As String = Path.GetTempFileName()

    Public Sub New()
        Environment.SetEnvironmentVariable("STOCKS_WINDOWS_LOG", WindowsLog)
        mykey.SetValue("NEWEVENTS", "NO")
        mykey.SetValue("BACKUPTIME", "NO")
        If Directory.Exists(Backups) Then Directory.Delete(Backups, True)
    End Sub

    ''' <summary>The line that the Windows programs' stand-in records, once it has.</summary>
    Private Function Started() As String
        ' Polls up to 100 times, 50 ms apart, so a command has about five seconds to appear before
        ' this gives an empty string.
        For i = 1 To 100
            If File.ReadAllText(WindowsLog) <> "" Then Return File.ReadAllText(WindowsLog).Trim()
            Threading.Thread.Sleep(50)
        Next
        Return ""
    End Function

    <Fact>
    Public Sub J3_MenusFollowTheirRights()
        M1 = True : M2 = False
        Dim main = Show(Of frmStocksMain)()
        Assert.True(main.MAIN1.Enabled)
        Assert.False(main.MAIN2.Enabled)
    End Sub

    <Fact>
    Public Sub J4_TickerScrollsTheCompanyRowsAndToggles()
        Run("INSERT INTO COMPANY (CMP1, CMP2, CMP3, CMP4, CMP5, CMP6) VALUES (1, 'الاقصى', 'غزة', '123', '456', 'a@b.c')")
        mykey.SetValue("NEWEVENTS", "YES")
        Dim main = Show(Of frmStocksMain)()
        ' The ticker text is a fixed heading followed by the company's fields 2 to 6 joined with "
        ' @ ".
        Assert.Equal("  الاخبار  الاقصى @ غزة @ 123 @ 456 @ a@b.c", main.NEWEVENTS.Text)
        Dim left = main.NEWEVENTS.Left
        ' After 300 ms of running timers the label must have moved right; TBUTTON5 then stops and
        ' restarts Timer2.
        Pump(300)
        Assert.True(main.NEWEVENTS.Left > left)
        main.TBUTTON5.PerformClick()
        Assert.False(main.Timer2.Enabled)
        main.TBUTTON5.PerformClick()
        Assert.True(main.Timer2.Enabled)
    End Sub

    <Fact>
    Public Sub J4_TickerStandsStillWhenTheRegistrySaysNo()
        Dim main = Show(Of frmStocksMain)()
        Assert.False(main.Timer2.Enabled)
    End Sub

    <Fact>
    Public Sub J5_StatusBarCountsSecondsAndShowsTheDates()
        Dim main = Show(Of frmStocksMain)()
        Dim until = Now.AddSeconds(10)
        ' Waits up to ten seconds for the seconds counter to reach 2, pumping messages so that the
        ' window's timer can tick.
        While main.TSL1.Text <> "2" AndAlso Now < until
            Pump(50)
        End While
        Assert.Equal({"2", "0", "0"}, {main.TSL1.Text, main.TSL2.Text, main.TSL3.Text})
        Assert.Equal(Now.ToString("dd--MMMM--yyyy", New Globalization.CultureInfo("ar-EG")), main.TSL5.Text)
        ' The default calendar of the ar-SA culture is Umm al-Qura, so TSL6 must hold the Hijri
        ' date while TSL5 holds the Gregorian one.
        Assert.Equal(Now.ToString("dd--MMMMM--yyyy", New Globalization.CultureInfo("ar-SA")), main.TSL6.Text)
        Assert.NotEqual("0", main.TSL4.Text)
    End Sub

    <Fact>
    Public Sub J6_ToolbarPicksTheKeyboardLayout()
        Dim main = Show(Of frmStocksMain)()
        main.TBUTTON4.PerformClick()
        Assert.Equal(InputLanguage.InstalledInputLanguages(0).Culture, InputLanguage.CurrentInputLanguage.Culture)
        main.TBUTTON3.PerformClick()
        ' TBUTTON3 selects the second installed layout, or the first when only one is installed.
        Assert.Equal(InputLanguage.InstalledInputLanguages(Math.Min(1, InputLanguage.InstalledInputLanguages.Count - 1)).Culture, InputLanguage.CurrentInputLanguage.Culture)
    End Sub

    ''' <summary>The COMPANY rows of the one backup file in BACKUPAQSA, attached as a database.</summary>
    Private Function BackedUpCompanies() As DataTable
        ' A fresh name keeps the attached copy apart from STOCKSDB; the adapter reaches it through
        ' constring1 with that name swapped in.
        Dim name = "BACKUP" & Guid.NewGuid().ToString("N")
        ATTACHDATABASENAME(name, Assert.Single(Directory.GetFiles(Backups)), "")
        Dim table As New DataTable
        Call New SqlClient.SqlDataAdapter("SELECT CMP2 FROM COMPANY", constring1.Replace("STOCKSDB", name)).Fill(table)
        Return table
    End Function

    <Fact>
    Public Sub J7_BackupWritesTheDatabaseToBackupaqsa()
        Run("INSERT INTO COMPANY (CMP1, CMP2) VALUES (1, 'الاقصى')")
        Dim main = Show(Of frmStocksMain)()
        main.MENU1006.PerformClick()
        Assert.Equal("الاقصى", BackedUpCompanies().Rows(0)(0))
        Directory.Delete(Backups, True)
        main.CMENU6.PerformClick()
        Assert.Single(Directory.GetFiles(Backups))
    End Sub

    <Fact>
    Public Sub J8_TimedBackupRunsEveryBackupcomboMinutes()
        mykey.SetValue("BACKUPTIME", "YES")
        mykey.SetValue("BACKUPCOMBO", "2")
        Dim main = Show(Of frmStocksMain)()
        ' With BACKUPCOMBO 2 and ticks every 100 ms, nothing may exist after the one tick at about
        ' 150 ms, and a file must exist by 400 ms, so the backup waits for the second tick.
        main.Timer3.Interval = 100
        Pump(150)
        Assert.False(Directory.Exists(Backups) AndAlso Directory.GetFiles(Backups).Length > 0)
        Pump(250)
        Assert.NotEmpty(Directory.GetFiles(Backups))
    End Sub

    <Fact>
    Public Sub J9_NewFileOnYesBacksUpEmptiesAndOpensUsers()
        Run("INSERT INTO STOCKSITEMS (SKITM1, SKITM5) VALUES (1, 'قلم')")
        Run("INSERT INTO STOCKS (STK1, STK7) VALUES (1, 'قلم')")
        Dim main = Show(Of frmStocksMain)()
        ' Yes must show one warning, make one backup, empty STOCKS and STOCKSITEMS and open the
        ' users window, where the new user gets number 2.
        Dim shown = Answering(DialogResult.Yes, Sub() main.MENU1007.PerformClick())
        Assert.StartsWith("ملف جديد: سيتم انشاء نسخه احتياطية", Assert.Single(shown))
        Assert.Single(Directory.GetFiles(Backups))
        Assert.Equal(0, Query("SELECT * FROM STOCKS").Rows.Count + Query("SELECT * FROM STOCKSITEMS").Rows.Count)
        Dim users = Application.OpenForms.OfType(Of frmStocksUsers).Single()
        users.AddButton.PerformClick()
        users.TEXT2.Text = "boss"
        users.TEXT3.Text = "9"
        users.TEXT4.Text = "9"
        users.SaveButton.PerformClick()
        Assert.Equal("boss", Query("SELECT USR2 FROM USERS WHERE USR1 = 2").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub J9_NewFileStopsWhenTheBackupFails()
        Run("INSERT INTO STOCKSITEMS (SKITM1, SKITM5) VALUES (1, 'قلم')")
        ' A file where the backup folder goes: neither the program nor the server can write there.
        File.WriteAllText(Backups, "")
        Try
            Dim main = Show(Of frmStocksMain)()
            Dim shown = Answering(DialogResult.Yes, Sub() main.MENU1007.PerformClick())
            ' shown(0) is the question; the second message reports the failed backup.
            Assert.StartsWith("نسخة احتياطية: لم يتم انشاء النسخة الاحتياطية", shown(1))
        Finally
            File.Delete(Backups)
        End Try
        ' The failure must leave the items in place and must not open the users window.
        Assert.Equal(1, Query("SELECT * FROM STOCKSITEMS").Rows.Count)
        Assert.Empty(Application.OpenForms.OfType(Of frmStocksUsers))
    End Sub

    <Fact>
    Public Sub J9_NewFileOnNoStopsWithoutBackupOrChange()
        Run("INSERT INTO STOCKSITEMS (SKITM1, SKITM5) VALUES (1, 'قلم')")
        Dim main = Show(Of frmStocksMain)()
        Dim shown = Answering(DialogResult.No, Sub() main.CMENU7.PerformClick())
        ' After the question, the second message reports the stop; its text ends with a space.
        Assert.Equal("ملف جديد: تم ايقاف العملية ", shown(1))
        Assert.False(Directory.Exists(Backups) AndAlso Directory.GetFiles(Backups).Length > 0)
        Assert.Equal(1, Query("SELECT * FROM STOCKSITEMS").Rows.Count)
    End Sub

    <Fact>
    Public Sub J10_CalculatorStartsCalc()
        Show(Of frmStocksMain)().MENU1001.PerformClick()
        Assert.Equal("Calc.exe", Started())
    End Sub

    <Fact>
    Public Sub J11_DateAndTimeStartsTheApplet()
        Show(Of frmStocksMain)().TBUTTON2.PerformClick()
        Assert.Equal("rundll32.exe shell32.dll,Control_RunDLL timedate.cpl", Started())
    End Sub

    <Theory>
    <InlineData(0, "shutdown.exe -s -t 0")>
    <InlineData(1, "shutdown.exe -r -t 0")>
    <InlineData(2, "shutdown.exe -l")>
    Public Sub J12_ShutdownRestartLogOff(button As Integer, expected As String)
        Dim main = Show(Of frmStocksMain)()
        Dim buttons = {main.TBUTTON6, main.TBUTTON7, main.TBUTTON8}
        buttons(button).PerformClick()
        Assert.Equal(expected, Started())
    End Sub

    <Fact>
    Public Sub J13_LogOffDisablesTheMenusAndLogOnShowsTheLogin()
        Dim main = Show(Of frmStocksMain)()
        main.CMENU36.PerformClick()
        ' Log-off must clear the menus, MENU1036 and the module's rights, leaving only MENU1037 to
        ' log on again, which disposes this window and shows the login.
        Assert.False(main.MAIN1.Enabled OrElse main.MAIN2.Enabled OrElse main.MENU1036.Enabled OrElse BUTTON1 OrElse M1)
        Assert.True(main.MENU1037.Enabled)
        main.MENU1037.PerformClick()
        Assert.True(main.IsDisposed)
        Assert.True(Assert.Single(Application.OpenForms.OfType(Of frmStocksLogin)).Visible)
    End Sub

    <Fact>
    Public Sub J14_MenusAndTheirTwinsOpenTheWindows()
        Dim main = Show(Of frmStocksMain)()
        For Each item In {main.MENU1002, main.MENU1005, main.MENU1008, main.MENU1009, main.MENU1010, main.CMENU2, main.CMENU5, main.CMENU8, main.CMENU9, main.CMENU10}
            item.PerformClick()
        Next
        Dim titles = {"بيانات المنشأة", "صلاحيات المستخدمين", "الاصناف", "حركة المخازن", "ارصدة الاصناف"}
        ' Ten clicks must open ten windows in click order, so each twin opens its own window with
        ' the same title as its menu item.
        Assert.Equal(titles.Concat(titles), Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot main).Select(Function(f) f.Text))
    End Sub

    <Fact>
    Public Sub J15_ClosingTheMainWindowEndsTheProgram()
        ' Starts the test assembly as a program in the program folder, running
        ' ClosingMainWindow.Main; exit code 0 within 30 seconds means closing the main window
        ' ended it.
        Dim program = Process.Start(New ProcessStartInfo("mono", "Stocks.Tests.exe") With {.WorkingDirectory = ProgramFolder, .UseShellExecute = False})
        Assert.True(program.WaitForExit(30000))
        Assert.Equal(0, program.ExitCode)
    End Sub
End Class

''' <summary>
''' The test assembly run as a program (mono Stocks.Tests.exe): opens the main window and the company
''' window from its menu, closes both as a user would, and ends with 1 unless closing the main window ended
''' the program without an unhandled exception.
''' </summary>
Module ClosingMainWindow
    Sub Main()
        Dim main As New frmStocksMain
        main.Show()
        main.MENU1002.PerformClick()
        ' The company window is closed first so that the main window is the last one open when it
        ' closes.
        Application.OpenForms.OfType(Of frmStocksCompany).Single().Close()
        main.Close()
        ' Reached only if closing the main window did not end the process; the exit code 1 then
        ' fails J15.
        Environment.Exit(1)
    End Sub
End Module
