' Main window that, on load, fills a scrolling news label from the COMPANY table and applies
' registry settings for that ticker and for the keyboard input language. Three timers then animate
' the ticker, update an elapsed-time and date display, and trigger periodic database backups.
' Menu, context-menu and toolbar handlers open other forms, switch input languages or run
' maintenance, and each context-menu handler only forwards to its main-menu twin. The backup
' handler records its outcome in BACKUPFAILED, which the new-file handler reads right after
' calling it. Every procedure uses On Error Resume Next, so failures are skipped silently unless
' the code checks Err.
Imports System.Data.SqlClient

Public Class frmStocksMain
    Private WithEvents BMB As BindingManagerBase
    ''' <summary>
    ''' Set by MENU1006_Click after each backup attempt and read by MENU1007_Click right after it
    ''' calls that handler, so it only means something straight after a backup.
    ''' </summary>
    Private BACKUPFAILED As Boolean

    ''' <summary>
    ''' Refreshes the enabled state of the two main menus from the global flags; called on load and
    ''' again after MENU1036_Click clears those flags.
    ''' </summary>
    Private Sub SHOWMENU()

        On Error Resume Next
        MAIN1.Enabled = M1
        MAIN2.Enabled = M2

    End Sub

    Private Sub frmStocksMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        On Error Resume Next

        Application.DoEvents()

        SqlConnection1.Dispose()

        NotifyIcon1.Visible = False
        End
    End Sub

    Private Sub frmStocksMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        Application.DoEvents()

        ' Runs before NEWSBAR, which opens its own connection with constring1.
        GETATTACHDATABASENAME()

        TBUTTON3.Enabled = True
        TBUTTON4.Enabled = True

        ' NEWSBAR always starts Timer2, so the NEWEVENTS registry check below must come after it
        ' for a "NO" setting to stop the ticker.
        NEWSBAR()

        SHOWMENU()

        Dim STRNEWEVENT As String
        Dim STRLANGUAGE As String

        STRNEWEVENT = mykey.GetValue("NEWEVENTS", "NO")
        STRLANGUAGE = mykey.GetValue("LANGUAGE", "ARABIC")

        If STRNEWEVENT = "YES" Then

            Timer2.Start()

        ElseIf STRNEWEVENT = "NO" Then

            Timer2.Stop()

        End If

        ' Index 1 is the second installed input language, so at least two must be installed;
        ' otherwise the error is skipped and the language stays unchanged.
        If STRLANGUAGE = "ARABIC" Then
            InputLanguage.CurrentInputLanguage = InputLanguage.InstalledInputLanguages(1)

        ElseIf STRLANGUAGE = "ENGLISH" Then
            InputLanguage.CurrentInputLanguage = InputLanguage.InstalledInputLanguages(0)

        End If

        MENU1037.Enabled = False

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        On Error Resume Next

        Application.DoEvents()

        ' Moves the ticker one pixel right per tick, starting from -800. The equality check below
        ' can only match because Left rises by exactly 1. For example, if the compared length were
        ' 50, the label would travel from -800 to 850, taking 1650 ticks per pass before wrapping
        ' back.
        NEWEVENTS.Left += 1

        If NEWEVENTS.Left = NEWEVENTS.ToString.Length + 800 Then
            NEWEVENTS.Left = -800
        End If

    End Sub

    Private Sub NEWSBAR()
        On Error Resume Next
        Dim DARECORD As New DataSet
        Dim i As Integer

        Dim CONSQL As New SqlClient.SqlConnection(constring1)

        CONSQL.Open()

        Dim DASQL As SqlClient.SqlDataAdapter

        Dim strSQL As String = "SELECT * FROM COMPANY ORDER BY CMP1"

        DASQL = New SqlClient.SqlDataAdapter(strSQL, CONSQL)

        DARECORD.Clear()
        DASQL.Fill(DARECORD, "COMPANY")
        BMB = Me.BindingContext(DARECORD, "COMPANY")

        ' Reads the current row and then advances Position, so the loop walks the rows in CMP1
        ' order. With 3 rows it reads positions 0, 1 and 2. The text is appended to whatever
        ' NEWEVENTS already holds.
        For i = 1 To BMB.Count
            NEWEVENTS.Text += "  الاخبار  " + BMB.Current("CMP2")
            NEWEVENTS.Text += " @ " + BMB.Current("CMP3")
            NEWEVENTS.Text += " @ " + BMB.Current("CMP4")
            NEWEVENTS.Text += " @ " + BMB.Current("CMP5")
            NEWEVENTS.Text += " @ " + BMB.Current("CMP6")
            BMB.Position += 1
        Next

        NEWEVENTS.Left = -800

        Timer2.Start()

        DASQL.Dispose()

        CONSQL.Close()

    End Sub

    Private Sub NEWFILE(ByVal TABLE As String)
        On Error Resume Next

        Dim MYCOMSQL As SqlClient.SqlCommand
        Dim MYCONSQL As New SqlClient.SqlConnection(constring1)
        MYCOMSQL = New SqlClient.SqlCommand
        MYCOMSQL.CommandType = CommandType.Text
        MYCOMSQL.Connection = MYCONSQL
        If MYCONSQL.State = ConnectionState.Open Then MYCONSQL.Close()
        MYCONSQL.Open()

        Dim SQLCOMMAND As String
        ' The table name is joined into the SQL text, so only fixed table names are passed in
        ' (STOCKS and STOCKSITEMS). DELETE without WHERE removes every row but keeps the table.
        SQLCOMMAND = "DELETE  FROM " + TABLE

        MYCOMSQL.CommandText = SQLCOMMAND
        MYCOMSQL.ExecuteNonQuery()
        MYCONSQL.Close()
    End Sub

    Private Sub MENU1006_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1006.Click

        On Error Resume Next

        Dim MYCOMSQL As SqlClient.SqlCommand
        Dim MYCONSQL As New SqlClient.SqlConnection(constring1)
        MYCOMSQL = New SqlClient.SqlCommand
        MYCOMSQL.CommandType = CommandType.Text
        MYCOMSQL.Connection = MYCONSQL
        If MYCONSQL.State = ConnectionState.Open Then MYCONSQL.Close()
        MYCONSQL.Open()

        ' WITH INIT overwrites an existing backup set in the target file. The file path is passed
        ' as a parameter rather than joined into the SQL text.
        MYCOMSQL.CommandText = "backup database STOCKSDB to disk=@PATHFILE with init"

        Dim MYTIMENOW As String
        ' The name carries minutes and an AM/PM designator but no seconds. Two backups in the same
        ' minute therefore share one file, and WITH INIT makes the later one replace the earlier.
        MYTIMENOW = Format(Now, "dd-MM-yyyy-hh-mm-tt")

        IO.Directory.CreateDirectory(Application.StartupPath + "\BACKUPAQSA")

        MYCOMSQL.Parameters.Add("@PATHFILE", SqlDbType.NVarChar, 255).Value = Application.StartupPath + "\BACKUPAQSA\RALLANIA" + MYTIMENOW + ".dmp"
        MYCOMSQL.ExecuteNonQuery()
        ' Err keeps the first error raised anywhere earlier in this procedure, including Open or
        ' CreateDirectory, so any of those failures marks the backup as failed.
        BACKUPFAILED = Err.Number <> 0
        If BACKUPFAILED Then MessageBox.Show("لم يتم انشاء النسخة الاحتياطية" + vbCrLf + Err.Description, "نسخة احتياطية", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)

        MYCONSQL.Dispose()

    End Sub

    Private Sub MENU1007_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1007.Click
        On Error Resume Next
        Dim result As Integer = MessageBox.Show("سيتم انشاء نسخه احتياطية من قاعدة البيانات الحالية" + vbCrLf + vbCrLf + "و مسح جميع بيانات الجداول الموجودة بالقاعده موافق؟", "ملف جديد", MessageBoxButtons.YesNo, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        If result = System.Windows.Forms.DialogResult.Yes Then
            MENU1006_Click(sender, e)
            ' The backup runs first and its flag is checked here, so the tables are only emptied
            ' once a backup file was written without error.
            If BACKUPFAILED Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            NEWFILE("STOCKS")
            NEWFILE("STOCKSITEMS")
            ' Disposes the form's shared connection once the two tables are emptied, then opens
            ' the users form.
            SqlConnection1.Dispose()
            Dim MYF As New frmStocksUsers
            MYF.Show()

            Me.Cursor = Cursors.Default
        Else
            MessageBox.Show("تم ايقاف العملية ", "ملف جديد", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TBUTTON2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON2.Click
        On Error Resume Next
        ' Opens the Windows Date and Time control panel applet through rundll32 without waiting
        ' for it to close.
        Shell("rundll32.exe shell32.dll,Control_RunDLL timedate.cpl", AppWinStyle.MinimizedFocus, False)
    End Sub

    Private Sub TBUTTON3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON3.Click
        On Error Resume Next
        InputLanguage.CurrentInputLanguage = InputLanguage.InstalledInputLanguages(1)
    End Sub

    Private Sub TBUTTON4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON4.Click
        On Error Resume Next
        InputLanguage.CurrentInputLanguage = InputLanguage.InstalledInputLanguages(0)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next

        Application.DoEvents()

        ' Static locals keep their counts between ticks. Sec rolls into Min at 60 and Min rolls
        ' into Hour at 60, so 3600 ticks give Hour=1, Min=0, Sec=0. Hour never wraps.
        Static Sec As Long
        Static Min As Long
        Static Hour As Long

        Sec += 1

        TSL1.Text = Sec

        If Sec = 60 Then
            Min += 1
            Sec = 0
            TSL2.Text = Min
        End If

        If Min = 60 Then
            Hour += 1
            Min = 0
            TSL2.Text = Min
            TSL3.Text = Hour
        End If

        Dim mycurdate As Date = Date.Now
        ' Formatting below uses the current culture, so switching the thread to ar-EG on each tick
        ' sets the time and Gregorian date text shown in TSL4 and TSL5.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ar-EG")
        Dim cultara As Globalization.CultureInfo = New Globalization.CultureInfo("ar-SA")
        TSL4.Text = Format(Now, "hh:mm:ss tt")
        TSL5.Text = Format(Now, "dd--MMMM--yyyy")
        ' Formatting with ar-SA yields the date in that culture's Hijri-based calendar.
        TSL6.Text = mycurdate.ToString("dd--MMMMM--yyyy", cultara)

        NotifyIcon1.Text = "مراقبة المخازن"

    End Sub

    Private Sub TBUTTON5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON5.Click
        On Error Resume Next
        ' Toggles the ticker animation; the label keeps its current position while stopped.
        Timer2.Enabled = Not Timer2.Enabled
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        On Error Resume Next
        ' Counts ticks across calls. Both registry values are reread on every tick, so changes
        ' take effect without a restart.
        Static MYCOUNTER As Integer
        MYCOUNTER += 1
        Dim STRFPC, STRNUM As String
        Application.DoEvents()
        STRFPC = mykey.GetValue("BACKUPTIME", "NO")
        STRNUM = mykey.GetValue("BACKUPCOMBO", "60")
        ' STRNUM is converted to a number for the comparison. With BACKUPCOMBO "30" and BACKUPTIME
        ' "YES", a backup runs on every 30th tick. A failed backup shows the error box from
        ' MENU1006_Click.
        If STRFPC = "YES" And MYCOUNTER = STRNUM Then
            MENU1006_Click(sender, e)
        End If
        ' The counter resets at the set count even when backups are switched off, so turning
        ' BACKUPTIME on later starts a fresh cycle rather than firing at once.
        If MYCOUNTER = STRNUM Then MYCOUNTER = 0
    End Sub

    Private Sub MENU1001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1001.Click
        On Error Resume Next
        Shell("Calc.exe", AppWinStyle.NormalFocus, False)
    End Sub

    Private Sub MENU1002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1002.Click
        On Error Resume Next
        Dim MYF As New frmStocksCompany
        MYF.Show()
    End Sub

    Private Sub MENU1005_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1005.Click
        On Error Resume Next
        Dim MYF As New frmStocksUsers
        MYF.Show()
    End Sub

    Private Sub MENU1008_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1008.Click
        On Error Resume Next
        Dim myf As New frmStocks1
        myf.Show()
    End Sub

    Private Sub MENU1009_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1009.Click
        On Error Resume Next
        Dim myf As New frmStocks2
        myf.Show()
    End Sub

    Private Sub MENU1010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1010.Click
        On Error Resume Next
        Dim myf As New frmStocks3
        myf.Show()
    End Sub

    Private Sub MENU1036_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1036.Click

        On Error Resume Next

        ' Clears the global button and menu flags, then SHOWMENU applies them. Afterwards only
        ' MENU1037 stays usable to return to login.
        BUTTON1 = False
        BUTTON2 = False
        BUTTON3 = False
        BUTTON4 = False


        M1 = False
        M2 = False
        M3 = False
        M4 = False
        M5 = False
        M6 = False
        M7 = False
        M8 = False
        SHOWMENU()
        MENU1036.Enabled = False
        MENU1037.Enabled = True

    End Sub

    Private Sub MENU1037_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1037.Click

        On Error Resume Next

        ' Disposes this main form before showing the login form, so the login form is what remains
        ' on screen.
        Me.Dispose()
        Dim MYF As New frmStocksLogin
        MYF.Show()
        MENU1036.Enabled = True
        MENU1037.Enabled = False

    End Sub

    Private Sub CMENU1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU1.Click

        On Error Resume Next

        ' Each CMENU handler calls the matching MENU handler with the same arguments, so the
        ' context menu and the main menu share one implementation.
        MENU1001_Click(sender, e)

    End Sub

    Private Sub CMENU2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU2.Click

        On Error Resume Next

        MENU1002_Click(sender, e)

    End Sub

    Private Sub CMENU5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU5.Click

        On Error Resume Next

        MENU1005_Click(sender, e)

    End Sub

    Private Sub CMENU6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU6.Click

        On Error Resume Next

        MENU1006_Click(sender, e)

    End Sub

    Private Sub CMENU7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU7.Click

        On Error Resume Next

        MENU1007_Click(sender, e)

    End Sub

    Private Sub CMENU8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU8.Click

        On Error Resume Next

        MENU1008_Click(sender, e)

    End Sub

    Private Sub CMENU9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU9.Click

        On Error Resume Next

        MENU1009_Click(sender, e)

    End Sub

    Private Sub CMENU10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU10.Click

        On Error Resume Next

        MENU1010_Click(sender, e)

    End Sub

    Private Sub CMENU36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU36.Click

        On Error Resume Next

        MENU1036_Click(sender, e)

    End Sub

    Private Sub CMENU37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU37.Click

        On Error Resume Next

        MENU1037_Click(sender, e)

    End Sub

    Private Sub TBUTTON6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON6.Click

        On Error Resume Next

        ' TBUTTON6, TBUTTON7 and TBUTTON8 differ only in the argument they pass to MYSHUTDOWN: 0,
        ' 1 or 2.
        MYSHUTDOWN(0)

    End Sub

    Private Sub TBUTTON7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON7.Click

        On Error Resume Next

        MYSHUTDOWN(1)

    End Sub

    Private Sub TBUTTON8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON8.Click

        On Error Resume Next

        MYSHUTDOWN(2)

    End Sub

End Class
