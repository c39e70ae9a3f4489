<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Search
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtSeek = New System.Windows.Forms.TextBox()
        Me.GridStcode = New System.Windows.Forms.DataGridView()
        CType(Me.GridStcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "ค้นหา รหัส/ชื่อสินค้า"
        '
        'TxtSeek
        '
        Me.TxtSeek.Location = New System.Drawing.Point(130, 12)
        Me.TxtSeek.Name = "TxtSeek"
        Me.TxtSeek.Size = New System.Drawing.Size(300, 20)
        Me.TxtSeek.TabIndex = 0
        '
        'GridStcode
        '
        Me.GridStcode.AllowUserToAddRows = False
        Me.GridStcode.AllowUserToDeleteRows = False
        Me.GridStcode.Location = New System.Drawing.Point(12, 40)
        Me.GridStcode.MultiSelect = False
        Me.GridStcode.Name = "GridStcode"
        Me.GridStcode.ReadOnly = True
        Me.GridStcode.RowHeadersVisible = False
        Me.GridStcode.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridStcode.Size = New System.Drawing.Size(560, 320)
        Me.GridStcode.TabIndex = 1
        '
        'Frm_Search
        '
        Me.ClientSize = New System.Drawing.Size(584, 372)
        Me.Controls.Add(Me.GridStcode)
        Me.Controls.Add(Me.TxtSeek)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Search"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ค้นหาสินค้า"
        CType(Me.GridStcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtSeek As System.Windows.Forms.TextBox
    Friend WithEvents GridStcode As System.Windows.Forms.DataGridView
End Class
