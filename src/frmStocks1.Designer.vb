<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStocks1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStocks1))
        Me.TEXT1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TEXT2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TEXT3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TEXT4 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TEXT5 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TEXT6 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TEXT7 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.NextButton = New PinkieControls.ButtonXP
        Me.LastButton = New PinkieControls.ButtonXP
        Me.PreviousButton = New PinkieControls.ButtonXP
        Me.FirstButton = New PinkieControls.ButtonXP
        Me.DeleteButton = New PinkieControls.ButtonXP
        Me.ButtonCancel = New PinkieControls.ButtonXP
        Me.SaveButton = New PinkieControls.ButtonXP
        Me.EditButton = New PinkieControls.ButtonXP
        Me.AddButton = New PinkieControls.ButtonXP
        Me.RecordLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TEXT1
        '
        Me.TEXT1.Enabled = False
        Me.TEXT1.ForeColor = System.Drawing.Color.Black
        Me.TEXT1.Location = New System.Drawing.Point(9, 8)
        Me.TEXT1.Name = "TEXT1"
        Me.TEXT1.Size = New System.Drawing.Size(295, 26)
        Me.TEXT1.TabIndex = 0
        Me.TEXT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(320, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "مسلسل"
        '
        'TEXT2
        '
        Me.TEXT2.ForeColor = System.Drawing.Color.Black
        Me.TEXT2.Location = New System.Drawing.Point(9, 34)
        Me.TEXT2.Name = "TEXT2"
        Me.TEXT2.Size = New System.Drawing.Size(295, 26)
        Me.TEXT2.TabIndex = 1
        Me.TEXT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(320, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "اسم الصنف"
        '
        'TEXT3
        '
        Me.TEXT3.ForeColor = System.Drawing.Color.Black
        Me.TEXT3.Location = New System.Drawing.Point(9, 60)
        Me.TEXT3.Name = "TEXT3"
        Me.TEXT3.Size = New System.Drawing.Size(295, 26)
        Me.TEXT3.TabIndex = 2
        Me.TEXT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(320, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "المجموعة"
        '
        'TEXT4
        '
        Me.TEXT4.ForeColor = System.Drawing.Color.Black
        Me.TEXT4.Location = New System.Drawing.Point(9, 86)
        Me.TEXT4.Name = "TEXT4"
        Me.TEXT4.Size = New System.Drawing.Size(295, 26)
        Me.TEXT4.TabIndex = 3
        Me.TEXT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(320, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "وحدة القياس"
        '
        'TEXT5
        '
        Me.TEXT5.ForeColor = System.Drawing.Color.Black
        Me.TEXT5.Location = New System.Drawing.Point(9, 112)
        Me.TEXT5.Name = "TEXT5"
        Me.TEXT5.Size = New System.Drawing.Size(295, 26)
        Me.TEXT5.TabIndex = 4
        Me.TEXT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(320, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "سعر الوحدة"
        '
        'TEXT6
        '
        Me.TEXT6.ForeColor = System.Drawing.Color.Black
        Me.TEXT6.Location = New System.Drawing.Point(9, 138)
        Me.TEXT6.Name = "TEXT6"
        Me.TEXT6.Size = New System.Drawing.Size(295, 26)
        Me.TEXT6.TabIndex = 5
        Me.TEXT6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(320, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "حد الطلب"
        '
        'TEXT7
        '
        Me.TEXT7.Enabled = False
        Me.TEXT7.ForeColor = System.Drawing.Color.Black
        Me.TEXT7.Location = New System.Drawing.Point(9, 164)
        Me.TEXT7.Name = "TEXT7"
        Me.TEXT7.Size = New System.Drawing.Size(295, 26)
        Me.TEXT7.TabIndex = 6
        Me.TEXT7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(320, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "الرصيد"
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NextButton.DefaultScheme = True
        Me.NextButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.NextButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NextButton.Hint = ""
        Me.NextButton.Location = New System.Drawing.Point(40, 200)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NextButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.NextButton.Size = New System.Drawing.Size(33, 32)
        Me.NextButton.TabIndex = 40
        Me.NextButton.Text = "<"
        '
        'LastButton
        '
        Me.LastButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LastButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LastButton.DefaultScheme = True
        Me.LastButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.LastButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LastButton.Hint = ""
        Me.LastButton.Location = New System.Drawing.Point(7, 200)
        Me.LastButton.Name = "LastButton"
        Me.LastButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LastButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.LastButton.Size = New System.Drawing.Size(33, 32)
        Me.LastButton.TabIndex = 41
        Me.LastButton.Text = "| <"
        '
        'PreviousButton
        '
        Me.PreviousButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PreviousButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PreviousButton.DefaultScheme = True
        Me.PreviousButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.PreviousButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.PreviousButton.Hint = ""
        Me.PreviousButton.Location = New System.Drawing.Point(318, 200)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PreviousButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.PreviousButton.Size = New System.Drawing.Size(33, 32)
        Me.PreviousButton.TabIndex = 42
        Me.PreviousButton.Text = "> "
        '
        'FirstButton
        '
        Me.FirstButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FirstButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FirstButton.DefaultScheme = True
        Me.FirstButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.FirstButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FirstButton.Hint = ""
        Me.FirstButton.Location = New System.Drawing.Point(351, 200)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.FirstButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.FirstButton.Size = New System.Drawing.Size(33, 32)
        Me.FirstButton.TabIndex = 43
        Me.FirstButton.Text = "> |"
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DeleteButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DeleteButton.DefaultScheme = True
        Me.DeleteButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.DeleteButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DeleteButton.Hint = ""
        Me.DeleteButton.Location = New System.Drawing.Point(76, 238)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DeleteButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.DeleteButton.Size = New System.Drawing.Size(71, 32)
        Me.DeleteButton.TabIndex = 44
        Me.DeleteButton.Text = "حذف"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel.DefaultScheme = True
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonCancel.Hint = ""
        Me.ButtonCancel.Location = New System.Drawing.Point(147, 238)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonCancel.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonCancel.Size = New System.Drawing.Size(71, 32)
        Me.ButtonCancel.TabIndex = 45
        Me.ButtonCancel.Text = "الغاء"
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveButton.DefaultScheme = True
        Me.SaveButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.SaveButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SaveButton.Hint = ""
        Me.SaveButton.Location = New System.Drawing.Point(289, 238)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SaveButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.SaveButton.Size = New System.Drawing.Size(71, 32)
        Me.SaveButton.TabIndex = 46
        Me.SaveButton.Text = "حفظ"
        '
        'EditButton
        '
        Me.EditButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EditButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EditButton.DefaultScheme = True
        Me.EditButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.EditButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.EditButton.Hint = ""
        Me.EditButton.Location = New System.Drawing.Point(218, 238)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.EditButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.EditButton.Size = New System.Drawing.Size(71, 32)
        Me.EditButton.TabIndex = 47
        Me.EditButton.Text = "تعديل"
        '
        'AddButton
        '
        Me.AddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddButton.DefaultScheme = True
        Me.AddButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.AddButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.AddButton.Hint = ""
        Me.AddButton.Location = New System.Drawing.Point(360, 238)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.AddButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.AddButton.Size = New System.Drawing.Size(71, 32)
        Me.AddButton.TabIndex = 48
        Me.AddButton.Text = "اضافة"
        '
        'RecordLabel
        '
        Me.RecordLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RecordLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RecordLabel.ForeColor = System.Drawing.Color.White
        Me.RecordLabel.Location = New System.Drawing.Point(73, 200)
        Me.RecordLabel.Name = "RecordLabel"
        Me.RecordLabel.Size = New System.Drawing.Size(245, 32)
        Me.RecordLabel.TabIndex = 60
        Me.RecordLabel.Text = "عدد السجلات"
        Me.RecordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmStocks1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(440, 280)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.LastButton)
        Me.Controls.Add(Me.PreviousButton)
        Me.Controls.Add(Me.FirstButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.EditButton)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.RecordLabel)
        Me.Controls.Add(Me.TEXT1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TEXT2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TEXT3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TEXT4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TEXT5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TEXT6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TEXT7)
        Me.Controls.Add(Me.Label7)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmStocks1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "الاصناف"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TEXT1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TEXT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TEXT3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TEXT4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TEXT5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TEXT6 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TEXT7 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NextButton As PinkieControls.ButtonXP
    Friend WithEvents LastButton As PinkieControls.ButtonXP
    Friend WithEvents PreviousButton As PinkieControls.ButtonXP
    Friend WithEvents FirstButton As PinkieControls.ButtonXP
    Friend WithEvents DeleteButton As PinkieControls.ButtonXP
    Friend WithEvents ButtonCancel As PinkieControls.ButtonXP
    Friend WithEvents SaveButton As PinkieControls.ButtonXP
    Friend WithEvents EditButton As PinkieControls.ButtonXP
    Friend WithEvents AddButton As PinkieControls.ButtonXP
    Friend WithEvents RecordLabel As System.Windows.Forms.Label
End Class
