Partial Class frmStocks2
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStocks2))
        Me.lblCATEGORYNAME = New System.Windows.Forms.Label
        Me.lblCODE = New System.Windows.Forms.Label
        Me.lblEXPORTQUANTITY = New System.Windows.Forms.Label
        Me.lblIMPORTQUANTITY = New System.Windows.Forms.Label
        Me.TEXT1 = New System.Windows.Forms.TextBox
        Me.TEXT8 = New System.Windows.Forms.TextBox
        Me.TEXT7 = New System.Windows.Forms.TextBox
        Me.lblINVOICENUMBER = New System.Windows.Forms.Label
        Me.lblOFFICERNAME = New System.Windows.Forms.Label
        Me.lblORDERDATE = New System.Windows.Forms.Label
        Me.lblORDERNUMBER = New System.Windows.Forms.Label
        Me.lblORDERTYPE = New System.Windows.Forms.Label
        Me.TEXT3 = New System.Windows.Forms.TextBox
        Me.TEXT2 = New System.Windows.Forms.TextBox
        Me.DATETIMEPICKER = New System.Windows.Forms.DateTimePicker
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TEXT6 = New System.Windows.Forms.TextBox
        Me.TEXT9 = New System.Windows.Forms.TextBox
        Me.TEXT10 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TEXT11 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TEXT5 = New System.Windows.Forms.TextBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.TEXT4 = New System.Windows.Forms.TextBox
        Me.lblGROUPNAME = New System.Windows.Forms.Label
        Me.TEXT12 = New System.Windows.Forms.TextBox
        Me.TEXT13 = New System.Windows.Forms.TextBox
        Me.TEXT14 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.CheckButton = New PinkieControls.ButtonXP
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
        Me.BalanceButton = New PinkieControls.ButtonXP
        Me.SuspendLayout()
        '
        'lblCATEGORYNAME
        '
        Me.lblCATEGORYNAME.AutoSize = True
        Me.lblCATEGORYNAME.BackColor = System.Drawing.Color.Transparent
        Me.lblCATEGORYNAME.ForeColor = System.Drawing.Color.White
        Me.lblCATEGORYNAME.Location = New System.Drawing.Point(713, 167)
        Me.lblCATEGORYNAME.Name = "lblCATEGORYNAME"
        Me.lblCATEGORYNAME.Size = New System.Drawing.Size(45, 19)
        Me.lblCATEGORYNAME.TabIndex = 3
        Me.lblCATEGORYNAME.Text = "الصنف"
        '
        'lblCODE
        '
        Me.lblCODE.AutoSize = True
        Me.lblCODE.BackColor = System.Drawing.Color.Transparent
        Me.lblCODE.ForeColor = System.Drawing.Color.White
        Me.lblCODE.Location = New System.Drawing.Point(711, 11)
        Me.lblCODE.Name = "lblCODE"
        Me.lblCODE.Size = New System.Drawing.Size(47, 19)
        Me.lblCODE.TabIndex = 4
        Me.lblCODE.Text = "مسلسل"
        '
        'lblEXPORTQUANTITY
        '
        Me.lblEXPORTQUANTITY.AutoSize = True
        Me.lblEXPORTQUANTITY.BackColor = System.Drawing.Color.Transparent
        Me.lblEXPORTQUANTITY.ForeColor = System.Drawing.Color.White
        Me.lblEXPORTQUANTITY.Location = New System.Drawing.Point(321, 63)
        Me.lblEXPORTQUANTITY.Name = "lblEXPORTQUANTITY"
        Me.lblEXPORTQUANTITY.Size = New System.Drawing.Size(65, 19)
        Me.lblEXPORTQUANTITY.TabIndex = 5
        Me.lblEXPORTQUANTITY.Text = "كمية صادر"
        '
        'lblIMPORTQUANTITY
        '
        Me.lblIMPORTQUANTITY.AutoSize = True
        Me.lblIMPORTQUANTITY.BackColor = System.Drawing.Color.Transparent
        Me.lblIMPORTQUANTITY.ForeColor = System.Drawing.Color.White
        Me.lblIMPORTQUANTITY.Location = New System.Drawing.Point(326, 37)
        Me.lblIMPORTQUANTITY.Name = "lblIMPORTQUANTITY"
        Me.lblIMPORTQUANTITY.Size = New System.Drawing.Size(60, 19)
        Me.lblIMPORTQUANTITY.TabIndex = 7
        Me.lblIMPORTQUANTITY.Text = "كمية وارد"
        '
        'TEXT1
        '
        Me.TEXT1.Enabled = False
        Me.TEXT1.ForeColor = System.Drawing.Color.Black
        Me.TEXT1.Location = New System.Drawing.Point(392, 8)
        Me.TEXT1.Name = "TEXT1"
        Me.TEXT1.Size = New System.Drawing.Size(272, 26)
        Me.TEXT1.TabIndex = 0
        Me.TEXT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXT8
        '
        Me.TEXT8.ForeColor = System.Drawing.Color.Black
        Me.TEXT8.Location = New System.Drawing.Point(8, 60)
        Me.TEXT8.Name = "TEXT8"
        Me.TEXT8.Size = New System.Drawing.Size(272, 26)
        Me.TEXT8.TabIndex = 11
        Me.TEXT8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXT7
        '
        Me.TEXT7.ForeColor = System.Drawing.Color.Black
        Me.TEXT7.Location = New System.Drawing.Point(8, 34)
        Me.TEXT7.Name = "TEXT7"
        Me.TEXT7.Size = New System.Drawing.Size(272, 26)
        Me.TEXT7.TabIndex = 10
        Me.TEXT7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblINVOICENUMBER
        '
        Me.lblINVOICENUMBER.AutoSize = True
        Me.lblINVOICENUMBER.BackColor = System.Drawing.Color.Transparent
        Me.lblINVOICENUMBER.ForeColor = System.Drawing.Color.White
        Me.lblINVOICENUMBER.Location = New System.Drawing.Point(687, 141)
        Me.lblINVOICENUMBER.Name = "lblINVOICENUMBER"
        Me.lblINVOICENUMBER.Size = New System.Drawing.Size(71, 19)
        Me.lblINVOICENUMBER.TabIndex = 13
        Me.lblINVOICENUMBER.Text = "رقم الفاتورة"
        '
        'lblOFFICERNAME
        '
        Me.lblOFFICERNAME.AutoSize = True
        Me.lblOFFICERNAME.BackColor = System.Drawing.Color.Transparent
        Me.lblOFFICERNAME.ForeColor = System.Drawing.Color.White
        Me.lblOFFICERNAME.Location = New System.Drawing.Point(317, 141)
        Me.lblOFFICERNAME.Name = "lblOFFICERNAME"
        Me.lblOFFICERNAME.Size = New System.Drawing.Size(69, 19)
        Me.lblOFFICERNAME.TabIndex = 14
        Me.lblOFFICERNAME.Text = "سعر الوحدة"
        '
        'lblORDERDATE
        '
        Me.lblORDERDATE.AutoSize = True
        Me.lblORDERDATE.BackColor = System.Drawing.Color.Transparent
        Me.lblORDERDATE.ForeColor = System.Drawing.Color.White
        Me.lblORDERDATE.Location = New System.Drawing.Point(713, 89)
        Me.lblORDERDATE.Name = "lblORDERDATE"
        Me.lblORDERDATE.Size = New System.Drawing.Size(45, 19)
        Me.lblORDERDATE.TabIndex = 15
        Me.lblORDERDATE.Text = "التاريخ"
        '
        'lblORDERNUMBER
        '
        Me.lblORDERNUMBER.AutoSize = True
        Me.lblORDERNUMBER.BackColor = System.Drawing.Color.Transparent
        Me.lblORDERNUMBER.ForeColor = System.Drawing.Color.White
        Me.lblORDERNUMBER.Location = New System.Drawing.Point(701, 63)
        Me.lblORDERNUMBER.Name = "lblORDERNUMBER"
        Me.lblORDERNUMBER.Size = New System.Drawing.Size(57, 19)
        Me.lblORDERNUMBER.TabIndex = 16
        Me.lblORDERNUMBER.Text = "رقم الاذن"
        '
        'lblORDERTYPE
        '
        Me.lblORDERTYPE.AutoSize = True
        Me.lblORDERTYPE.BackColor = System.Drawing.Color.Transparent
        Me.lblORDERTYPE.ForeColor = System.Drawing.Color.White
        Me.lblORDERTYPE.Location = New System.Drawing.Point(699, 115)
        Me.lblORDERTYPE.Name = "lblORDERTYPE"
        Me.lblORDERTYPE.Size = New System.Drawing.Size(59, 19)
        Me.lblORDERTYPE.TabIndex = 17
        Me.lblORDERTYPE.Text = "نوع الاذن"
        '
        'TEXT3
        '
        Me.TEXT3.ForeColor = System.Drawing.Color.Black
        Me.TEXT3.Location = New System.Drawing.Point(392, 140)
        Me.TEXT3.Name = "TEXT3"
        Me.TEXT3.Size = New System.Drawing.Size(272, 26)
        Me.TEXT3.TabIndex = 5
        Me.TEXT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXT2
        '
        Me.TEXT2.ForeColor = System.Drawing.Color.Black
        Me.TEXT2.Location = New System.Drawing.Point(392, 61)
        Me.TEXT2.Name = "TEXT2"
        Me.TEXT2.Size = New System.Drawing.Size(272, 26)
        Me.TEXT2.TabIndex = 2
        Me.TEXT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DATETIMEPICKER
        '
        Me.DATETIMEPICKER.Checked = False
        Me.DATETIMEPICKER.CustomFormat = "yyyy/MM/dd"
        Me.DATETIMEPICKER.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DATETIMEPICKER.Location = New System.Drawing.Point(392, 87)
        Me.DATETIMEPICKER.Name = "DATETIMEPICKER"
        Me.DATETIMEPICKER.Size = New System.Drawing.Size(272, 26)
        Me.DATETIMEPICKER.TabIndex = 3
        '
        'ComboBox2
        '
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.Items.AddRange(New Object() {"استلام", "صرف", "تسوية بالعجز", "تسوية بالزيادة", "مرتجع", "اصناف غير سليمة"})
        Me.ComboBox2.Location = New System.Drawing.Point(392, 113)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(272, 27)
        Me.ComboBox2.TabIndex = 4
        '
        'TEXT6
        '
        Me.TEXT6.Enabled = False
        Me.TEXT6.ForeColor = System.Drawing.Color.Black
        Me.TEXT6.Location = New System.Drawing.Point(8, 8)
        Me.TEXT6.Name = "TEXT6"
        Me.TEXT6.Size = New System.Drawing.Size(272, 26)
        Me.TEXT6.TabIndex = 9
        Me.TEXT6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXT9
        '
        Me.TEXT9.Enabled = False
        Me.TEXT9.ForeColor = System.Drawing.Color.Black
        Me.TEXT9.Location = New System.Drawing.Point(8, 86)
        Me.TEXT9.Name = "TEXT9"
        Me.TEXT9.Size = New System.Drawing.Size(272, 26)
        Me.TEXT9.TabIndex = 12
        Me.TEXT9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXT10
        '
        Me.TEXT10.Enabled = False
        Me.TEXT10.ForeColor = System.Drawing.Color.Black
        Me.TEXT10.Location = New System.Drawing.Point(8, 112)
        Me.TEXT10.Name = "TEXT10"
        Me.TEXT10.Size = New System.Drawing.Size(272, 26)
        Me.TEXT10.TabIndex = 13
        Me.TEXT10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(317, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 19)
        Me.Label1.TabIndex = 183
        Me.Label1.Text = "رصيد سابق"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(320, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 19)
        Me.Label2.TabIndex = 184
        Me.Label2.Text = "رصيد حالى"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(330, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 19)
        Me.Label3.TabIndex = 185
        Me.Label3.Text = "حد الطلب"
        '
        'ComboBox1
        '
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.Location = New System.Drawing.Point(392, 34)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(272, 27)
        Me.ComboBox1.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(710, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 19)
        Me.Label4.TabIndex = 187
        Me.Label4.Text = "المخزن"
        '
        'TEXT11
        '
        Me.TEXT11.Enabled = False
        Me.TEXT11.ForeColor = System.Drawing.Color.Black
        Me.TEXT11.Location = New System.Drawing.Point(8, 138)
        Me.TEXT11.Name = "TEXT11"
        Me.TEXT11.ReadOnly = True
        Me.TEXT11.Size = New System.Drawing.Size(272, 26)
        Me.TEXT11.TabIndex = 14
        Me.TEXT11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(685, 219)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 19)
        Me.Label5.TabIndex = 189
        Me.Label5.Text = "وحدة القياس"
        '
        'TEXT5
        '
        Me.TEXT5.Enabled = False
        Me.TEXT5.ForeColor = System.Drawing.Color.Black
        Me.TEXT5.Location = New System.Drawing.Point(392, 219)
        Me.TEXT5.Name = "TEXT5"
        Me.TEXT5.Size = New System.Drawing.Size(272, 26)
        Me.TEXT5.TabIndex = 8
        Me.TEXT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox3
        '
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.Location = New System.Drawing.Point(392, 166)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(272, 27)
        Me.ComboBox3.TabIndex = 6
        '
        'TEXT4
        '
        Me.TEXT4.Enabled = False
        Me.TEXT4.ForeColor = System.Drawing.Color.Black
        Me.TEXT4.Location = New System.Drawing.Point(392, 193)
        Me.TEXT4.Name = "TEXT4"
        Me.TEXT4.Size = New System.Drawing.Size(272, 26)
        Me.TEXT4.TabIndex = 7
        Me.TEXT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGROUPNAME
        '
        Me.lblGROUPNAME.AutoSize = True
        Me.lblGROUPNAME.BackColor = System.Drawing.Color.Transparent
        Me.lblGROUPNAME.ForeColor = System.Drawing.Color.White
        Me.lblGROUPNAME.Location = New System.Drawing.Point(696, 193)
        Me.lblGROUPNAME.Name = "lblGROUPNAME"
        Me.lblGROUPNAME.Size = New System.Drawing.Size(62, 19)
        Me.lblGROUPNAME.TabIndex = 196
        Me.lblGROUPNAME.Text = "المجموعة"
        '
        'TEXT12
        '
        Me.TEXT12.Enabled = False
        Me.TEXT12.ForeColor = System.Drawing.Color.Black
        Me.TEXT12.Location = New System.Drawing.Point(8, 164)
        Me.TEXT12.Name = "TEXT12"
        Me.TEXT12.Size = New System.Drawing.Size(272, 26)
        Me.TEXT12.TabIndex = 197
        Me.TEXT12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXT13
        '
        Me.TEXT13.Enabled = False
        Me.TEXT13.ForeColor = System.Drawing.Color.Black
        Me.TEXT13.Location = New System.Drawing.Point(8, 190)
        Me.TEXT13.Name = "TEXT13"
        Me.TEXT13.Size = New System.Drawing.Size(272, 26)
        Me.TEXT13.TabIndex = 198
        Me.TEXT13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXT14
        '
        Me.TEXT14.Enabled = False
        Me.TEXT14.ForeColor = System.Drawing.Color.Black
        Me.TEXT14.Location = New System.Drawing.Point(8, 216)
        Me.TEXT14.Name = "TEXT14"
        Me.TEXT14.Size = New System.Drawing.Size(272, 26)
        Me.TEXT14.TabIndex = 199
        Me.TEXT14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(305, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 19)
        Me.Label6.TabIndex = 201
        Me.Label6.Text = "اسم المستخدم"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(298, 219)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 19)
        Me.Label7.TabIndex = 202
        Me.Label7.Text = "تاريخ المراجعة"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(311, 193)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 19)
        Me.Label8.TabIndex = 203
        Me.Label8.Text = "اسم المراجع"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Lime
        Me.ProgressBar1.Location = New System.Drawing.Point(392, 256)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(366, 32)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 212
        Me.ProgressBar1.Visible = False
        '
        'CheckButton
        '
        Me.CheckButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckButton.DefaultScheme = True
        Me.CheckButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.CheckButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.CheckButton.Hint = ""
        Me.CheckButton.Location = New System.Drawing.Point(76, 295)
        Me.CheckButton.Name = "CheckButton"
        Me.CheckButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.CheckButton.Size = New System.Drawing.Size(71, 32)
        Me.CheckButton.TabIndex = 496
        Me.CheckButton.Text = "المراجع"
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NextButton.DefaultScheme = True
        Me.NextButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.NextButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NextButton.Hint = ""
        Me.NextButton.Location = New System.Drawing.Point(40, 257)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NextButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.NextButton.Size = New System.Drawing.Size(33, 32)
        Me.NextButton.TabIndex = 494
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
        Me.LastButton.Location = New System.Drawing.Point(7, 257)
        Me.LastButton.Name = "LastButton"
        Me.LastButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LastButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.LastButton.Size = New System.Drawing.Size(33, 32)
        Me.LastButton.TabIndex = 493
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
        Me.PreviousButton.Location = New System.Drawing.Point(318, 257)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PreviousButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.PreviousButton.Size = New System.Drawing.Size(33, 32)
        Me.PreviousButton.TabIndex = 492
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
        Me.FirstButton.Location = New System.Drawing.Point(351, 257)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.FirstButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.FirstButton.Size = New System.Drawing.Size(33, 32)
        Me.FirstButton.TabIndex = 491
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
        Me.DeleteButton.Location = New System.Drawing.Point(147, 295)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DeleteButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.DeleteButton.Size = New System.Drawing.Size(71, 32)
        Me.DeleteButton.TabIndex = 490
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
        Me.ButtonCancel.Location = New System.Drawing.Point(218, 295)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonCancel.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonCancel.Size = New System.Drawing.Size(71, 32)
        Me.ButtonCancel.TabIndex = 489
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
        Me.SaveButton.Location = New System.Drawing.Point(360, 295)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SaveButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.SaveButton.Size = New System.Drawing.Size(71, 32)
        Me.SaveButton.TabIndex = 488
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
        Me.EditButton.Location = New System.Drawing.Point(289, 295)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.EditButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.EditButton.Size = New System.Drawing.Size(71, 32)
        Me.EditButton.TabIndex = 487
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
        Me.AddButton.Location = New System.Drawing.Point(431, 295)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.AddButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.AddButton.Size = New System.Drawing.Size(71, 32)
        Me.AddButton.TabIndex = 486
        Me.AddButton.Text = "اضافة"
        '
        'RecordLabel
        '
        Me.RecordLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RecordLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RecordLabel.ForeColor = System.Drawing.Color.White
        Me.RecordLabel.Location = New System.Drawing.Point(73, 257)
        Me.RecordLabel.Name = "RecordLabel"
        Me.RecordLabel.Size = New System.Drawing.Size(245, 32)
        Me.RecordLabel.TabIndex = 485
        Me.RecordLabel.Text = "عدد السجلات"
        Me.RecordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BalanceButton
        '
        Me.BalanceButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BalanceButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BalanceButton.DefaultScheme = True
        Me.BalanceButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BalanceButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BalanceButton.Hint = ""
        Me.BalanceButton.Location = New System.Drawing.Point(5, 295)
        Me.BalanceButton.Name = "BalanceButton"
        Me.BalanceButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BalanceButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.BalanceButton.Size = New System.Drawing.Size(71, 32)
        Me.BalanceButton.TabIndex = 497
        Me.BalanceButton.Text = "الارصدة"
        '
        'frmMY7
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(770, 340)
        Me.Controls.Add(Me.BalanceButton)
        Me.Controls.Add(Me.CheckButton)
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
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TEXT14)
        Me.Controls.Add(Me.TEXT13)
        Me.Controls.Add(Me.TEXT12)
        Me.Controls.Add(Me.TEXT4)
        Me.Controls.Add(Me.TEXT5)
        Me.Controls.Add(Me.TEXT11)
        Me.Controls.Add(Me.TEXT10)
        Me.Controls.Add(Me.TEXT9)
        Me.Controls.Add(Me.TEXT6)
        Me.Controls.Add(Me.TEXT1)
        Me.Controls.Add(Me.TEXT8)
        Me.Controls.Add(Me.TEXT7)
        Me.Controls.Add(Me.TEXT3)
        Me.Controls.Add(Me.TEXT2)
        Me.Controls.Add(Me.DATETIMEPICKER)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblGROUPNAME)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.lblCATEGORYNAME)
        Me.Controls.Add(Me.lblCODE)
        Me.Controls.Add(Me.lblEXPORTQUANTITY)
        Me.Controls.Add(Me.lblIMPORTQUANTITY)
        Me.Controls.Add(Me.lblINVOICENUMBER)
        Me.Controls.Add(Me.lblOFFICERNAME)
        Me.Controls.Add(Me.lblORDERDATE)
        Me.Controls.Add(Me.lblORDERNUMBER)
        Me.Controls.Add(Me.lblORDERTYPE)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMY7"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "حركة المخازن"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
    Friend WithEvents lblCATEGORYNAME As System.Windows.Forms.Label
    Friend WithEvents lblCODE As System.Windows.Forms.Label
    Friend WithEvents lblEXPORTQUANTITY As System.Windows.Forms.Label
    Friend WithEvents lblIMPORTQUANTITY As System.Windows.Forms.Label
    Friend WithEvents lblINVOICENUMBER As System.Windows.Forms.Label
    Friend WithEvents lblOFFICERNAME As System.Windows.Forms.Label
    Friend WithEvents lblORDERDATE As System.Windows.Forms.Label
    Friend WithEvents lblORDERNUMBER As System.Windows.Forms.Label
    Friend WithEvents lblORDERTYPE As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblGROUPNAME As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TEXT1 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT8 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT7 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT3 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT2 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT6 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT9 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT10 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT11 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT5 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT4 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT12 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT13 As System.Windows.Forms.TextBox
    Friend WithEvents TEXT14 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents DATETIMEPICKER As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckButton As PinkieControls.ButtonXP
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
    Friend WithEvents BalanceButton As PinkieControls.ButtonXP
End Class
