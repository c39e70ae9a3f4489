Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.LbDataStatus = New System.Windows.Forms.Label()
        Me.LbConnect = New System.Windows.Forms.Label()
        Me.LbNoconnect = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Btn_Adddata = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LbComments = New System.Windows.Forms.Label()
        Me.BtnDown = New System.Windows.Forms.Button()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.BtnRemoveallitem = New System.Windows.Forms.Button()
        Me.BtnRemoveitem = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.LbTotalcost = New System.Windows.Forms.Label()
        Me.LbReducepercent = New System.Windows.Forms.Label()
        Me.LbTotalall = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LbTotaltax = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LbTotaltrade = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LbAmount = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LbReduceitemmoney = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnDelate = New System.Windows.Forms.Button()
        Me.TxtAdd = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnEnter = New System.Windows.Forms.Button()
        Me.Btnback = New System.Windows.Forms.Button()
        Me.BtnDot = New System.Windows.Forms.Button()
        Me.Btn0 = New System.Windows.Forms.Button()
        Me.Btn1 = New System.Windows.Forms.Button()
        Me.Btn5 = New System.Windows.Forms.Button()
        Me.Btn4 = New System.Windows.Forms.Button()
        Me.Btn3 = New System.Windows.Forms.Button()
        Me.Btn2 = New System.Windows.Forms.Button()
        Me.Btn6 = New System.Windows.Forms.Button()
        Me.Btn7 = New System.Windows.Forms.Button()
        Me.Btn8 = New System.Windows.Forms.Button()
        Me.Btn9 = New System.Windows.Forms.Button()
        Me.BtnReceive = New System.Windows.Forms.Button()
        Me.BtnAddprice = New System.Windows.Forms.Button()
        Me.BtnQuan = New System.Windows.Forms.Button()
        Me.BtnCustomer = New System.Windows.Forms.Button()
        Me.BtnReduce = New System.Windows.Forms.Button()
        Me.BtnReducelist = New System.Windows.Forms.Button()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnTypetax1 = New System.Windows.Forms.Button()
        Me.BtnTypetax2 = New System.Windows.Forms.Button()
        Me.BtnTypetax3 = New System.Windows.Forms.Button()
        Me.BtnCancalall = New System.Windows.Forms.Button()
        Me.Lbreducepercentlist = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LbSaletypedetail = New System.Windows.Forms.Label()
        Me.LbTaxdetail2 = New System.Windows.Forms.Label()
        Me.LbTaxdetail1 = New System.Windows.Forms.Label()
        Me.LbTaxrate = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LbArbranchcode = New System.Windows.Forms.Label()
        Me.LbArtaxid = New System.Windows.Forms.Label()
        Me.LbArmail = New System.Windows.Forms.Label()
        Me.LbArfax = New System.Windows.Forms.Label()
        Me.LbArtel = New System.Windows.Forms.Label()
        Me.LbAraddr2 = New System.Windows.Forms.Label()
        Me.LbAraddr1 = New System.Windows.Forms.Label()
        Me.LbArtitle = New System.Windows.Forms.Label()
        Me.LbSaletype = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LbTax = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LbArname = New System.Windows.Forms.Label()
        Me.LbArcode = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LbTime = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LbDate = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LbDocno = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Item = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Stcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Stdes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Usecount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Quan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Price = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Reduceitemmoney = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Amount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Reduceitempercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Sumcost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpStcode = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RpSN = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RpReduceitemmoney = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RpLocationcode = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RpUscount = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RpQuan = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RpCost = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RpAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RpPrice = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.TxtTotal = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpStcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpReduceitemmoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpLocationcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpUscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpQuan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1099, 48)
        Me.Panel1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Font = New System.Drawing.Font("Bookman Old Style", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Yellow
        Me.Label7.Location = New System.Drawing.Point(804, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(295, 48)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "www.prisarix.example"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Book Antiqua", 26.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(373, 43)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Prisarix Free POS.NET"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.LbConnect)
        Me.Panel2.Controls.Add(Me.LbNoconnect)
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 699)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1099, 32)
        Me.Panel2.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel9.Controls.Add(Me.LbDataStatus)
        Me.Panel9.Location = New System.Drawing.Point(39, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(705, 27)
        Me.Panel9.TabIndex = 37
        '
        'LbDataStatus
        '
        Me.LbDataStatus.BackColor = System.Drawing.Color.DodgerBlue
        Me.LbDataStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDataStatus.ForeColor = System.Drawing.Color.Black
        Me.LbDataStatus.Location = New System.Drawing.Point(4, 5)
        Me.LbDataStatus.Name = "LbDataStatus"
        Me.LbDataStatus.Size = New System.Drawing.Size(499, 15)
        Me.LbDataStatus.TabIndex = 36
        Me.LbDataStatus.Text = "N-Database Status : No Connection"
        '
        'LbConnect
        '
        Me.LbConnect.BackColor = System.Drawing.Color.Transparent
        Me.LbConnect.Image = CType(resources.GetObject("LbConnect.Image"), System.Drawing.Image)
        Me.LbConnect.Location = New System.Drawing.Point(10, 3)
        Me.LbConnect.Name = "LbConnect"
        Me.LbConnect.Size = New System.Drawing.Size(27, 26)
        Me.LbConnect.TabIndex = 34
        '
        'LbNoconnect
        '
        Me.LbNoconnect.BackColor = System.Drawing.Color.Transparent
        Me.LbNoconnect.Image = CType(resources.GetObject("LbNoconnect.Image"), System.Drawing.Image)
        Me.LbNoconnect.Location = New System.Drawing.Point(9, 3)
        Me.LbNoconnect.Name = "LbNoconnect"
        Me.LbNoconnect.Size = New System.Drawing.Size(27, 26)
        Me.LbNoconnect.TabIndex = 33
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Btn_Adddata)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(750, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(349, 32)
        Me.Panel8.TabIndex = 32
        '
        'Btn_Adddata
        '
        Me.Btn_Adddata.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Btn_Adddata.FlatAppearance.BorderSize = 0
        Me.Btn_Adddata.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Adddata.Image = CType(resources.GetObject("Btn_Adddata.Image"), System.Drawing.Image)
        Me.Btn_Adddata.Location = New System.Drawing.Point(293, 1)
        Me.Btn_Adddata.Name = "Btn_Adddata"
        Me.Btn_Adddata.Size = New System.Drawing.Size(35, 29)
        Me.Btn_Adddata.TabIndex = 33
        Me.Btn_Adddata.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LbComments)
        Me.Panel3.Controls.Add(Me.BtnDown)
        Me.Panel3.Controls.Add(Me.BtnUp)
        Me.Panel3.Controls.Add(Me.BtnRemoveallitem)
        Me.Panel3.Controls.Add(Me.BtnRemoveitem)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 631)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1099, 68)
        Me.Panel3.TabIndex = 2
        '
        'LbComments
        '
        Me.LbComments.AutoSize = True
        Me.LbComments.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbComments.Location = New System.Drawing.Point(491, 19)
        Me.LbComments.Name = "LbComments"
        Me.LbComments.Size = New System.Drawing.Size(18, 29)
        Me.LbComments.TabIndex = 25
        Me.LbComments.Text = "-"
        Me.LbComments.Visible = False
        '
        'BtnDown
        '
        Me.BtnDown.BackColor = System.Drawing.Color.White
        Me.BtnDown.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDown.Font = New System.Drawing.Font("AngsanaUPC", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnDown.ForeColor = System.Drawing.Color.DimGray
        Me.BtnDown.Image = CType(resources.GetObject("BtnDown.Image"), System.Drawing.Image)
        Me.BtnDown.Location = New System.Drawing.Point(366, 4)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(119, 60)
        Me.BtnDown.TabIndex = 19
        Me.BtnDown.TabStop = False
        Me.BtnDown.Text = "เลื่อนลง"
        Me.BtnDown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnDown.UseVisualStyleBackColor = False
        '
        'BtnUp
        '
        Me.BtnUp.BackColor = System.Drawing.Color.White
        Me.BtnUp.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUp.Font = New System.Drawing.Font("AngsanaUPC", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnUp.ForeColor = System.Drawing.Color.DimGray
        Me.BtnUp.Image = CType(resources.GetObject("BtnUp.Image"), System.Drawing.Image)
        Me.BtnUp.Location = New System.Drawing.Point(245, 4)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(119, 60)
        Me.BtnUp.TabIndex = 18
        Me.BtnUp.TabStop = False
        Me.BtnUp.Text = "เลื่อนขึ้น"
        Me.BtnUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnUp.UseVisualStyleBackColor = False
        '
        'BtnRemoveallitem
        '
        Me.BtnRemoveallitem.BackColor = System.Drawing.Color.White
        Me.BtnRemoveallitem.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnRemoveallitem.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRemoveallitem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRemoveallitem.Font = New System.Drawing.Font("AngsanaUPC", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnRemoveallitem.ForeColor = System.Drawing.Color.DimGray
        Me.BtnRemoveallitem.Image = CType(resources.GetObject("BtnRemoveallitem.Image"), System.Drawing.Image)
        Me.BtnRemoveallitem.Location = New System.Drawing.Point(124, 4)
        Me.BtnRemoveallitem.Name = "BtnRemoveallitem"
        Me.BtnRemoveallitem.Size = New System.Drawing.Size(119, 60)
        Me.BtnRemoveallitem.TabIndex = 17
        Me.BtnRemoveallitem.TabStop = False
        Me.BtnRemoveallitem.Text = "ลบรายการทั้งหมด"
        Me.BtnRemoveallitem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnRemoveallitem.UseVisualStyleBackColor = False
        '
        'BtnRemoveitem
        '
        Me.BtnRemoveitem.BackColor = System.Drawing.Color.White
        Me.BtnRemoveitem.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnRemoveitem.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRemoveitem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRemoveitem.Font = New System.Drawing.Font("AngsanaUPC", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnRemoveitem.ForeColor = System.Drawing.Color.DimGray
        Me.BtnRemoveitem.Image = CType(resources.GetObject("BtnRemoveitem.Image"), System.Drawing.Image)
        Me.BtnRemoveitem.Location = New System.Drawing.Point(3, 4)
        Me.BtnRemoveitem.Name = "BtnRemoveitem"
        Me.BtnRemoveitem.Size = New System.Drawing.Size(119, 60)
        Me.BtnRemoveitem.TabIndex = 6
        Me.BtnRemoveitem.TabStop = False
        Me.BtnRemoveitem.Text = "ลบรายการ"
        Me.BtnRemoveitem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnRemoveitem.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.LbTotalcost)
        Me.Panel7.Controls.Add(Me.LbReducepercent)
        Me.Panel7.Controls.Add(Me.LbTotalall)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.LbTotaltax)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.LbTotaltrade)
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Controls.Add(Me.LbAmount)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.LbReduceitemmoney)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(496, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(603, 68)
        Me.Panel7.TabIndex = 15
        '
        'LbTotalcost
        '
        Me.LbTotalcost.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotalcost.Location = New System.Drawing.Point(518, 0)
        Me.LbTotalcost.Name = "LbTotalcost"
        Me.LbTotalcost.Size = New System.Drawing.Size(47, 29)
        Me.LbTotalcost.TabIndex = 57
        Me.LbTotalcost.Text = "0"
        Me.LbTotalcost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LbTotalcost.Visible = False
        '
        'LbReducepercent
        '
        Me.LbReducepercent.AutoSize = True
        Me.LbReducepercent.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbReducepercent.Location = New System.Drawing.Point(470, 0)
        Me.LbReducepercent.Name = "LbReducepercent"
        Me.LbReducepercent.Size = New System.Drawing.Size(37, 29)
        Me.LbReducepercent.TabIndex = 56
        Me.LbReducepercent.Text = "0.00"
        Me.LbReducepercent.Visible = False
        '
        'LbTotalall
        '
        Me.LbTotalall.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotalall.Location = New System.Drawing.Point(470, 34)
        Me.LbTotalall.Name = "LbTotalall"
        Me.LbTotalall.Size = New System.Drawing.Size(87, 29)
        Me.LbTotalall.TabIndex = 55
        Me.LbTotalall.Text = "0.00"
        Me.LbTotalall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label27.Location = New System.Drawing.Point(397, 38)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 20)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "รวมทั้งสิ้น"
        '
        'LbTotaltax
        '
        Me.LbTotaltax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotaltax.Location = New System.Drawing.Point(281, 34)
        Me.LbTotaltax.Name = "LbTotaltax"
        Me.LbTotaltax.Size = New System.Drawing.Size(86, 29)
        Me.LbTotaltax.TabIndex = 53
        Me.LbTotaltax.Text = "0.00"
        Me.LbTotaltax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label25.Location = New System.Drawing.Point(221, 38)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 20)
        Me.Label25.TabIndex = 52
        Me.Label25.Text = "ภาษี"
        '
        'LbTotaltrade
        '
        Me.LbTotaltrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotaltrade.Location = New System.Drawing.Point(96, 34)
        Me.LbTotaltrade.Name = "LbTotaltrade"
        Me.LbTotaltrade.Size = New System.Drawing.Size(102, 29)
        Me.LbTotaltrade.TabIndex = 51
        Me.LbTotaltrade.Text = "0.00"
        Me.LbTotaltrade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label23.Location = New System.Drawing.Point(14, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(76, 20)
        Me.Label23.TabIndex = 50
        Me.Label23.Text = "มูลค่าสินค้า"
        '
        'LbAmount
        '
        Me.LbAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbAmount.Location = New System.Drawing.Point(97, 5)
        Me.LbAmount.Name = "LbAmount"
        Me.LbAmount.Size = New System.Drawing.Size(101, 29)
        Me.LbAmount.TabIndex = 49
        Me.LbAmount.Text = "0.00"
        Me.LbAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label21.Location = New System.Drawing.Point(14, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 20)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "รวมเงิน"
        '
        'LbReduceitemmoney
        '
        Me.LbReduceitemmoney.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbReduceitemmoney.Location = New System.Drawing.Point(281, 5)
        Me.LbReduceitemmoney.Name = "LbReduceitemmoney"
        Me.LbReduceitemmoney.Size = New System.Drawing.Size(86, 29)
        Me.LbReduceitemmoney.TabIndex = 47
        Me.LbReduceitemmoney.Text = "0.00"
        Me.LbReduceitemmoney.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label19.Location = New System.Drawing.Point(221, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 20)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "ส่วนลด"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.BtnDelate)
        Me.Panel5.Controls.Add(Me.TxtAdd)
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Controls.Add(Me.BtnReceive)
        Me.Panel5.Controls.Add(Me.BtnAddprice)
        Me.Panel5.Controls.Add(Me.BtnQuan)
        Me.Panel5.Controls.Add(Me.BtnCustomer)
        Me.Panel5.Controls.Add(Me.BtnReduce)
        Me.Panel5.Controls.Add(Me.BtnReducelist)
        Me.Panel5.Controls.Add(Me.ButtonSearch)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(723, 48)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(376, 583)
        Me.Panel5.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(23, 477)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 20)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "รับข้อมูล"
        '
        'BtnDelate
        '
        Me.BtnDelate.BackColor = System.Drawing.Color.White
        Me.BtnDelate.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnDelate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDelate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDelate.ForeColor = System.Drawing.Color.White
        Me.BtnDelate.Image = CType(resources.GetObject("BtnDelate.Image"), System.Drawing.Image)
        Me.BtnDelate.Location = New System.Drawing.Point(308, 503)
        Me.BtnDelate.Name = "BtnDelate"
        Me.BtnDelate.Size = New System.Drawing.Size(47, 35)
        Me.BtnDelate.TabIndex = 15
        Me.BtnDelate.TabStop = False
        Me.BtnDelate.UseVisualStyleBackColor = False
        '
        'TxtAdd
        '
        Me.TxtAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdd.Location = New System.Drawing.Point(23, 503)
        Me.TxtAdd.Name = "TxtAdd"
        Me.TxtAdd.Size = New System.Drawing.Size(274, 35)
        Me.TxtAdd.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnEnter)
        Me.GroupBox1.Controls.Add(Me.Btnback)
        Me.GroupBox1.Controls.Add(Me.BtnDot)
        Me.GroupBox1.Controls.Add(Me.Btn0)
        Me.GroupBox1.Controls.Add(Me.Btn1)
        Me.GroupBox1.Controls.Add(Me.Btn5)
        Me.GroupBox1.Controls.Add(Me.Btn4)
        Me.GroupBox1.Controls.Add(Me.Btn3)
        Me.GroupBox1.Controls.Add(Me.Btn2)
        Me.GroupBox1.Controls.Add(Me.Btn6)
        Me.GroupBox1.Controls.Add(Me.Btn7)
        Me.GroupBox1.Controls.Add(Me.Btn8)
        Me.GroupBox1.Controls.Add(Me.Btn9)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 216)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(332, 258)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'BtnEnter
        '
        Me.BtnEnter.BackColor = System.Drawing.Color.White
        Me.BtnEnter.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnEnter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnEnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEnter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnEnter.ForeColor = System.Drawing.Color.DimGray
        Me.BtnEnter.Location = New System.Drawing.Point(30, 203)
        Me.BtnEnter.Name = "BtnEnter"
        Me.BtnEnter.Size = New System.Drawing.Size(274, 45)
        Me.BtnEnter.TabIndex = 21
        Me.BtnEnter.TabStop = False
        Me.BtnEnter.Text = "Enter"
        Me.BtnEnter.UseVisualStyleBackColor = False
        '
        'Btnback
        '
        Me.Btnback.BackColor = System.Drawing.Color.White
        Me.Btnback.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btnback.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btnback.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btnback.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btnback.ForeColor = System.Drawing.Color.DimGray
        Me.Btnback.Location = New System.Drawing.Point(240, 142)
        Me.Btnback.Name = "Btnback"
        Me.Btnback.Size = New System.Drawing.Size(64, 55)
        Me.Btnback.TabIndex = 20
        Me.Btnback.TabStop = False
        Me.Btnback.Text = "back"
        Me.Btnback.UseVisualStyleBackColor = False
        '
        'BtnDot
        '
        Me.BtnDot.BackColor = System.Drawing.Color.White
        Me.BtnDot.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnDot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnDot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnDot.ForeColor = System.Drawing.Color.DimGray
        Me.BtnDot.Location = New System.Drawing.Point(170, 142)
        Me.BtnDot.Name = "BtnDot"
        Me.BtnDot.Size = New System.Drawing.Size(64, 55)
        Me.BtnDot.TabIndex = 19
        Me.BtnDot.TabStop = False
        Me.BtnDot.Text = "."
        Me.BtnDot.UseVisualStyleBackColor = False
        '
        'Btn0
        '
        Me.Btn0.BackColor = System.Drawing.Color.White
        Me.Btn0.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn0.ForeColor = System.Drawing.Color.DimGray
        Me.Btn0.Location = New System.Drawing.Point(100, 142)
        Me.Btn0.Name = "Btn0"
        Me.Btn0.Size = New System.Drawing.Size(64, 55)
        Me.Btn0.TabIndex = 18
        Me.Btn0.TabStop = False
        Me.Btn0.Text = "0"
        Me.Btn0.UseVisualStyleBackColor = False
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.Color.White
        Me.Btn1.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn1.ForeColor = System.Drawing.Color.DimGray
        Me.Btn1.Location = New System.Drawing.Point(30, 142)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(64, 55)
        Me.Btn1.TabIndex = 17
        Me.Btn1.TabStop = False
        Me.Btn1.Text = "1"
        Me.Btn1.UseVisualStyleBackColor = False
        '
        'Btn5
        '
        Me.Btn5.BackColor = System.Drawing.Color.White
        Me.Btn5.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn5.ForeColor = System.Drawing.Color.DimGray
        Me.Btn5.Location = New System.Drawing.Point(240, 81)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(64, 55)
        Me.Btn5.TabIndex = 16
        Me.Btn5.TabStop = False
        Me.Btn5.Text = "5"
        Me.Btn5.UseVisualStyleBackColor = False
        '
        'Btn4
        '
        Me.Btn4.BackColor = System.Drawing.Color.White
        Me.Btn4.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn4.ForeColor = System.Drawing.Color.DimGray
        Me.Btn4.Location = New System.Drawing.Point(170, 81)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(64, 55)
        Me.Btn4.TabIndex = 15
        Me.Btn4.TabStop = False
        Me.Btn4.Text = "4"
        Me.Btn4.UseVisualStyleBackColor = False
        '
        'Btn3
        '
        Me.Btn3.BackColor = System.Drawing.Color.White
        Me.Btn3.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn3.ForeColor = System.Drawing.Color.DimGray
        Me.Btn3.Location = New System.Drawing.Point(100, 81)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(64, 55)
        Me.Btn3.TabIndex = 14
        Me.Btn3.TabStop = False
        Me.Btn3.Text = "3"
        Me.Btn3.UseVisualStyleBackColor = False
        '
        'Btn2
        '
        Me.Btn2.BackColor = System.Drawing.Color.White
        Me.Btn2.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn2.ForeColor = System.Drawing.Color.DimGray
        Me.Btn2.Location = New System.Drawing.Point(30, 81)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(64, 55)
        Me.Btn2.TabIndex = 13
        Me.Btn2.TabStop = False
        Me.Btn2.Text = "2"
        Me.Btn2.UseVisualStyleBackColor = False
        '
        'Btn6
        '
        Me.Btn6.BackColor = System.Drawing.Color.White
        Me.Btn6.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn6.ForeColor = System.Drawing.Color.DimGray
        Me.Btn6.Location = New System.Drawing.Point(240, 20)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(64, 55)
        Me.Btn6.TabIndex = 12
        Me.Btn6.TabStop = False
        Me.Btn6.Text = "6"
        Me.Btn6.UseVisualStyleBackColor = False
        '
        'Btn7
        '
        Me.Btn7.BackColor = System.Drawing.Color.White
        Me.Btn7.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn7.ForeColor = System.Drawing.Color.DimGray
        Me.Btn7.Location = New System.Drawing.Point(170, 20)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(64, 55)
        Me.Btn7.TabIndex = 11
        Me.Btn7.TabStop = False
        Me.Btn7.Text = "7"
        Me.Btn7.UseVisualStyleBackColor = False
        '
        'Btn8
        '
        Me.Btn8.BackColor = System.Drawing.Color.White
        Me.Btn8.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn8.ForeColor = System.Drawing.Color.DimGray
        Me.Btn8.Location = New System.Drawing.Point(100, 20)
        Me.Btn8.Name = "Btn8"
        Me.Btn8.Size = New System.Drawing.Size(64, 55)
        Me.Btn8.TabIndex = 10
        Me.Btn8.TabStop = False
        Me.Btn8.Text = "8"
        Me.Btn8.UseVisualStyleBackColor = False
        '
        'Btn9
        '
        Me.Btn9.BackColor = System.Drawing.Color.White
        Me.Btn9.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn9.ForeColor = System.Drawing.Color.DimGray
        Me.Btn9.Location = New System.Drawing.Point(30, 20)
        Me.Btn9.Name = "Btn9"
        Me.Btn9.Size = New System.Drawing.Size(64, 55)
        Me.Btn9.TabIndex = 9
        Me.Btn9.TabStop = False
        Me.Btn9.Text = "9"
        Me.Btn9.UseVisualStyleBackColor = False
        '
        'BtnReceive
        '
        Me.BtnReceive.BackColor = System.Drawing.Color.White
        Me.BtnReceive.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnReceive.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnReceive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnReceive.ForeColor = System.Drawing.Color.DimGray
        Me.BtnReceive.Image = CType(resources.GetObject("BtnReceive.Image"), System.Drawing.Image)
        Me.BtnReceive.Location = New System.Drawing.Point(3, 158)
        Me.BtnReceive.Name = "BtnReceive"
        Me.BtnReceive.Size = New System.Drawing.Size(366, 52)
        Me.BtnReceive.TabIndex = 12
        Me.BtnReceive.TabStop = False
        Me.BtnReceive.Text = "รับเงิน (F2)"
        Me.BtnReceive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnReceive.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnReceive.UseVisualStyleBackColor = False
        '
        'BtnAddprice
        '
        Me.BtnAddprice.BackColor = System.Drawing.Color.White
        Me.BtnAddprice.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnAddprice.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAddprice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddprice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnAddprice.ForeColor = System.Drawing.Color.DimGray
        Me.BtnAddprice.Image = CType(resources.GetObject("BtnAddprice.Image"), System.Drawing.Image)
        Me.BtnAddprice.Location = New System.Drawing.Point(249, 82)
        Me.BtnAddprice.Name = "BtnAddprice"
        Me.BtnAddprice.Size = New System.Drawing.Size(118, 71)
        Me.BtnAddprice.TabIndex = 11
        Me.BtnAddprice.TabStop = False
        Me.BtnAddprice.Text = "ราคา"
        Me.BtnAddprice.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnAddprice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnAddprice.UseVisualStyleBackColor = False
        '
        'BtnQuan
        '
        Me.BtnQuan.BackColor = System.Drawing.Color.White
        Me.BtnQuan.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnQuan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnQuan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnQuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnQuan.ForeColor = System.Drawing.Color.DimGray
        Me.BtnQuan.Image = CType(resources.GetObject("BtnQuan.Image"), System.Drawing.Image)
        Me.BtnQuan.Location = New System.Drawing.Point(127, 81)
        Me.BtnQuan.Name = "BtnQuan"
        Me.BtnQuan.Size = New System.Drawing.Size(118, 71)
        Me.BtnQuan.TabIndex = 10
        Me.BtnQuan.TabStop = False
        Me.BtnQuan.Text = "จำนวน"
        Me.BtnQuan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnQuan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnQuan.UseVisualStyleBackColor = False
        '
        'BtnCustomer
        '
        Me.BtnCustomer.BackColor = System.Drawing.Color.White
        Me.BtnCustomer.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnCustomer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnCustomer.ForeColor = System.Drawing.Color.DimGray
        Me.BtnCustomer.Image = CType(resources.GetObject("BtnCustomer.Image"), System.Drawing.Image)
        Me.BtnCustomer.Location = New System.Drawing.Point(3, 81)
        Me.BtnCustomer.Name = "BtnCustomer"
        Me.BtnCustomer.Size = New System.Drawing.Size(118, 71)
        Me.BtnCustomer.TabIndex = 9
        Me.BtnCustomer.TabStop = False
        Me.BtnCustomer.Text = "ลูกค้า"
        Me.BtnCustomer.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCustomer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnCustomer.UseVisualStyleBackColor = False
        '
        'BtnReduce
        '
        Me.BtnReduce.BackColor = System.Drawing.SystemColors.Window
        Me.BtnReduce.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnReduce.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnReduce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnReduce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnReduce.ForeColor = System.Drawing.Color.DimGray
        Me.BtnReduce.Image = CType(resources.GetObject("BtnReduce.Image"), System.Drawing.Image)
        Me.BtnReduce.Location = New System.Drawing.Point(249, 6)
        Me.BtnReduce.Name = "BtnReduce"
        Me.BtnReduce.Size = New System.Drawing.Size(118, 70)
        Me.BtnReduce.TabIndex = 8
        Me.BtnReduce.TabStop = False
        Me.BtnReduce.Text = "ส่วนลดรวม"
        Me.BtnReduce.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnReduce.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnReduce.UseVisualStyleBackColor = False
        '
        'BtnReducelist
        '
        Me.BtnReducelist.BackColor = System.Drawing.Color.White
        Me.BtnReducelist.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnReducelist.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnReducelist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnReducelist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnReducelist.ForeColor = System.Drawing.Color.DimGray
        Me.BtnReducelist.Image = CType(resources.GetObject("BtnReducelist.Image"), System.Drawing.Image)
        Me.BtnReducelist.Location = New System.Drawing.Point(127, 6)
        Me.BtnReducelist.Name = "BtnReducelist"
        Me.BtnReducelist.Size = New System.Drawing.Size(118, 71)
        Me.BtnReducelist.TabIndex = 7
        Me.BtnReducelist.TabStop = False
        Me.BtnReducelist.Text = "ส่วนลดในรายการ"
        Me.BtnReducelist.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnReducelist.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnReducelist.UseVisualStyleBackColor = False
        '
        'ButtonSearch
        '
        Me.ButtonSearch.BackColor = System.Drawing.Color.White
        Me.ButtonSearch.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.ButtonSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonSearch.ForeColor = System.Drawing.Color.DimGray
        Me.ButtonSearch.Image = CType(resources.GetObject("ButtonSearch.Image"), System.Drawing.Image)
        Me.ButtonSearch.Location = New System.Drawing.Point(3, 6)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(118, 71)
        Me.ButtonSearch.TabIndex = 6
        Me.ButtonSearch.TabStop = False
        Me.ButtonSearch.Text = "ค้นหา"
        Me.ButtonSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSearch.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnExit)
        Me.Panel4.Controls.Add(Me.BtnTypetax1)
        Me.Panel4.Controls.Add(Me.BtnTypetax2)
        Me.Panel4.Controls.Add(Me.BtnTypetax3)
        Me.Panel4.Controls.Add(Me.BtnCancalall)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(723, 72)
        Me.Panel4.TabIndex = 5
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.DimGray
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.Location = New System.Drawing.Point(336, 7)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(158, 60)
        Me.BtnExit.TabIndex = 14
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = "จบการทำงาน"
        Me.BtnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnTypetax1
        '
        Me.BtnTypetax1.BackColor = System.Drawing.Color.White
        Me.BtnTypetax1.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnTypetax1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.BtnTypetax1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BtnTypetax1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTypetax1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnTypetax1.ForeColor = System.Drawing.Color.DimGray
        Me.BtnTypetax1.Image = CType(resources.GetObject("BtnTypetax1.Image"), System.Drawing.Image)
        Me.BtnTypetax1.Location = New System.Drawing.Point(172, 7)
        Me.BtnTypetax1.Name = "BtnTypetax1"
        Me.BtnTypetax1.Size = New System.Drawing.Size(158, 60)
        Me.BtnTypetax1.TabIndex = 10
        Me.BtnTypetax1.TabStop = False
        Me.BtnTypetax1.Text = "ชนิดภาษี"
        Me.BtnTypetax1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnTypetax1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnTypetax1.UseVisualStyleBackColor = False
        '
        'BtnTypetax2
        '
        Me.BtnTypetax2.BackColor = System.Drawing.Color.White
        Me.BtnTypetax2.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnTypetax2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.BtnTypetax2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BtnTypetax2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTypetax2.ForeColor = System.Drawing.Color.DimGray
        Me.BtnTypetax2.Image = CType(resources.GetObject("BtnTypetax2.Image"), System.Drawing.Image)
        Me.BtnTypetax2.Location = New System.Drawing.Point(172, 7)
        Me.BtnTypetax2.Name = "BtnTypetax2"
        Me.BtnTypetax2.Size = New System.Drawing.Size(158, 60)
        Me.BtnTypetax2.TabIndex = 9
        Me.BtnTypetax2.TabStop = False
        Me.BtnTypetax2.Text = "ชนิดภาษี"
        Me.BtnTypetax2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnTypetax2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnTypetax2.UseVisualStyleBackColor = False
        '
        'BtnTypetax3
        '
        Me.BtnTypetax3.BackColor = System.Drawing.Color.White
        Me.BtnTypetax3.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnTypetax3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.BtnTypetax3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BtnTypetax3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTypetax3.ForeColor = System.Drawing.Color.DimGray
        Me.BtnTypetax3.Image = CType(resources.GetObject("BtnTypetax3.Image"), System.Drawing.Image)
        Me.BtnTypetax3.Location = New System.Drawing.Point(172, 7)
        Me.BtnTypetax3.Name = "BtnTypetax3"
        Me.BtnTypetax3.Size = New System.Drawing.Size(158, 60)
        Me.BtnTypetax3.TabIndex = 8
        Me.BtnTypetax3.TabStop = False
        Me.BtnTypetax3.Text = "ชนิดภาษี"
        Me.BtnTypetax3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnTypetax3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnTypetax3.UseVisualStyleBackColor = False
        '
        'BtnCancalall
        '
        Me.BtnCancalall.BackColor = System.Drawing.Color.White
        Me.BtnCancalall.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnCancalall.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnCancalall.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCancalall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancalall.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancalall.ForeColor = System.Drawing.Color.DimGray
        Me.BtnCancalall.Image = CType(resources.GetObject("BtnCancalall.Image"), System.Drawing.Image)
        Me.BtnCancalall.Location = New System.Drawing.Point(8, 6)
        Me.BtnCancalall.Name = "BtnCancalall"
        Me.BtnCancalall.Size = New System.Drawing.Size(158, 60)
        Me.BtnCancalall.TabIndex = 7
        Me.BtnCancalall.TabStop = False
        Me.BtnCancalall.Text = "ยกเลิกการขาย"
        Me.BtnCancalall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCancalall.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCancalall.UseVisualStyleBackColor = False
        '
        'Lbreducepercentlist
        '
        Me.Lbreducepercentlist.AutoSize = True
        Me.Lbreducepercentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Lbreducepercentlist.Location = New System.Drawing.Point(539, 84)
        Me.Lbreducepercentlist.Name = "Lbreducepercentlist"
        Me.Lbreducepercentlist.Size = New System.Drawing.Size(40, 20)
        Me.Lbreducepercentlist.TabIndex = 57
        Me.Lbreducepercentlist.Text = "0.00"
        Me.Lbreducepercentlist.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(347, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 20)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "="
        '
        'LbSaletypedetail
        '
        Me.LbSaletypedetail.AutoSize = True
        Me.LbSaletypedetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSaletypedetail.Location = New System.Drawing.Point(363, 84)
        Me.LbSaletypedetail.Name = "LbSaletypedetail"
        Me.LbSaletypedetail.Size = New System.Drawing.Size(26, 20)
        Me.LbSaletypedetail.TabIndex = 26
        Me.LbSaletypedetail.Text = "สด"
        '
        'LbTaxdetail2
        '
        Me.LbTaxdetail2.AutoSize = True
        Me.LbTaxdetail2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTaxdetail2.Location = New System.Drawing.Point(108, 84)
        Me.LbTaxdetail2.Name = "LbTaxdetail2"
        Me.LbTaxdetail2.Size = New System.Drawing.Size(18, 20)
        Me.LbTaxdetail2.TabIndex = 25
        Me.LbTaxdetail2.Text = "="
        '
        'LbTaxdetail1
        '
        Me.LbTaxdetail1.AutoSize = True
        Me.LbTaxdetail1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTaxdetail1.Location = New System.Drawing.Point(127, 84)
        Me.LbTaxdetail1.Name = "LbTaxdetail1"
        Me.LbTaxdetail1.Size = New System.Drawing.Size(91, 20)
        Me.LbTaxdetail1.TabIndex = 24
        Me.LbTaxdetail1.Text = "สินค้ารวมภาษี"
        '
        'LbTaxrate
        '
        Me.LbTaxrate.AutoSize = True
        Me.LbTaxrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTaxrate.Location = New System.Drawing.Point(514, 84)
        Me.LbTaxrate.Name = "LbTaxrate"
        Me.LbTaxrate.Size = New System.Drawing.Size(18, 20)
        Me.LbTaxrate.TabIndex = 23
        Me.LbTaxrate.Text = "7"
        Me.LbTaxrate.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(430, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 20)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "อัตราภาษี%"
        Me.Label5.Visible = False
        '
        'LbArbranchcode
        '
        Me.LbArbranchcode.AutoSize = True
        Me.LbArbranchcode.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArbranchcode.Location = New System.Drawing.Point(520, 46)
        Me.LbArbranchcode.Name = "LbArbranchcode"
        Me.LbArbranchcode.Size = New System.Drawing.Size(18, 29)
        Me.LbArbranchcode.TabIndex = 21
        Me.LbArbranchcode.Text = "-"
        Me.LbArbranchcode.Visible = False
        '
        'LbArtaxid
        '
        Me.LbArtaxid.AutoSize = True
        Me.LbArtaxid.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArtaxid.Location = New System.Drawing.Point(484, 46)
        Me.LbArtaxid.Name = "LbArtaxid"
        Me.LbArtaxid.Size = New System.Drawing.Size(18, 29)
        Me.LbArtaxid.TabIndex = 20
        Me.LbArtaxid.Text = "-"
        Me.LbArtaxid.Visible = False
        '
        'LbArmail
        '
        Me.LbArmail.AutoSize = True
        Me.LbArmail.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArmail.Location = New System.Drawing.Point(451, 46)
        Me.LbArmail.Name = "LbArmail"
        Me.LbArmail.Size = New System.Drawing.Size(18, 29)
        Me.LbArmail.TabIndex = 19
        Me.LbArmail.Text = "-"
        Me.LbArmail.Visible = False
        '
        'LbArfax
        '
        Me.LbArfax.AutoSize = True
        Me.LbArfax.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArfax.Location = New System.Drawing.Point(415, 46)
        Me.LbArfax.Name = "LbArfax"
        Me.LbArfax.Size = New System.Drawing.Size(18, 29)
        Me.LbArfax.TabIndex = 18
        Me.LbArfax.Text = "-"
        Me.LbArfax.Visible = False
        '
        'LbArtel
        '
        Me.LbArtel.AutoSize = True
        Me.LbArtel.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArtel.Location = New System.Drawing.Point(386, 46)
        Me.LbArtel.Name = "LbArtel"
        Me.LbArtel.Size = New System.Drawing.Size(18, 29)
        Me.LbArtel.TabIndex = 17
        Me.LbArtel.Text = "-"
        Me.LbArtel.Visible = False
        '
        'LbAraddr2
        '
        Me.LbAraddr2.AutoSize = True
        Me.LbAraddr2.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbAraddr2.Location = New System.Drawing.Point(350, 46)
        Me.LbAraddr2.Name = "LbAraddr2"
        Me.LbAraddr2.Size = New System.Drawing.Size(18, 29)
        Me.LbAraddr2.TabIndex = 16
        Me.LbAraddr2.Text = "-"
        Me.LbAraddr2.Visible = False
        '
        'LbAraddr1
        '
        Me.LbAraddr1.AutoSize = True
        Me.LbAraddr1.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbAraddr1.Location = New System.Drawing.Point(585, 46)
        Me.LbAraddr1.Name = "LbAraddr1"
        Me.LbAraddr1.Size = New System.Drawing.Size(18, 29)
        Me.LbAraddr1.TabIndex = 15
        Me.LbAraddr1.Text = "-"
        Me.LbAraddr1.Visible = False
        '
        'LbArtitle
        '
        Me.LbArtitle.AutoSize = True
        Me.LbArtitle.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArtitle.Location = New System.Drawing.Point(561, 46)
        Me.LbArtitle.Name = "LbArtitle"
        Me.LbArtitle.Size = New System.Drawing.Size(18, 29)
        Me.LbArtitle.TabIndex = 14
        Me.LbArtitle.Text = "-"
        Me.LbArtitle.Visible = False
        '
        'LbSaletype
        '
        Me.LbSaletype.AutoSize = True
        Me.LbSaletype.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSaletype.Location = New System.Drawing.Point(335, 84)
        Me.LbSaletype.Name = "LbSaletype"
        Me.LbSaletype.Size = New System.Drawing.Size(18, 20)
        Me.LbSaletype.TabIndex = 13
        Me.LbSaletype.Text = "1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label14.Location = New System.Drawing.Point(247, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 20)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "ชนิดการขาย"
        '
        'LbTax
        '
        Me.LbTax.AutoSize = True
        Me.LbTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTax.Location = New System.Drawing.Point(93, 84)
        Me.LbTax.Name = "LbTax"
        Me.LbTax.Size = New System.Drawing.Size(18, 20)
        Me.LbTax.TabIndex = 11
        Me.LbTax.Text = "1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label12.Location = New System.Drawing.Point(3, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 20)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "ชนิดภาษี"
        '
        'LbArname
        '
        Me.LbArname.AutoSize = True
        Me.LbArname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArname.Location = New System.Drawing.Point(299, 46)
        Me.LbArname.Name = "LbArname"
        Me.LbArname.Size = New System.Drawing.Size(26, 20)
        Me.LbArname.TabIndex = 9
        Me.LbArname.Text = "สด"
        '
        'LbArcode
        '
        Me.LbArcode.AutoSize = True
        Me.LbArcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArcode.Location = New System.Drawing.Point(93, 46)
        Me.LbArcode.Name = "LbArcode"
        Me.LbArcode.Size = New System.Drawing.Size(14, 20)
        Me.LbArcode.TabIndex = 7
        Me.LbArcode.Text = "-"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Location = New System.Drawing.Point(3, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 20)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "รหัสลูกค้า"
        '
        'LbTime
        '
        Me.LbTime.AutoSize = True
        Me.LbTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTime.Location = New System.Drawing.Point(460, 7)
        Me.LbTime.Name = "LbTime"
        Me.LbTime.Size = New System.Drawing.Size(71, 20)
        Me.LbTime.TabIndex = 5
        Me.LbTime.Text = "00:00:00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label6.Location = New System.Drawing.Point(415, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 20)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "เวลา"
        '
        'LbDate
        '
        Me.LbDate.AutoSize = True
        Me.LbDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbDate.Location = New System.Drawing.Point(299, 7)
        Me.LbDate.Name = "LbDate"
        Me.LbDate.Size = New System.Drawing.Size(71, 20)
        Me.LbDate.TabIndex = 3
        Me.LbDate.Text = "00/00/00"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(247, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "วันที่"
        '
        'LbDocno
        '
        Me.LbDocno.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbDocno.Location = New System.Drawing.Point(94, 7)
        Me.LbDocno.Name = "LbDocno"
        Me.LbDocno.Size = New System.Drawing.Size(112, 29)
        Me.LbDocno.TabIndex = 1
        Me.LbDocno.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(4, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "เลขที่เอกสาร"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.LbAraddr1)
        Me.Panel6.Controls.Add(Me.Lbreducepercentlist)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.LbSaletypedetail)
        Me.Panel6.Controls.Add(Me.LbTaxdetail2)
        Me.Panel6.Controls.Add(Me.LbTaxdetail1)
        Me.Panel6.Controls.Add(Me.LbTaxrate)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.LbArbranchcode)
        Me.Panel6.Controls.Add(Me.LbArtaxid)
        Me.Panel6.Controls.Add(Me.LbArmail)
        Me.Panel6.Controls.Add(Me.LbArfax)
        Me.Panel6.Controls.Add(Me.LbArtel)
        Me.Panel6.Controls.Add(Me.LbAraddr2)
        Me.Panel6.Controls.Add(Me.LbArtitle)
        Me.Panel6.Controls.Add(Me.LbSaletype)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.LbTax)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.LbArname)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.LbArcode)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.LbTime)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.LbDate)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.LbDocno)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 200)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(723, 116)
        Me.Panel6.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label10.Location = New System.Drawing.Point(247, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 20)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "ชื่อ"
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 316)
        Me.GridControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RpStcode, Me.RpSN, Me.RpReduceitemmoney, Me.RpLocationcode, Me.RpUscount, Me.RpQuan, Me.RpCost, Me.RpAmount, Me.RpPrice})
        Me.GridControl.Size = New System.Drawing.Size(723, 315)
        Me.GridControl.TabIndex = 30
        Me.GridControl.TabStop = False
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.GridView.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.Empty.BackColor2 = System.Drawing.Color.White
        Me.GridView.Appearance.Empty.Options.UseBackColor = True
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.EvenRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Appearance.EvenRow.Options.UseBorderColor = True
        Me.GridView.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.GridView.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.GridView.Appearance.FocusedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.GridView.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.GridView.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GridView.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.GridView.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.OddRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView.Appearance.OddRow.Options.UseBorderColor = True
        Me.GridView.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView.Appearance.Preview.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.GridView.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GridView.Appearance.Preview.Options.UseFont = True
        Me.GridView.Appearance.Preview.Options.UseForeColor = True
        Me.GridView.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.Row.Options.UseBackColor = True
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.Appearance.Row.Options.UseForeColor = True
        Me.GridView.Appearance.RowSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White
        Me.GridView.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GridView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView.Appearance.TopNewRow.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Item, Me.Stcode, Me.Stdes, Me.Usecount, Me.Quan, Me.Price, Me.Reduceitemmoney, Me.Amount, Me.Reduceitempercent, Me.Cost, Me.Sumcost})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoPopulateColumns = False
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.OptionsView.ShowIndicator = False
        Me.GridView.PaintStyleName = "Office2003"
        '
        'Item
        '
        Me.Item.Caption = "no"
        Me.Item.Name = "Item"
        Me.Item.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Item.OptionsFilter.AllowAutoFilter = False
        Me.Item.OptionsFilter.AllowFilter = False
        '
        'Stcode
        '
        Me.Stcode.Caption = "รหัสสินค้า"
        Me.Stcode.FieldName = "Stcode"
        Me.Stcode.Name = "Stcode"
        Me.Stcode.OptionsColumn.AllowEdit = False
        Me.Stcode.OptionsColumn.AllowFocus = False
        Me.Stcode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Stcode.OptionsFilter.AllowAutoFilter = False
        Me.Stcode.OptionsFilter.AllowFilter = False
        Me.Stcode.Visible = True
        Me.Stcode.VisibleIndex = 0
        Me.Stcode.Width = 115
        '
        'Stdes
        '
        Me.Stdes.Caption = "รายการ"
        Me.Stdes.FieldName = "Stdes"
        Me.Stdes.Name = "Stdes"
        Me.Stdes.OptionsColumn.AllowEdit = False
        Me.Stdes.OptionsColumn.AllowFocus = False
        Me.Stdes.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Stdes.OptionsFilter.AllowAutoFilter = False
        Me.Stdes.OptionsFilter.AllowFilter = False
        Me.Stdes.Visible = True
        Me.Stdes.VisibleIndex = 1
        Me.Stdes.Width = 217
        '
        'Usecount
        '
        Me.Usecount.Caption = "หน่วยนับ"
        Me.Usecount.FieldName = "Usecount"
        Me.Usecount.Name = "Usecount"
        Me.Usecount.OptionsColumn.AllowEdit = False
        Me.Usecount.OptionsColumn.AllowFocus = False
        Me.Usecount.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Usecount.Visible = True
        Me.Usecount.VisibleIndex = 2
        Me.Usecount.Width = 86
        '
        'Quan
        '
        Me.Quan.AppearanceCell.Options.UseTextOptions = True
        Me.Quan.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Quan.Caption = "จำนวน"
        Me.Quan.DisplayFormat.FormatString = "n2"
        Me.Quan.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Quan.FieldName = "Quan"
        Me.Quan.Name = "Quan"
        Me.Quan.OptionsColumn.AllowEdit = False
        Me.Quan.OptionsColumn.AllowFocus = False
        Me.Quan.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Quan.OptionsFilter.AllowAutoFilter = False
        Me.Quan.OptionsFilter.AllowFilter = False
        Me.Quan.Visible = True
        Me.Quan.VisibleIndex = 3
        Me.Quan.Width = 79
        '
        'Price
        '
        Me.Price.AppearanceCell.Options.UseTextOptions = True
        Me.Price.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Price.Caption = "ราคา/@"
        Me.Price.DisplayFormat.FormatString = "n2"
        Me.Price.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Price.FieldName = "Price"
        Me.Price.Name = "Price"
        Me.Price.OptionsColumn.AllowEdit = False
        Me.Price.OptionsColumn.AllowFocus = False
        Me.Price.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Price.OptionsFilter.AllowAutoFilter = False
        Me.Price.OptionsFilter.AllowFilter = False
        Me.Price.Visible = True
        Me.Price.VisibleIndex = 4
        Me.Price.Width = 70
        '
        'Reduceitemmoney
        '
        Me.Reduceitemmoney.Caption = "ส่วนลด"
        Me.Reduceitemmoney.DisplayFormat.FormatString = "n2"
        Me.Reduceitemmoney.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Reduceitemmoney.FieldName = "Reduceitemmoney"
        Me.Reduceitemmoney.Name = "Reduceitemmoney"
        Me.Reduceitemmoney.OptionsColumn.AllowEdit = False
        Me.Reduceitemmoney.OptionsColumn.AllowFocus = False
        Me.Reduceitemmoney.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Reduceitemmoney.OptionsFilter.AllowAutoFilter = False
        Me.Reduceitemmoney.OptionsFilter.AllowFilter = False
        Me.Reduceitemmoney.Visible = True
        Me.Reduceitemmoney.VisibleIndex = 5
        Me.Reduceitemmoney.Width = 63
        '
        'Amount
        '
        Me.Amount.AppearanceCell.Options.UseTextOptions = True
        Me.Amount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Amount.Caption = "รวมเงิน"
        Me.Amount.DisplayFormat.FormatString = "n2"
        Me.Amount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Amount.FieldName = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.OptionsColumn.AllowEdit = False
        Me.Amount.OptionsColumn.AllowFocus = False
        Me.Amount.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Amount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Amount.Visible = True
        Me.Amount.VisibleIndex = 6
        Me.Amount.Width = 91
        '
        'Reduceitempercent
        '
        Me.Reduceitempercent.Caption = "ส่วนลด%"
        Me.Reduceitempercent.FieldName = "Reduceitempercent"
        Me.Reduceitempercent.Name = "Reduceitempercent"
        Me.Reduceitempercent.OptionsColumn.AllowEdit = False
        Me.Reduceitempercent.OptionsColumn.AllowFocus = False
        Me.Reduceitempercent.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'Cost
        '
        Me.Cost.Caption = "Cost"
        Me.Cost.FieldName = "Cost"
        Me.Cost.Name = "Cost"
        '
        'Sumcost
        '
        Me.Sumcost.Caption = "Sumcost"
        Me.Sumcost.FieldName = "Sumcost"
        Me.Sumcost.Name = "Sumcost"
        Me.Sumcost.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        '
        'RpStcode
        '
        Me.RpStcode.AutoHeight = False
        Me.RpStcode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RpStcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RpStcode.Name = "RpStcode"
        '
        'RpSN
        '
        Me.RpSN.AutoHeight = False
        Me.RpSN.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RpSN.Name = "RpSN"
        Me.RpSN.ReadOnly = True
        '
        'RpReduceitemmoney
        '
        Me.RpReduceitemmoney.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpReduceitemmoney.AutoHeight = False
        Me.RpReduceitemmoney.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RpReduceitemmoney.DisplayFormat.FormatString = "n2"
        Me.RpReduceitemmoney.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpReduceitemmoney.EditFormat.FormatString = "n2"
        Me.RpReduceitemmoney.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpReduceitemmoney.Mask.EditMask = "n2"
        Me.RpReduceitemmoney.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RpReduceitemmoney.Name = "RpReduceitemmoney"
        '
        'RpLocationcode
        '
        Me.RpLocationcode.AutoHeight = False
        Me.RpLocationcode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RpLocationcode.Name = "RpLocationcode"
        Me.RpLocationcode.ReadOnly = True
        '
        'RpUscount
        '
        Me.RpUscount.AutoHeight = False
        Me.RpUscount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RpUscount.Name = "RpUscount"
        Me.RpUscount.ReadOnly = True
        '
        'RpQuan
        '
        Me.RpQuan.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpQuan.AutoHeight = False
        Me.RpQuan.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpQuan.DisplayFormat.FormatString = "n2"
        Me.RpQuan.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpQuan.EditFormat.FormatString = "n2"
        Me.RpQuan.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpQuan.Name = "RpQuan"
        '
        'RpCost
        '
        Me.RpCost.AutoHeight = False
        Me.RpCost.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpCost.DisplayFormat.FormatString = "n2"
        Me.RpCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpCost.EditFormat.FormatString = "n2"
        Me.RpCost.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpCost.Mask.EditMask = "n2"
        Me.RpCost.Name = "RpCost"
        '
        'RpAmount
        '
        Me.RpAmount.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpAmount.AutoHeight = False
        Me.RpAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpAmount.DisplayFormat.FormatString = "n2"
        Me.RpAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpAmount.EditFormat.FormatString = "n2"
        Me.RpAmount.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpAmount.Mask.EditMask = "n2"
        Me.RpAmount.Name = "RpAmount"
        '
        'RpPrice
        '
        Me.RpPrice.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpPrice.AutoHeight = False
        Me.RpPrice.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpPrice.DisplayFormat.FormatString = "n2"
        Me.RpPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpPrice.EditFormat.FormatString = "n2"
        Me.RpPrice.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpPrice.Mask.EditMask = "n2"
        Me.RpPrice.Name = "RpPrice"
        '
        'TxtTotal
        '
        Me.TxtTotal.BackColor = System.Drawing.Color.Black
        Me.TxtTotal.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TxtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtTotal.Location = New System.Drawing.Point(0, 120)
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.Size = New System.Drawing.Size(723, 80)
        Me.TxtTotal.TabIndex = 3
        Me.TxtTotal.TabStop = False
        Me.TxtTotal.Text = "0.00"
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 29.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1099, 731)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.TxtTotal)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("AngsanaUPC", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.Name = "Frm_Main"
        Me.Text = "Prisarix Free POS.NET"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpStcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpReduceitemmoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpLocationcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpUscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpQuan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
