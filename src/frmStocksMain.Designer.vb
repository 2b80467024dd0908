<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStocksMain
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStocksMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MAIN2006 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMAIN1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CMENU1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator77 = New System.Windows.Forms.ToolStripSeparator
        Me.CMAIN2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CMENU8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator80 = New System.Windows.Forms.ToolStripSeparator
        Me.CMAIN9 = New System.Windows.Forms.ToolStripMenuItem
        Me.CMENU36 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator74 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU37 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator75 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator85 = New System.Windows.Forms.ToolStripSeparator
        Me.TBUTTON1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.MAIN1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU1001 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU1002 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU1005 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU1006 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU1007 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MAIN2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU1008 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU1009 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU1010 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.MAIN9 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU1036 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU1037 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.TSL1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TBUTTON2 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON3 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON4 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON5 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON6 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON7 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON8 = New System.Windows.Forms.ToolStripButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.NEWEVENTS = New System.Windows.Forms.Label
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.MAIN2006.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.BackColor = System.Drawing.Color.Gray
        Me.MenuStrip1.ContextMenuStrip = Me.MAIN2006
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MAIN1, Me.MAIN2, Me.MAIN9})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.ShowItemToolTips = True
        '
        'MAIN2006
        '
        Me.MAIN2006.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.MAIN2006, "MAIN2006")
        Me.MAIN2006.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMAIN1, Me.ToolStripSeparator77, Me.CMAIN2, Me.ToolStripSeparator80, Me.CMAIN9, Me.ToolStripSeparator85})
        Me.MAIN2006.Name = "MAIN2006"
        Me.MAIN2006.OwnerItem = Me.TBUTTON1
        '
        'CMAIN1
        '
        Me.CMAIN1.BackColor = System.Drawing.Color.Transparent
        Me.CMAIN1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMAIN1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMENU1, Me.ToolStripSeparator16, Me.CMENU2, Me.ToolStripSeparator19, Me.CMENU5, Me.ToolStripSeparator20, Me.CMENU6, Me.ToolStripSeparator21, Me.CMENU7, Me.ToolStripSeparator22})
        resources.ApplyResources(Me.CMAIN1, "CMAIN1")
        Me.CMAIN1.Name = "CMAIN1"
        '
        'CMENU1
        '
        Me.CMENU1.BackColor = System.Drawing.Color.Transparent
        Me.CMENU1.Name = "CMENU1"
        resources.ApplyResources(Me.CMENU1, "CMENU1")
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator16.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'CMENU2
        '
        Me.CMENU2.BackColor = System.Drawing.Color.Transparent
        Me.CMENU2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMENU2.Name = "CMENU2"
        resources.ApplyResources(Me.CMENU2, "CMENU2")
        '
        'ToolStripSeparator19
        '
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        Me.ToolStripSeparator19.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator19.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        '
        'CMENU5
        '
        Me.CMENU5.BackColor = System.Drawing.Color.Transparent
        Me.CMENU5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMENU5.Name = "CMENU5"
        resources.ApplyResources(Me.CMENU5, "CMENU5")
        '
        'ToolStripSeparator20
        '
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        Me.ToolStripSeparator20.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator20.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        '
        'CMENU6
        '
        Me.CMENU6.BackColor = System.Drawing.Color.Transparent
        Me.CMENU6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMENU6.Name = "CMENU6"
        resources.ApplyResources(Me.CMENU6, "CMENU6")
        '
        'ToolStripSeparator21
        '
        resources.ApplyResources(Me.ToolStripSeparator21, "ToolStripSeparator21")
        Me.ToolStripSeparator21.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator21.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        '
        'CMENU7
        '
        Me.CMENU7.BackColor = System.Drawing.Color.Transparent
        Me.CMENU7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMENU7.Name = "CMENU7"
        resources.ApplyResources(Me.CMENU7, "CMENU7")
        '
        'ToolStripSeparator22
        '
        resources.ApplyResources(Me.ToolStripSeparator22, "ToolStripSeparator22")
        Me.ToolStripSeparator22.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator22.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        '
        'ToolStripSeparator77
        '
        Me.ToolStripSeparator77.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator77.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator77.Name = "ToolStripSeparator77"
        resources.ApplyResources(Me.ToolStripSeparator77, "ToolStripSeparator77")
        '
        'CMAIN2
        '
        Me.CMAIN2.BackColor = System.Drawing.Color.Transparent
        Me.CMAIN2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMAIN2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMENU8, Me.ToolStripSeparator23, Me.CMENU9, Me.ToolStripSeparator24, Me.CMENU10, Me.ToolStripSeparator25})
        Me.CMAIN2.Name = "CMAIN2"
        resources.ApplyResources(Me.CMAIN2, "CMAIN2")
        '
        'CMENU8
        '
        resources.ApplyResources(Me.CMENU8, "CMENU8")
        Me.CMENU8.BackColor = System.Drawing.Color.Transparent
        Me.CMENU8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMENU8.Name = "CMENU8"
        '
        'ToolStripSeparator23
        '
        resources.ApplyResources(Me.ToolStripSeparator23, "ToolStripSeparator23")
        Me.ToolStripSeparator23.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator23.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        '
        'CMENU9
        '
        Me.CMENU9.BackColor = System.Drawing.Color.Transparent
        Me.CMENU9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMENU9.Name = "CMENU9"
        resources.ApplyResources(Me.CMENU9, "CMENU9")
        '
        'ToolStripSeparator24
        '
        resources.ApplyResources(Me.ToolStripSeparator24, "ToolStripSeparator24")
        Me.ToolStripSeparator24.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator24.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        '
        'CMENU10
        '
        Me.CMENU10.BackColor = System.Drawing.Color.Transparent
        Me.CMENU10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMENU10.Name = "CMENU10"
        resources.ApplyResources(Me.CMENU10, "CMENU10")
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator25.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        resources.ApplyResources(Me.ToolStripSeparator25, "ToolStripSeparator25")
        '
        'ToolStripSeparator80
        '
        Me.ToolStripSeparator80.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator80.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator80.Name = "ToolStripSeparator80"
        resources.ApplyResources(Me.ToolStripSeparator80, "ToolStripSeparator80")
        '
        'CMAIN9
        '
        Me.CMAIN9.BackColor = System.Drawing.Color.Transparent
        Me.CMAIN9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMENU36, Me.ToolStripSeparator74, Me.CMENU37, Me.ToolStripSeparator75})
        Me.CMAIN9.Name = "CMAIN9"
        resources.ApplyResources(Me.CMAIN9, "CMAIN9")
        '
        'CMENU36
        '
        Me.CMENU36.BackColor = System.Drawing.Color.Transparent
        Me.CMENU36.Name = "CMENU36"
        resources.ApplyResources(Me.CMENU36, "CMENU36")
        '
        'ToolStripSeparator74
        '
        Me.ToolStripSeparator74.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator74.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator74.Name = "ToolStripSeparator74"
        resources.ApplyResources(Me.ToolStripSeparator74, "ToolStripSeparator74")
        '
        'CMENU37
        '
        Me.CMENU37.BackColor = System.Drawing.Color.Transparent
        Me.CMENU37.Name = "CMENU37"
        resources.ApplyResources(Me.CMENU37, "CMENU37")
        '
        'ToolStripSeparator75
        '
        Me.ToolStripSeparator75.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator75.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator75.Name = "ToolStripSeparator75"
        resources.ApplyResources(Me.ToolStripSeparator75, "ToolStripSeparator75")
        '
        'ToolStripSeparator85
        '
        Me.ToolStripSeparator85.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator85.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator85.Name = "ToolStripSeparator85"
        resources.ApplyResources(Me.ToolStripSeparator85, "ToolStripSeparator85")
        '
        'TBUTTON1
        '
        resources.ApplyResources(Me.TBUTTON1, "TBUTTON1")
        Me.TBUTTON1.BackColor = System.Drawing.Color.Transparent
        Me.TBUTTON1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON1.DropDown = Me.MAIN2006
        Me.TBUTTON1.Name = "TBUTTON1"
        '
        'MAIN1
        '
        Me.MAIN1.BackColor = System.Drawing.Color.Transparent
        Me.MAIN1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MAIN1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU1001, Me.ToolStripSeparator5, Me.MENU1002, Me.ToolStripSeparator1, Me.MENU1005, Me.ToolStripSeparator4, Me.MENU1006, Me.ToolStripSeparator27, Me.MENU1007, Me.ToolStripSeparator26})
        Me.MAIN1.Name = "MAIN1"
        resources.ApplyResources(Me.MAIN1, "MAIN1")
        '
        'MENU1001
        '
        Me.MENU1001.BackColor = System.Drawing.Color.Transparent
        Me.MENU1001.Name = "MENU1001"
        resources.ApplyResources(Me.MENU1001, "MENU1001")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'MENU1002
        '
        Me.MENU1002.BackColor = System.Drawing.Color.Transparent
        Me.MENU1002.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU1002.Name = "MENU1002"
        resources.ApplyResources(Me.MENU1002, "MENU1002")
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'MENU1005
        '
        Me.MENU1005.BackColor = System.Drawing.Color.Transparent
        Me.MENU1005.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU1005.Name = "MENU1005"
        resources.ApplyResources(Me.MENU1005, "MENU1005")
        '
        'ToolStripSeparator4
        '
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        Me.ToolStripSeparator4.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'MENU1006
        '
        Me.MENU1006.BackColor = System.Drawing.Color.Transparent
        Me.MENU1006.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU1006.Name = "MENU1006"
        resources.ApplyResources(Me.MENU1006, "MENU1006")
        '
        'ToolStripSeparator27
        '
        resources.ApplyResources(Me.ToolStripSeparator27, "ToolStripSeparator27")
        Me.ToolStripSeparator27.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator27.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        '
        'MENU1007
        '
        Me.MENU1007.BackColor = System.Drawing.Color.Transparent
        Me.MENU1007.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU1007.Name = "MENU1007"
        resources.ApplyResources(Me.MENU1007, "MENU1007")
        '
        'ToolStripSeparator26
        '
        resources.ApplyResources(Me.ToolStripSeparator26, "ToolStripSeparator26")
        Me.ToolStripSeparator26.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator26.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        '
        'MAIN2
        '
        Me.MAIN2.BackColor = System.Drawing.Color.Transparent
        Me.MAIN2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MAIN2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU1008, Me.ToolStripSeparator12, Me.MENU1009, Me.ToolStripSeparator13, Me.MENU1010, Me.ToolStripSeparator28})
        Me.MAIN2.Name = "MAIN2"
        resources.ApplyResources(Me.MAIN2, "MAIN2")
        '
        'MENU1008
        '
        resources.ApplyResources(Me.MENU1008, "MENU1008")
        Me.MENU1008.BackColor = System.Drawing.Color.Transparent
        Me.MENU1008.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU1008.Name = "MENU1008"
        '
        'ToolStripSeparator12
        '
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        Me.ToolStripSeparator12.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator12.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        '
        'MENU1009
        '
        Me.MENU1009.BackColor = System.Drawing.Color.Transparent
        Me.MENU1009.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU1009.Name = "MENU1009"
        resources.ApplyResources(Me.MENU1009, "MENU1009")
        '
        'ToolStripSeparator13
        '
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        Me.ToolStripSeparator13.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator13.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'MENU1010
        '
        Me.MENU1010.BackColor = System.Drawing.Color.Transparent
        Me.MENU1010.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU1010.Name = "MENU1010"
        resources.ApplyResources(Me.MENU1010, "MENU1010")
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator28.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        resources.ApplyResources(Me.ToolStripSeparator28, "ToolStripSeparator28")
        '
        'MAIN9
        '
        Me.MAIN9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU1036, Me.ToolStripSeparator46, Me.MENU1037, Me.ToolStripSeparator47})
        Me.MAIN9.Name = "MAIN9"
        resources.ApplyResources(Me.MAIN9, "MAIN9")
        '
        'MENU1036
        '
        Me.MENU1036.BackColor = System.Drawing.Color.Transparent
        Me.MENU1036.Name = "MENU1036"
        resources.ApplyResources(Me.MENU1036, "MENU1036")
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator46.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        resources.ApplyResources(Me.ToolStripSeparator46, "ToolStripSeparator46")
        '
        'MENU1037
        '
        Me.MENU1037.BackColor = System.Drawing.Color.Transparent
        Me.MENU1037.Name = "MENU1037"
        resources.ApplyResources(Me.MENU1037, "MENU1037")
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator47.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        resources.ApplyResources(Me.ToolStripSeparator47, "ToolStripSeparator47")
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.BackColor = System.Drawing.Color.Gray
        Me.StatusStrip1.ContextMenuStrip = Me.MAIN2006
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSL1, Me.TSL2, Me.TSL3, Me.TSL4, Me.TSL5, Me.TSL6})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        '
        'TSL1
        '
        Me.TSL1.ActiveLinkColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TSL1, "TSL1")
        Me.TSL1.BackColor = System.Drawing.Color.Transparent
        Me.TSL1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSL1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL1.Name = "TSL1"
        '
        'TSL2
        '
        Me.TSL2.ActiveLinkColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TSL2, "TSL2")
        Me.TSL2.BackColor = System.Drawing.Color.Transparent
        Me.TSL2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSL2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL2.Name = "TSL2"
        '
        'TSL3
        '
        Me.TSL3.ActiveLinkColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TSL3, "TSL3")
        Me.TSL3.BackColor = System.Drawing.Color.Transparent
        Me.TSL3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSL3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL3.Name = "TSL3"
        '
        'TSL4
        '
        Me.TSL4.ActiveLinkColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TSL4, "TSL4")
        Me.TSL4.BackColor = System.Drawing.Color.Transparent
        Me.TSL4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSL4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL4.Name = "TSL4"
        '
        'TSL5
        '
        Me.TSL5.ActiveLinkColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TSL5, "TSL5")
        Me.TSL5.BackColor = System.Drawing.Color.Transparent
        Me.TSL5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSL5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL5.Name = "TSL5"
        '
        'TSL6
        '
        Me.TSL6.ActiveLinkColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TSL6, "TSL6")
        Me.TSL6.BackColor = System.Drawing.Color.Transparent
        Me.TSL6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSL6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL6.Name = "TSL6"
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.BackColor = System.Drawing.Color.Gray
        Me.ToolStrip1.ContextMenuStrip = Me.MAIN2006
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBUTTON1, Me.TBUTTON2, Me.TBUTTON3, Me.TBUTTON4, Me.TBUTTON5, Me.TBUTTON6, Me.TBUTTON7, Me.TBUTTON8})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'TBUTTON2
        '
        Me.TBUTTON2.BackColor = System.Drawing.Color.Transparent
        Me.TBUTTON2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.TBUTTON2, "TBUTTON2")
        Me.TBUTTON2.Name = "TBUTTON2"
        '
        'TBUTTON3
        '
        Me.TBUTTON3.BackColor = System.Drawing.Color.Transparent
        Me.TBUTTON3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.TBUTTON3, "TBUTTON3")
        Me.TBUTTON3.Name = "TBUTTON3"
        '
        'TBUTTON4
        '
        Me.TBUTTON4.BackColor = System.Drawing.Color.Transparent
        Me.TBUTTON4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.TBUTTON4, "TBUTTON4")
        Me.TBUTTON4.Name = "TBUTTON4"
        '
        'TBUTTON5
        '
        Me.TBUTTON5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.TBUTTON5, "TBUTTON5")
        Me.TBUTTON5.Name = "TBUTTON5"
        '
        'TBUTTON6
        '
        Me.TBUTTON6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.TBUTTON6, "TBUTTON6")
        Me.TBUTTON6.Name = "TBUTTON6"
        '
        'TBUTTON7
        '
        Me.TBUTTON7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.TBUTTON7, "TBUTTON7")
        Me.TBUTTON7.Name = "TBUTTON7"
        '
        'TBUTTON8
        '
        Me.TBUTTON8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.TBUTTON8, "TBUTTON8")
        Me.TBUTTON8.Name = "TBUTTON8"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.ContextMenuStrip = Me.MAIN2006
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.ContextMenuStrip = Me.MAIN2006
        Me.Panel1.Controls.Add(Me.NEWEVENTS)
        Me.Panel1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'NEWEVENTS
        '
        resources.ApplyResources(Me.NEWEVENTS, "NEWEVENTS")
        Me.NEWEVENTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NEWEVENTS.ContextMenuStrip = Me.MAIN2006
        Me.NEWEVENTS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NEWEVENTS.ForeColor = System.Drawing.Color.White
        Me.NEWEVENTS.Name = "NEWEVENTS"
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 60000
        '
        'frmStocksMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ContextMenuStrip = Me.MAIN2006
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmStocksMain"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MAIN2006.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MAIN1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MAIN2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents MENU1002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU1005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU1007 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU1006 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MENU1008 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MENU1009 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MENU1010 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBUTTON2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBUTTON3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBUTTON4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBUTTON1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSL1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSL2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSL3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSL4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSL5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSL6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NEWEVENTS As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TBUTTON5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents MENU1001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MAIN9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU1036 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU1037 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator46 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MAIN2006 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMAIN1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMENU1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMENU2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMENU5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMENU6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMENU7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMAIN2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMENU8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMENU9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMENU10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator77 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator80 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator85 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TBUTTON6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBUTTON7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBUTTON8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CMAIN9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMENU36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator74 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMENU37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator75 As System.Windows.Forms.ToolStripSeparator

End Class
