' Edits rows of the COMPANY table through a Windows form. The load handler fills ds with every row
' and binds it through BS. DISPLAYRECORD copies the row at BS.Position into six text boxes, and
' SHOWPHOTO pulls that row's CMP7 bytes into PictureBox1. The insert, update, delete and
' photo-replace actions each open and close SqlConnection1 themselves, and the button handlers
' then rerun the load handler to refresh ds. SAVERECORD and PhotoEditButton read the file most
' recently picked in OpenFileDialog1, so PhotoSelectButton must be used before either of them.
Imports System.Data.SqlClient


Partial Public Class frmStocksCompany
    ''' <summary>
    ''' BS binds ds's COMPANY table, and its Position decides which row DISPLAYRECORD shows.
    ''' </summary>
    Private WithEvents BS As New System.Windows.Forms.BindingSource

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Runs on form load and again as the refresh step after save, edit and delete. On Error Resume
    ''' Next lets it reach DISPLAYRECORD even if a step fails.
    ''' </summary>
    Private Sub frmStocksCompany_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        SqlConnection1.ConnectionString = constring1
        ' Constraints are relaxed while the table is cleared and refilled, then turned back on
        ' once the fill is done.
        ds.EnforceConstraints = False
        SqlConnection1.Open()
        Dim sSQLq As String = "SELECT * FROM COMPANY"
        SqlDataAdapter1 = New SqlDataAdapter(sSQLq, SqlConnection1)
        ' Clearing first stops a reload from appending rows to the ones already loaded.
        ds.Clear()
        SqlDataAdapter1.Fill(ds, "COMPANY")
        BS.DataSource = ds
        BS.DataMember = "COMPANY"
        ds.EnforceConstraints = True
        SqlDataAdapter1.Dispose()
        SqlConnection1.Close()
        DISPLAYRECORD()
    End Sub

    ''' <summary>
    ''' Fetches CMP7 from the database for the key now in TEXT1, rather than from ds, so it must run
    ''' after TEXT1 holds the current row's CMP1.
    ''' </summary>
    Private Sub SHOWPHOTO()
        On Error Resume Next
        Dim ARRPhotoData() As Byte
        Dim SQLQ As String
        SQLQ = "SELECT CMP7 FROM COMPANY WHERE CMP1 = @CMP1"
        ' Closing first lets Open succeed whether or not an earlier step left the connection open.
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        Dim CMD As New SqlClient.SqlCommand(SQLQ, SqlConnection1)
        CMD.Parameters.Add("@CMP1", SqlDbType.NVarChar).Value = TEXT1.Text
        ARRPhotoData = CMD.ExecuteScalar
        ' A zero-length byte array clears the picture instead of decoding it.
        If ARRPhotoData.Length > 0 Then
            ' The stored bytes are wrapped in a MemoryStream and decoded into a Bitmap for
            ' display.
            Dim ms1 As New System.IO.MemoryStream(ARRPhotoData, True)
            Me.PictureBox1.Image = New Bitmap(ms1)
            ms1.Close()
        Else
            Me.PictureBox1.Image = Nothing
        End If
        SqlConnection1.Close()

    End Sub

    ''' <summary>
    ''' Pressing Enter in any of the six text boxes sends Tab, which moves focus to the next control
    ''' in tab order.
    ''' </summary>
    Private Sub TEXT1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TEXT1.KeyDown, TEXT2.KeyDown, TEXT6.KeyDown, TEXT5.KeyDown, TEXT4.KeyDown, TEXT3.KeyDown
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.SendWait("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Only controls held directly in Me.Controls are reset. Text boxes inside containers keep
    ''' their text.
    ''' </summary>
    Private Sub CLEARDATA()
        On Error Resume Next
        Dim ctr As Control
        For Each ctr In Me.Controls
            If TypeOf ctr Is TextBox Or TypeOf ctr Is ComboBox Then
                ctr.Text = ""
            End If
        Next ctr
    End Sub

    ''' <summary>
    ''' Suggests the next key by adding one to the largest CMP1. For example, if the largest CMP1 is
    ''' 41, TEXT1 becomes 42.
    ''' </summary>
    Private Sub MAXRECORD()
        On Error Resume Next
        Dim SQLQ As String
        SQLQ = "SELECT MAX(CMP1) FROM COMPANY"
        Dim CMD As New SqlClient.SqlCommand
        Dim RECN As Integer
        With CMD
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
            SqlConnection1.Open()
            .CommandText = SQLQ
            RECN = .ExecuteScalar
        End With
        TEXT1.Text = RECN + 1
        SqlConnection1.Close()
    End Sub


    ''' <summary>
    ''' Inserts a new row from the six trimmed text boxes. The whole selected file is read into blob
    ''' and stored as CMP7. The array is sized to the file length, so a 2048-byte file fills indices
    ''' 0 to 2047.
    ''' </summary>
    Private Sub SAVERECORD()
        On Error Resume Next
        Dim SQLQ As String
        SQLQ = "INSERT INTO COMPANY(CMP1, CMP2, CMP3, CMP4, CMP5, CMP6, CMP7) " & _
               "VALUES     (@CMP1, @CMP2, @CMP3, @CMP4, @CMP5, @CMP6, @CMP7)"
        Dim CMD As New SqlClient.SqlCommand
        Dim FS As New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
        Dim BR As New System.IO.BinaryReader(FS)
        Dim blob() As Byte = New Byte((FS.Length()) - 1) {}
        BR.Read(blob, 0, FS.Length)
        FS.Close()


        With CMD
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            .Parameters.Add("@CMP1", SqlDbType.NVarChar).Value = TEXT1.Text.Trim
            .Parameters.Add("@CMP2", SqlDbType.NVarChar).Value = TEXT2.Text.Trim
            .Parameters.Add("@CMP3", SqlDbType.NVarChar).Value = TEXT3.Text.Trim
            .Parameters.Add("@CMP4", SqlDbType.NVarChar).Value = TEXT4.Text.Trim
            .Parameters.Add("@CMP5", SqlDbType.NVarChar).Value = TEXT5.Text.Trim
            .Parameters.Add("@CMP6", SqlDbType.NVarChar).Value = TEXT6.Text.Trim
            .Parameters.Add("@CMP7", SqlDbType.Image).Value = blob
            .CommandText = SQLQ
        End With
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        CMD.ExecuteNonQuery()
        SqlConnection1.Close()
        ' Err keeps the first error raised under Resume Next, so a failure at any earlier step in
        ' the method is reported here.
        If Err.Number <> 0 Then NOTSAVED(Err.Description)
    End Sub


    ''' <summary>
    ''' The six text boxes are filled before SHOWPHOTO runs, because SHOWPHOTO looks up the photo by
    ''' the key in TEXT1.
    ''' </summary>
    Private Sub DISPLAYRECORD()


        On Error Resume Next
        With Me
            .TEXT1.Text = ds.Tables("COMPANY").Rows(BS.Position()).Item("CMP1").ToString
            .TEXT2.Text = ds.Tables("COMPANY").Rows(BS.Position()).Item("CMP2").ToString
            .TEXT3.Text = ds.Tables("COMPANY").Rows(BS.Position()).Item("CMP3").ToString
            .TEXT4.Text = ds.Tables("COMPANY").Rows(BS.Position()).Item("CMP4").ToString
            .TEXT5.Text = ds.Tables("COMPANY").Rows(BS.Position()).Item("CMP5").ToString
            .TEXT6.Text = ds.Tables("COMPANY").Rows(BS.Position()).Item("CMP6").ToString


        End With
        SHOWPHOTO()

    End Sub

    ''' <summary>
    ''' Rewrites CMP2 to CMP6 of the row whose CMP1 matches TEXT1. CMP1 and the photo stay
    ''' unchanged. PhotoEditButton replaces the photo.
    ''' </summary>
    Private Sub UPDATERECORD()
        On Error Resume Next
        Dim SQLQ As String
        SQLQ = " Update COMPANY SET  CMP2 = @CMP2," & _
                      " CMP3 = @CMP3," & _
                      " CMP4 = @CMP4," & _
                      " CMP5 = @CMP5," & _
                      " CMP6 = @CMP6" & _
               " WHERE CMP1 = @CMP1"
        Dim CMD As New SqlClient.SqlCommand
        With CMD
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            .Parameters.Add("@CMP1", SqlDbType.NVarChar).Value = TEXT1.Text.Trim
            .Parameters.Add("@CMP2", SqlDbType.NVarChar).Value = TEXT2.Text.Trim
            .Parameters.Add("@CMP3", SqlDbType.NVarChar).Value = TEXT3.Text.Trim
            .Parameters.Add("@CMP4", SqlDbType.NVarChar).Value = TEXT4.Text.Trim
            .Parameters.Add("@CMP5", SqlDbType.NVarChar).Value = TEXT5.Text.Trim
            .Parameters.Add("@CMP6", SqlDbType.NVarChar).Value = TEXT6.Text.Trim
            .CommandText = SQLQ
        End With

        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        CMD.ExecuteNonQuery()
        SqlConnection1.Close()
        If Err.Number <> 0 Then NOTSAVED(Err.Description)
    End Sub

    ''' <summary>
    ''' Reloading after the insert makes ds and BS include the new row.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        On Error Resume Next
        SAVERECORD()
        Call frmStocksCompany_Load(sender, e)
    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        On Error Resume Next
        UPDATERECORD()
        frmStocksCompany_Load(sender, e)
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        ' Deletes the row keyed by TEXT1's CMP1 through the shared helper, then reloads so the
        ' removed row leaves ds.
        MYDELETERECORD("COMPANY", "CMP1", TEXT1, BS, True)
        frmStocksCompany_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Only previews the chosen image. Nothing is written until Save or PhotoEdit reads
    ''' OpenFileDialog1.FileName.
    ''' </summary>
    Private Sub PhotoSelectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhotoSelectButton.Click
        On Error Resume Next
        OpenFileDialog1.Filter = "JPEGFILES(*.jpg)|*.jpg |ALLFILES(*.*)|*.*"
        With OpenFileDialog1
            .FilterIndex = 1
            .Title = "حدد شعار الشركة"
            .ShowDialog()
            ' The length check skips the preview when the dialog holds no file name.
            If Len(.FileName) > 0 Then Me.PictureBox1.Image = Image.FromFile(OpenFileDialog1.FileName)
        End With

    End Sub

    ''' <summary>
    ''' Replaces only the CMP7 bytes of the row keyed by TEXT1, reading the last file chosen in
    ''' OpenFileDialog1.
    ''' </summary>
    Private Sub PhotoEditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhotoEditButton.Click
        On Error Resume Next
        Dim SQLQ As String
        SQLQ = " Update COMPANY SET  CMP7 = @CMP7" & _
               " WHERE CMP1 = @CMP1"
        Dim CMD As New SqlClient.SqlCommand
        With CMD
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            Dim FS As New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim BR As New System.IO.BinaryReader(FS)
            Dim blob() As Byte = New Byte((FS.Length()) - 1) {}
            BR.Read(blob, 0, FS.Length)
            FS.Close()
            .Parameters.Add("@CMP1", SqlDbType.NVarChar).Value = TEXT1.Text.Trim
            .Parameters.Add("@CMP7", SqlDbType.Image).Value = blob
            .CommandText = SQLQ
        End With
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        CMD.ExecuteNonQuery()
        SqlConnection1.Close()
        ' Any failure during the file read or the update is reported through NOTSAVED.
        If Err.Number <> 0 Then NOTSAVED(Err.Description)

    End Sub
End Class
