<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_adjuststock
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_adjuststock))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDesign = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton()
        Me.PictureBoxBg = New System.Windows.Forms.PictureBox()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Stcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpStcode = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.Stdes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Usecount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpUscount = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.Price = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpPrice = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.Cost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpCost = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.Quan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpSN = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RpReduceitemmoney = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RpLocationcode = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RpQuan = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RpAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.BtnRemoveItem = New System.Windows.Forms.Button()
        Me.BtnAddItem = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtBegincode = New System.Windows.Forms.TextBox()
        Me.TxtEndcode = New System.Windows.Forms.TextBox()
        Me.BtnSeekend = New System.Windows.Forms.Button()
        Me.BtnSeekbegin = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCost = New DevExpress.XtraEditors.CalcEdit()
        Me.TxtPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.BtnCost = New System.Windows.Forms.Button()
        Me.TxtQuan = New DevExpress.XtraEditors.CalcEdit()
        Me.BtnPrice = New System.Windows.Forms.Button()
        Me.BtnQuan = New System.Windows.Forms.Button()
        Me.BtnSeek = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ToolStrip.SuspendLayout()
        CType(Me.PictureBoxBg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpStcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpUscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpReduceitemmoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpLocationcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpQuan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtQuan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.BackgroundImage = CType(resources.GetObject("ToolStrip.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSave, Me.ToolStripSeparator1, Me.ToolStripClear, Me.ToolStripPrint, Me.ToolStripDesign, Me.ToolStripSeparator2, Me.ToolStripExit})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(874, 31)
        Me.ToolStrip.TabIndex = 0
        Me.ToolStrip.Text = "เพิ่ม"
        '
        'ToolStripSave
        '
        Me.ToolStripSave.Image = CType(resources.GetObject("ToolStripSave.Image"), System.Drawing.Image)
        Me.ToolStripSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSave.Name = "ToolStripSave"
        Me.ToolStripSave.Size = New System.Drawing.Size(86, 28)
        Me.ToolStripSave.Text = "บันทึก (F2)"
        Me.ToolStripSave.ToolTipText = "บันทึกข้อมูล"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripClear
        '
        Me.ToolStripClear.Image = CType(resources.GetObject("ToolStripClear.Image"), System.Drawing.Image)
        Me.ToolStripClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripClear.Name = "ToolStripClear"
        Me.ToolStripClear.Size = New System.Drawing.Size(80, 28)
        Me.ToolStripClear.Text = "ล้าง (F4)  "
        Me.ToolStripClear.ToolTipText = "ล้างข้อความ"
        '
        'ToolStripPrint
        '
        Me.ToolStripPrint.Image = CType(resources.GetObject("ToolStripPrint.Image"), System.Drawing.Image)
        Me.ToolStripPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripPrint.Name = "ToolStripPrint"
        Me.ToolStripPrint.Size = New System.Drawing.Size(84, 28)
        Me.ToolStripPrint.Text = "พิมพ์ (F5) "
        Me.ToolStripPrint.ToolTipText = "พิมพ์ข้อมูล"
        '
        'ToolStripDesign
        '
        Me.ToolStripDesign.Image = CType(resources.GetObject("ToolStripDesign.Image"), System.Drawing.Image)
        Me.ToolStripDesign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDesign.Name = "ToolStripDesign"
        Me.ToolStripDesign.Size = New System.Drawing.Size(97, 28)
        Me.ToolStripDesign.Text = "ออกแบบ (F6)"
        Me.ToolStripDesign.ToolTipText = "ออกแบบรายงาน"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripExit
        '
        Me.ToolStripExit.Image = CType(resources.GetObject("ToolStripExit.Image"), System.Drawing.Image)
        Me.ToolStripExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(80, 28)
        Me.ToolStripExit.Text = "ออก (F9) "
        Me.ToolStripExit.ToolTipText = "กลับสู่โปรแกรมหลัก"
        '
        'PictureBoxBg
        '
        Me.PictureBoxBg.Image = CType(resources.GetObject("PictureBoxBg.Image"), System.Drawing.Image)
        Me.PictureBoxBg.Location = New System.Drawing.Point(826, 528)
        Me.PictureBoxBg.Name = "PictureBoxBg"
        Me.PictureBoxBg.Size = New System.Drawing.Size(48, 46)
        Me.PictureBoxBg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBg.TabIndex = 232
        Me.PictureBoxBg.TabStop = False
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(12, 162)
        Me.GridControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RpStcode, Me.RpSN, Me.RpReduceitemmoney, Me.RpLocationcode, Me.RpUscount, Me.RpQuan, Me.RpCost, Me.RpAmount, Me.RpPrice})
        Me.GridControl.Size = New System.Drawing.Size(850, 377)
        Me.GridControl.TabIndex = 7
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView.Appearance.Empty.BackColor = System.Drawing.Color.Azure
        Me.GridView.Appearance.Empty.Options.UseBackColor = True
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GridView.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView.Appearance.GroupRow.Options.UseFont = True
        Me.GridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView.Appearance.Preview.Options.UseBackColor = True
        Me.GridView.Appearance.Preview.Options.UseForeColor = True
        Me.GridView.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.Row.Options.UseBackColor = True
        Me.GridView.Appearance.Row.Options.UseForeColor = True
        Me.GridView.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Stcode, Me.Stdes, Me.Usecount, Me.Price, Me.Cost, Me.Quan})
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
        'Stcode
        '
        Me.Stcode.Caption = "รหัสสินค้า"
        Me.Stcode.ColumnEdit = Me.RpStcode
        Me.Stcode.FieldName = "Stcode"
        Me.Stcode.Name = "Stcode"
        Me.Stcode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Stcode.OptionsColumn.ReadOnly = True
        Me.Stcode.OptionsFilter.AllowAutoFilter = False
        Me.Stcode.OptionsFilter.AllowFilter = False
        Me.Stcode.Visible = True
        Me.Stcode.VisibleIndex = 0
        Me.Stcode.Width = 108
        '
        'RpStcode
        '
        Me.RpStcode.AutoHeight = False
        Me.RpStcode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RpStcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RpStcode.Name = "RpStcode"
        '
        'Stdes
        '
        Me.Stdes.Caption = "รายละเอียด"
        Me.Stdes.FieldName = "Stdes"
        Me.Stdes.Name = "Stdes"
        Me.Stdes.OptionsColumn.AllowEdit = False
        Me.Stdes.OptionsColumn.AllowFocus = False
        Me.Stdes.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Stdes.OptionsFilter.AllowAutoFilter = False
        Me.Stdes.OptionsFilter.AllowFilter = False
        Me.Stdes.Visible = True
        Me.Stdes.VisibleIndex = 1
        Me.Stdes.Width = 212
        '
        'Usecount
        '
        Me.Usecount.Caption = "หน่วยนับ"
        Me.Usecount.ColumnEdit = Me.RpUscount
        Me.Usecount.FieldName = "Usecount"
        Me.Usecount.Name = "Usecount"
        Me.Usecount.OptionsColumn.AllowEdit = False
        Me.Usecount.OptionsColumn.AllowFocus = False
        Me.Usecount.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Usecount.OptionsFilter.AllowAutoFilter = False
        Me.Usecount.OptionsFilter.AllowFilter = False
        Me.Usecount.Visible = True
        Me.Usecount.VisibleIndex = 2
        Me.Usecount.Width = 76
        '
        'RpUscount
        '
        Me.RpUscount.AutoHeight = False
        Me.RpUscount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RpUscount.Name = "RpUscount"
        Me.RpUscount.ReadOnly = True
        '
        'Price
        '
        Me.Price.Caption = "ราคาขาย/@"
        Me.Price.ColumnEdit = Me.RpPrice
        Me.Price.DisplayFormat.FormatString = "n2"
        Me.Price.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Price.FieldName = "Price"
        Me.Price.Name = "Price"
        Me.Price.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Price.OptionsFilter.AllowAutoFilter = False
        Me.Price.OptionsFilter.AllowFilter = False
        Me.Price.Visible = True
        Me.Price.VisibleIndex = 4
        Me.Price.Width = 79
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
        'Cost
        '
        Me.Cost.Caption = "ราคาทุน/@"
        Me.Cost.ColumnEdit = Me.RpCost
        Me.Cost.DisplayFormat.FormatString = "n2"
        Me.Cost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Cost.FieldName = "Cost"
        Me.Cost.Name = "Cost"
        Me.Cost.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cost.OptionsFilter.AllowAutoFilter = False
        Me.Cost.OptionsFilter.AllowFilter = False
        Me.Cost.Visible = True
        Me.Cost.VisibleIndex = 3
        Me.Cost.Width = 80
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
        'Quan
        '
        Me.Quan.AppearanceCell.Options.UseTextOptions = True
        Me.Quan.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Quan.Caption = "คงเหลือ"
        Me.Quan.DisplayFormat.FormatString = "n2"
        Me.Quan.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Quan.FieldName = "Quan"
        Me.Quan.Name = "Quan"
        Me.Quan.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Quan.OptionsFilter.AllowAutoFilter = False
        Me.Quan.OptionsFilter.AllowFilter = False
        Me.Quan.Visible = True
        Me.Quan.VisibleIndex = 5
        Me.Quan.Width = 80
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
        'BtnRemoveItem
        '
        Me.BtnRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnRemoveItem.ForeColor = System.Drawing.Color.Red
        Me.BtnRemoveItem.Location = New System.Drawing.Point(45, 545)
        Me.BtnRemoveItem.Name = "BtnRemoveItem"
        Me.BtnRemoveItem.Size = New System.Drawing.Size(27, 23)
        Me.BtnRemoveItem.TabIndex = 9
        Me.BtnRemoveItem.TabStop = False
        Me.BtnRemoveItem.Text = "-"
        Me.BtnRemoveItem.UseVisualStyleBackColor = True
        '
        'BtnAddItem
        '
        Me.BtnAddItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnAddItem.ForeColor = System.Drawing.Color.Blue
        Me.BtnAddItem.Location = New System.Drawing.Point(12, 545)
        Me.BtnAddItem.Name = "BtnAddItem"
        Me.BtnAddItem.Size = New System.Drawing.Size(27, 23)
        Me.BtnAddItem.TabIndex = 8
        Me.BtnAddItem.TabStop = False
        Me.BtnAddItem.Text = "+"
        Me.BtnAddItem.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(306, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 402
        Me.Label2.Text = "ถึงรหัส"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 401
        Me.Label1.Text = "ตั้งแต่รหัส"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtBegincode
        '
        Me.TxtBegincode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBegincode.Location = New System.Drawing.Point(88, 57)
        Me.TxtBegincode.MaxLength = 30
        Me.TxtBegincode.Name = "TxtBegincode"
        Me.TxtBegincode.Size = New System.Drawing.Size(148, 20)
        Me.TxtBegincode.TabIndex = 2
        '
        'TxtEndcode
        '
        Me.TxtEndcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEndcode.Location = New System.Drawing.Point(377, 57)
        Me.TxtEndcode.MaxLength = 30
        Me.TxtEndcode.Name = "TxtEndcode"
        Me.TxtEndcode.Size = New System.Drawing.Size(144, 20)
        Me.TxtEndcode.TabIndex = 3
        '
        'BtnSeekend
        '
        Me.BtnSeekend.Image = CType(resources.GetObject("BtnSeekend.Image"), System.Drawing.Image)
        Me.BtnSeekend.Location = New System.Drawing.Point(527, 55)
        Me.BtnSeekend.Name = "BtnSeekend"
        Me.BtnSeekend.Size = New System.Drawing.Size(27, 23)
        Me.BtnSeekend.TabIndex = 400
        Me.BtnSeekend.TabStop = False
        Me.BtnSeekend.UseVisualStyleBackColor = True
        '
        'BtnSeekbegin
        '
        Me.BtnSeekbegin.Image = CType(resources.GetObject("BtnSeekbegin.Image"), System.Drawing.Image)
        Me.BtnSeekbegin.Location = New System.Drawing.Point(242, 54)
        Me.BtnSeekbegin.Name = "BtnSeekbegin"
        Me.BtnSeekbegin.Size = New System.Drawing.Size(27, 23)
        Me.BtnSeekbegin.TabIndex = 403
        Me.BtnSeekbegin.TabStop = False
        Me.BtnSeekbegin.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(583, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 409
        Me.Label5.Text = "+/- จน.คงเหลือ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(306, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 408
        Me.Label4.Text = "+/- ราคาขาย"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 407
        Me.Label3.Text = "+/- ราคาทุน"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtCost
        '
        Me.TxtCost.Location = New System.Drawing.Point(88, 116)
        Me.TxtCost.Name = "TxtCost"
        Me.TxtCost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtCost.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys))
        Me.TxtCost.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtCost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtCost.Properties.EditFormat.FormatString = "n2"
        Me.TxtCost.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtCost.Properties.Mask.EditMask = "n2"
        Me.TxtCost.Size = New System.Drawing.Size(148, 20)
        Me.TxtCost.TabIndex = 4
        '
        'TxtPrice
        '
        Me.TxtPrice.Location = New System.Drawing.Point(377, 116)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtPrice.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys))
        Me.TxtPrice.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtPrice.Properties.EditFormat.FormatString = "n2"
        Me.TxtPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtPrice.Properties.Mask.EditMask = "n2"
        Me.TxtPrice.Size = New System.Drawing.Size(144, 20)
        Me.TxtPrice.TabIndex = 5
        '
        'BtnCost
        '
        Me.BtnCost.Image = CType(resources.GetObject("BtnCost.Image"), System.Drawing.Image)
        Me.BtnCost.Location = New System.Drawing.Point(242, 108)
        Me.BtnCost.Name = "BtnCost"
        Me.BtnCost.Size = New System.Drawing.Size(35, 34)
        Me.BtnCost.TabIndex = 418
        Me.BtnCost.TabStop = False
        Me.BtnCost.UseVisualStyleBackColor = True
        '
        'TxtQuan
        '
        Me.TxtQuan.Location = New System.Drawing.Point(666, 116)
        Me.TxtQuan.Name = "TxtQuan"
        Me.TxtQuan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtQuan.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys))
        Me.TxtQuan.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtQuan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtQuan.Properties.EditFormat.FormatString = "n2"
        Me.TxtQuan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtQuan.Properties.Mask.EditMask = "n2"
        Me.TxtQuan.Size = New System.Drawing.Size(144, 20)
        Me.TxtQuan.TabIndex = 6
        '
        'BtnPrice
        '
        Me.BtnPrice.Image = CType(resources.GetObject("BtnPrice.Image"), System.Drawing.Image)
        Me.BtnPrice.Location = New System.Drawing.Point(527, 108)
        Me.BtnPrice.Name = "BtnPrice"
        Me.BtnPrice.Size = New System.Drawing.Size(35, 34)
        Me.BtnPrice.TabIndex = 422
        Me.BtnPrice.TabStop = False
        Me.BtnPrice.UseVisualStyleBackColor = True
        '
        'BtnQuan
        '
        Me.BtnQuan.Image = CType(resources.GetObject("BtnQuan.Image"), System.Drawing.Image)
        Me.BtnQuan.Location = New System.Drawing.Point(816, 108)
        Me.BtnQuan.Name = "BtnQuan"
        Me.BtnQuan.Size = New System.Drawing.Size(35, 34)
        Me.BtnQuan.TabIndex = 423
        Me.BtnQuan.TabStop = False
        Me.BtnQuan.UseVisualStyleBackColor = True
        '
        'BtnSeek
        '
        Me.BtnSeek.Image = CType(resources.GetObject("BtnSeek.Image"), System.Drawing.Image)
        Me.BtnSeek.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSeek.Location = New System.Drawing.Point(777, 49)
        Me.BtnSeek.Name = "BtnSeek"
        Me.BtnSeek.Size = New System.Drawing.Size(75, 35)
        Me.BtnSeek.TabIndex = 424
        Me.BtnSeek.Text = "ค้น (F7)"
        Me.BtnSeek.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSeek.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(874, 571)
        Me.ShapeContainer1.TabIndex = 1
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BorderColor = System.Drawing.Color.White
        Me.RectangleShape2.Location = New System.Drawing.Point(14, 100)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(847, 52)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.Color.White
        Me.RectangleShape1.Location = New System.Drawing.Point(14, 41)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(847, 47)
        '
        'Frm_adjuststock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 571)
        Me.Controls.Add(Me.BtnSeek)
        Me.Controls.Add(Me.BtnQuan)
        Me.Controls.Add(Me.BtnPrice)
        Me.Controls.Add(Me.TxtQuan)
        Me.Controls.Add(Me.BtnCost)
        Me.Controls.Add(Me.TxtPrice)
        Me.Controls.Add(Me.TxtCost)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnSeekbegin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtBegincode)
        Me.Controls.Add(Me.TxtEndcode)
        Me.Controls.Add(Me.BtnSeekend)
        Me.Controls.Add(Me.BtnRemoveItem)
        Me.Controls.Add(Me.BtnAddItem)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.PictureBoxBg)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_adjuststock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ปรับปรุงข้อมูลสต๊อกสินค้า"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.PictureBoxBg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpStcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpUscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpReduceitemmoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpLocationcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpQuan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtQuan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDesign As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBoxBg As System.Windows.Forms.PictureBox
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Stcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpStcode As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents Stdes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Usecount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpUscount As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents Price As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpPrice As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents Cost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpCost As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents Quan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpSN As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RpReduceitemmoney As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RpLocationcode As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RpQuan As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RpAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents BtnRemoveItem As System.Windows.Forms.Button
    Friend WithEvents BtnAddItem As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtBegincode As System.Windows.Forms.TextBox
    Friend WithEvents TxtEndcode As System.Windows.Forms.TextBox
    Friend WithEvents BtnSeekend As System.Windows.Forms.Button
    Friend WithEvents BtnSeekbegin As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCost As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents TxtPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents BtnCost As System.Windows.Forms.Button
    Friend WithEvents TxtQuan As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents BtnPrice As System.Windows.Forms.Button
    Friend WithEvents BtnQuan As System.Windows.Forms.Button
    Friend WithEvents BtnSeek As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
