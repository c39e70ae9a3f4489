<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_calcreduce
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_calcreduce))
        Me.Calc = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator()
        Me.BtnReducepercent = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnReducemoney = New System.Windows.Forms.Button()
        CType(Me.Calc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Calc
        '
        Me.Calc.Location = New System.Drawing.Point(12, 12)
        Me.Calc.Name = "Calc"
        Me.Calc.Size = New System.Drawing.Size(314, 279)
        Me.Calc.TabIndex = 282
        Me.Calc.Text = "0."
        '
        'BtnReducepercent
        '
        Me.BtnReducepercent.Font = New System.Drawing.Font("AngsanaUPC", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnReducepercent.ForeColor = System.Drawing.Color.Black
        Me.BtnReducepercent.Image = CType(resources.GetObject("BtnReducepercent.Image"), System.Drawing.Image)
        Me.BtnReducepercent.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnReducepercent.Location = New System.Drawing.Point(11, 297)
        Me.BtnReducepercent.Name = "BtnReducepercent"
        Me.BtnReducepercent.Size = New System.Drawing.Size(101, 61)
        Me.BtnReducepercent.TabIndex = 281
        Me.BtnReducepercent.Text = "ส่วนลด %"
        Me.BtnReducepercent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnReducepercent.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Font = New System.Drawing.Font("AngsanaUPC", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExit.Location = New System.Drawing.Point(224, 297)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(101, 61)
        Me.BtnExit.TabIndex = 284
        Me.BtnExit.Text = "ยกเลิก"
        Me.BtnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnReducemoney
        '
        Me.BtnReducemoney.Font = New System.Drawing.Font("AngsanaUPC", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnReducemoney.ForeColor = System.Drawing.Color.Black
        Me.BtnReducemoney.Image = CType(resources.GetObject("BtnReducemoney.Image"), System.Drawing.Image)
        Me.BtnReducemoney.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnReducemoney.Location = New System.Drawing.Point(117, 297)
        Me.BtnReducemoney.Name = "BtnReducemoney"
        Me.BtnReducemoney.Size = New System.Drawing.Size(101, 61)
        Me.BtnReducemoney.TabIndex = 283
        Me.BtnReducemoney.Text = "ลดเป็นจน.เงิน"
        Me.BtnReducemoney.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnReducemoney.UseVisualStyleBackColor = True
        '
        'Frm_calcreduce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 26.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 370)
        Me.Controls.Add(Me.Calc)
        Me.Controls.Add(Me.BtnReducepercent)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnReducemoney)
        Me.Font = New System.Drawing.Font("AngsanaUPC", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = "Frm_calcreduce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculate All Discounts"
        CType(Me.Calc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnReducepercent As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnReducemoney As System.Windows.Forms.Button
    Private WithEvents Calc As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator
End Class
