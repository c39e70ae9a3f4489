''' <summary>
''' The product picker. It lists the Stcode products whose code or name holds the typed text; a
''' pick (Enter or a double click) puts the code into myFormParameterStrA and closes. Closed without
''' a pick, myFormParameterStrA is "".
''' </summary>
Public Class Frm_Search
    Private mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "

    Private Sub Frm_Search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myFormParameterStrA = ""
        SeekData()
    End Sub

    Private Sub TxtSeek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSeek.TextChanged
        ' Every keystroke runs a new query on a new connection and dataset. An empty box gives the
        ' pattern "%%", which lists every row.
        SeekData()
    End Sub

    Private Sub SeekData()
        Dim mConn As New OleDbConnection
        Dim mDataSet As New DataSet
        Try
            mConn.ConnectionString = myStrConn
            mConn.Open()
            Dim mCmd As New OleDbCommand("Select Stcode, Stdes, Usecount, Price, Quan From Stcode Where Stcode Like ? Or Stdes Like ? Order By Stcode", mConn)
            ' OleDb binds ? markers by position, not by name, so these two values must stay in the
            ' order of the Like clauses. A typed % or _ still acts as a wildcard.
            mCmd.Parameters.AddWithValue("@Stcode", "%" & TxtSeek.Text & "%")
            mCmd.Parameters.AddWithValue("@Stdes", "%" & TxtSeek.Text & "%")
            Dim mAdapter As New OleDbDataAdapter
            mAdapter.SelectCommand = mCmd
            mAdapter.Fill(mDataSet, "Stcode")
            GridStcode.DataSource = mDataSet.Tables("Stcode")
        Catch ex As Exception
            ' After a failed query the grid keeps its previous result.
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            mConn.Close()
        End Try
    End Sub

    Private Sub PickStcode()
        ' With an empty grid there is no current row, so Enter does nothing and the form stays
        ' open.
        If GridStcode.CurrentRow Is Nothing Then Exit Sub
        myFormParameterStrA = Convert.ToString(GridStcode.CurrentRow.Cells("Stcode").Value)
        Me.Close()
    End Sub

    Private Sub GridStcode_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridStcode.CellDoubleClick
        ' Row index -1 is the column header, so a double click there picks nothing.
        If e.RowIndex >= 0 Then PickStcode()
    End Sub

    Private Sub Frm_Search_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            PickStcode()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
