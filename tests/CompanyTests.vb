Imports System.IO
Imports Stocks

''' <summary>
''' Drives the company window through its buttons against the database, which the base class
''' restores before each test, and checks both the controls and the COMPANY row. Logos are blank
''' square PNGs whose width tells which picture the window shows. Message boxes and the file dialog
''' are answered by Answering, whose list of caption-and-text strings lets a test check that exactly
''' one message appeared.
''' </summary>
Public Class CompanyTests
    Inherits ProgramTest

    ''' <summary>
    ''' Saves a blank size-by-size bitmap as PNG in a new temporary file and returns its path; the
    ''' file is left behind.
    ''' </summary>
    Private Shared Function Logo(size As Integer) As String
        Dim file = Path.GetTempFileName()
        Using picture As New Drawing.Bitmap(size, size)
            picture.Save(file, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' The name is set before the click so that the dialog opened by the select button, closed with
    ''' OK by Answering, hands that name to the window.
    ''' </summary>
    Private Shared Sub Pick(window As frmStocksCompany, file As String)
        window.OpenFileDialog1.FileName = file
        Answering(DialogResult.OK, Sub() window.PhotoSelectButton.PerformClick())
    End Sub

    <Fact>
    Public Sub J16_ShowsTheCompanyAndItsLogo()
        ' The seventh value, passed as @p0, is the logo's bytes; J17 and J19 read it back as CMP7.
        Run("INSERT INTO COMPANY VALUES (1, 'الاقصى', 'غزة', '123', '456', 'a@b.c', @p0)", File.ReadAllBytes(Logo(8)))
        Dim window = Show(Of frmStocksCompany)()
        Assert.Equal({"1", "الاقصى", "غزة", "123", "456", "a@b.c"}, {window.TEXT1.Text, window.TEXT2.Text, window.TEXT3.Text, window.TEXT4.Text, window.TEXT5.Text, window.TEXT6.Text})
        Assert.Equal(8, window.PictureBox1.Image.Width)
    End Sub

    <Fact>
    Public Sub J17_SavesANewCompanyWithThePickedLogo()
        Dim window = Show(Of frmStocksCompany)()
        Dim picked = Logo(6)
        Pick(window, picked)
        window.TEXT1.Text = "1"
        window.TEXT2.Text = "الاقصى"
        window.TEXT6.Text = "a@b.c"
        window.SaveButton.PerformClick()
        Dim row = Query("SELECT * FROM COMPANY").Rows(0)
        Assert.Equal("الاقصى", row("CMP2"))
        ' The stored bytes must equal the file byte for byte, so the window has to store the
        ' picked file as it is, not a re-encoded image.
        Assert.Equal(File.ReadAllBytes(picked), row("CMP7"))
        Assert.Equal(6, window.PictureBox1.Image.Width)
        ' Saving again under the same number 1 must give one failure message and leave a single
        ' row.
        Assert.StartsWith("حفظ سجل: لم يتم حفظ السجل", Assert.Single(Answering(DialogResult.OK, Sub() window.SaveButton.PerformClick())))
        Assert.Equal(1, Query("SELECT * FROM COMPANY").Rows.Count)
    End Sub

    <Fact>
    Public Sub J18_EditsTheFieldsAndKeepsTheLogo()
        Run("INSERT INTO COMPANY VALUES (1, 'الاقصى', 'غزة', '123', '456', 'a@b.c', @p0)", File.ReadAllBytes(Logo(8)))
        Dim window = Show(Of frmStocksCompany)()
        window.TEXT3.Text = "القدس"
        window.EditButton.PerformClick()
        Assert.Equal("القدس", Query("SELECT CMP3 FROM COMPANY WHERE CMP1 = 1").Rows(0)(0))
        Assert.Equal(8, window.PictureBox1.Image.Width)
        ' Pointing the shared connection at Unreachable makes the next Edit fail, which must show
        ' exactly one not-saved message.
        SqlConnection1.ConnectionString = Unreachable
        Assert.StartsWith("حفظ سجل: لم يتم حفظ السجل", Assert.Single(Answering(DialogResult.OK, Sub() window.EditButton.PerformClick())))
    End Sub

    <Fact>
    Public Sub J19_ChangesTheLogo()
        Run("INSERT INTO COMPANY VALUES (1, 'الاقصى', 'غزة', '123', '456', 'a@b.c', @p0)", File.ReadAllBytes(Logo(8)))
        Dim window = Show(Of frmStocksCompany)()
        Dim picked = Logo(5)
        Pick(window, picked)
        window.PhotoEditButton.PerformClick()
        Assert.Equal(File.ReadAllBytes(picked), Query("SELECT CMP7 FROM COMPANY").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub J20_DeletesTheCompanyOnlyAfterYes()
        Run("INSERT INTO COMPANY (CMP1, CMP2) VALUES (1, 'الاقصى')")
        Dim window = Show(Of frmStocksCompany)()
        ' Answering No must show only the question and keep the row; the same click answered Yes
        ' then removes it.
        Assert.Equal("حذف سجل: هل تريد حذف هذا السجل؟", Assert.Single(Answering(DialogResult.No, Sub() window.DeleteButton.PerformClick())))
        Assert.Equal(1, Query("SELECT * FROM COMPANY").Rows.Count)
        Answering(DialogResult.Yes, Sub() window.DeleteButton.PerformClick())
        Assert.Equal(0, Query("SELECT * FROM COMPANY").Rows.Count)
    End Sub
End Class
