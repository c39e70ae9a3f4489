<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Recevie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Recevie))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LbFontBig = New System.Windows.Forms.Label()
        Me.LbFontBold = New System.Windows.Forms.Label()
        Me.LbFont = New System.Windows.Forms.Label()
        Me.BtnClear = New System.Windows.Forms.Button()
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
        Me.BtnCloseSale = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TxtRecevie = New System.Windows.Forms.TextBox()
        Me.TxtTotalall = New System.Windows.Forms.Label()
        Me.TxtChange = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PrintBillSlip8 = New System.Drawing.Printing.PrintDocument()
        Me.PrintBillSlip5 = New System.Drawing.Printing.PrintDocument()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(376, 48)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Book Antiqua", 26.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(295, 43)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Prisarix Free POS"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 554)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(376, 21)
        Me.Panel2.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LbFontBig)
        Me.GroupBox1.Controls.Add(Me.LbFontBold)
        Me.GroupBox1.Controls.Add(Me.LbFont)
        Me.GroupBox1.Controls.Add(Me.BtnClear)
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
        Me.GroupBox1.Location = New System.Drawing.Point(12, 214)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 274)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'LbFontBig
        '
        Me.LbFontBig.AutoSize = True
        Me.LbFontBig.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbFontBig.Location = New System.Drawing.Point(141, 0)
        Me.LbFontBig.Name = "LbFontBig"
        Me.LbFontBig.Size = New System.Drawing.Size(92, 20)
        Me.LbFontBig.TabIndex = 25
        Me.LbFontBig.Text = "LbFontBig"
        Me.LbFontBig.Visible = False
        '
        'LbFontBold
        '
        Me.LbFontBold.AutoSize = True
        Me.LbFontBold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbFontBold.Location = New System.Drawing.Point(64, 0)
        Me.LbFontBold.Name = "LbFontBold"
        Me.LbFontBold.Size = New System.Drawing.Size(71, 13)
        Me.LbFontBold.TabIndex = 24
        Me.LbFontBold.Text = "LbFontBold"
        Me.LbFontBold.Visible = False
        '
        'LbFont
        '
        Me.LbFont.AutoSize = True
        Me.LbFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LbFont.Location = New System.Drawing.Point(6, 0)
        Me.LbFont.Name = "LbFont"
        Me.LbFont.Size = New System.Drawing.Size(40, 13)
        Me.LbFont.TabIndex = 23
        Me.LbFont.Text = "LbFont"
        Me.LbFont.Visible = False
        '
        'BtnClear
        '
        Me.BtnClear.BackColor = System.Drawing.Color.White
        Me.BtnClear.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnClear.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClear.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnClear.ForeColor = System.Drawing.Color.DimGray
        Me.BtnClear.Location = New System.Drawing.Point(249, 208)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(64, 55)
        Me.BtnClear.TabIndex = 22
        Me.BtnClear.TabStop = False
        Me.BtnClear.Text = "Clear"
        Me.BtnClear.UseVisualStyleBackColor = False
        '
        'BtnEnter
        '
        Me.BtnEnter.BackColor = System.Drawing.Color.White
        Me.BtnEnter.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnEnter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnEnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEnter.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnEnter.ForeColor = System.Drawing.Color.DimGray
        Me.BtnEnter.Location = New System.Drawing.Point(39, 208)
        Me.BtnEnter.Name = "BtnEnter"
        Me.BtnEnter.Size = New System.Drawing.Size(204, 55)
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
        Me.Btnback.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btnback.ForeColor = System.Drawing.Color.DimGray
        Me.Btnback.Location = New System.Drawing.Point(249, 147)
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
        Me.BtnDot.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnDot.ForeColor = System.Drawing.Color.DimGray
        Me.BtnDot.Location = New System.Drawing.Point(179, 147)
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
        Me.Btn0.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn0.ForeColor = System.Drawing.Color.DimGray
        Me.Btn0.Location = New System.Drawing.Point(109, 147)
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
        Me.Btn1.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn1.ForeColor = System.Drawing.Color.DimGray
        Me.Btn1.Location = New System.Drawing.Point(39, 147)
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
        Me.Btn5.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn5.ForeColor = System.Drawing.Color.DimGray
        Me.Btn5.Location = New System.Drawing.Point(249, 86)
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
        Me.Btn4.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn4.ForeColor = System.Drawing.Color.DimGray
        Me.Btn4.Location = New System.Drawing.Point(179, 86)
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
        Me.Btn3.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn3.ForeColor = System.Drawing.Color.DimGray
        Me.Btn3.Location = New System.Drawing.Point(109, 86)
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
        Me.Btn2.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn2.ForeColor = System.Drawing.Color.DimGray
        Me.Btn2.Location = New System.Drawing.Point(39, 86)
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
        Me.Btn6.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn6.ForeColor = System.Drawing.Color.DimGray
        Me.Btn6.Location = New System.Drawing.Point(249, 25)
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
        Me.Btn7.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn7.ForeColor = System.Drawing.Color.DimGray
        Me.Btn7.Location = New System.Drawing.Point(179, 25)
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
        Me.Btn8.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn8.ForeColor = System.Drawing.Color.DimGray
        Me.Btn8.Location = New System.Drawing.Point(109, 25)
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
        Me.Btn9.Font = New System.Drawing.Font("AngsanaUPC", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn9.ForeColor = System.Drawing.Color.DimGray
        Me.Btn9.Location = New System.Drawing.Point(39, 25)
        Me.Btn9.Name = "Btn9"
        Me.Btn9.Size = New System.Drawing.Size(64, 55)
        Me.Btn9.TabIndex = 9
        Me.Btn9.TabStop = False
        Me.Btn9.Text = "9"
        Me.Btn9.UseVisualStyleBackColor = False
        '
        'BtnCloseSale
        '
        Me.BtnCloseSale.FlatAppearance.BorderColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnCloseSale.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnCloseSale.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCloseSale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseSale.Font = New System.Drawing.Font("AngsanaUPC", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnCloseSale.Image = CType(resources.GetObject("BtnCloseSale.Image"), System.Drawing.Image)
        Me.BtnCloseSale.Location = New System.Drawing.Point(10, 494)
        Me.BtnCloseSale.Name = "BtnCloseSale"
        Me.BtnCloseSale.Size = New System.Drawing.Size(353, 54)
        Me.BtnCloseSale.TabIndex = 41
        Me.BtnCloseSale.TabStop = False
        Me.BtnCloseSale.Text = "ปิดการขาย (F2)"
        Me.BtnCloseSale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCloseSale.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCloseSale.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.TxtRecevie)
        Me.Panel3.Controls.Add(Me.TxtTotalall)
        Me.Panel3.Controls.Add(Me.TxtChange)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Location = New System.Drawing.Point(10, 54)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(354, 154)
        Me.Panel3.TabIndex = 49
        '
        'TxtRecevie
        '
        Me.TxtRecevie.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.TxtRecevie.BackColor = System.Drawing.Color.Black
        Me.TxtRecevie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtRecevie.Font = New System.Drawing.Font("AngsanaUPC", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TxtRecevie.ForeColor = System.Drawing.Color.Yellow
        Me.TxtRecevie.Location = New System.Drawing.Point(111, 55)
        Me.TxtRecevie.Name = "TxtRecevie"
        Me.TxtRecevie.Size = New System.Drawing.Size(231, 50)
        Me.TxtRecevie.TabIndex = 52
        Me.TxtRecevie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotalall
        '
        Me.TxtTotalall.BackColor = System.Drawing.Color.Black
        Me.TxtTotalall.Font = New System.Drawing.Font("AngsanaUPC", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TxtTotalall.ForeColor = System.Drawing.Color.White
        Me.TxtTotalall.Location = New System.Drawing.Point(111, 0)
        Me.TxtTotalall.Name = "TxtTotalall"
        Me.TxtTotalall.Size = New System.Drawing.Size(243, 50)
        Me.TxtTotalall.TabIndex = 51
        Me.TxtTotalall.Text = "0.00"
        Me.TxtTotalall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtChange
        '
        Me.TxtChange.BackColor = System.Drawing.Color.Black
        Me.TxtChange.Font = New System.Drawing.Font("AngsanaUPC", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TxtChange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtChange.Location = New System.Drawing.Point(111, 107)
        Me.TxtChange.Name = "TxtChange"
        Me.TxtChange.Size = New System.Drawing.Size(243, 50)
        Me.TxtChange.TabIndex = 50
        Me.TxtChange.Text = "0"
        Me.TxtChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("AngsanaUPC", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(1, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 43)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "ทอนเงิน :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("AngsanaUPC", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(2, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 43)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "รับเงิน :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("AngsanaUPC", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 46)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "รวมเงิน :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_Recevie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 26.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 575)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.BtnCloseSale)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("AngsanaUPC", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = "Frm_Recevie"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recevie"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnEnter As System.Windows.Forms.Button
    Friend WithEvents Btnback As System.Windows.Forms.Button
    Friend WithEvents BtnDot As System.Windows.Forms.Button
    Friend WithEvents Btn0 As System.Windows.Forms.Button
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents Btn5 As System.Windows.Forms.Button
    Friend WithEvents Btn4 As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Btn6 As System.Windows.Forms.Button
    Friend WithEvents Btn7 As System.Windows.Forms.Button
    Friend WithEvents Btn8 As System.Windows.Forms.Button
    Friend WithEvents Btn9 As System.Windows.Forms.Button
    Friend WithEvents BtnCloseSale As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TxtTotalall As System.Windows.Forms.Label
    Friend WithEvents TxtChange As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtRecevie As System.Windows.Forms.TextBox
    Friend WithEvents PrintBillSlip8 As System.Drawing.Printing.PrintDocument
    Friend WithEvents LbFont As System.Windows.Forms.Label
    Friend WithEvents LbFontBold As System.Windows.Forms.Label
    Friend WithEvents LbFontBig As System.Windows.Forms.Label
    Friend WithEvents PrintBillSlip5 As System.Drawing.Printing.PrintDocument
End Class
