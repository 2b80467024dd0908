<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStocks3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStocks3))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.SKITM5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SKITM3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SKITM6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SKITM7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SKITM11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SKITM5, Me.SKITM3, Me.SKITM6, Me.SKITM7, Me.SKITM11})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.TabIndex = 0
        '
        'SKITM5
        '
        Me.SKITM5.DataPropertyName = "SKITM5"
        Me.SKITM5.HeaderText = "الصنف"
        Me.SKITM5.Name = "SKITM5"
        Me.SKITM5.Width = 180
        '
        'SKITM3
        '
        Me.SKITM3.DataPropertyName = "SKITM3"
        Me.SKITM3.HeaderText = "المجموعة"
        Me.SKITM3.Name = "SKITM3"
        Me.SKITM3.Width = 140
        '
        'SKITM6
        '
        Me.SKITM6.DataPropertyName = "SKITM6"
        Me.SKITM6.HeaderText = "وحدة القياس"
        Me.SKITM6.Name = "SKITM6"
        Me.SKITM6.Width = 110
        '
        'SKITM7
        '
        Me.SKITM7.DataPropertyName = "SKITM7"
        Me.SKITM7.HeaderText = "الرصيد"
        Me.SKITM7.Name = "SKITM7"
        Me.SKITM7.Width = 100
        '
        'SKITM11
        '
        Me.SKITM11.DataPropertyName = "SKITM11"
        Me.SKITM11.HeaderText = "حد الطلب"
        Me.SKITM11.Name = "SKITM11"
        Me.SKITM11.Width = 100
        '
        'frmStocks3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(650, 340)
        Me.Controls.Add(Me.DataGridView1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmStocks3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ارصدة الاصناف"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SKITM5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SKITM3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SKITM6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SKITM7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SKITM11 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
