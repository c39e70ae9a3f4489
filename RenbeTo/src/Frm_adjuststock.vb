' Lets the user load a range of stock codes from the Stcode table into a grid, shift the Price,
' Cost and Quan of the loaded rows by a fixed amount, and write those three columns back by code.
' Each database routine opens the shared myConn from myStrConn, runs its query and closes it
' again, so no connection stays open between calls. SetTemp binds the grid first so its columns
' exist. SeekData or the row lookup then fill it, and the adjust buttons change values only in the
' grid; nothing reaches the database until EditData runs. PrintData feeds the same table, filtered
' by the code range, to a Stimulsoft report for viewing or design.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Public Class Frm_adjuststock
    ''' <summary>
    ''' Prefix put in front of the exception message in every error box this form shows from a Catch
    ''' block.
    ''' </summary>
    Dim mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    Private Sub Frm_adjuststock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call ClearText()
    End Sub

    Private Sub ToolStripClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripClear.Click
        Call ClearText()
    End Sub
    ''' <summary>
    ''' Resets the range codes and the three adjustment amounts to zero, rebinds the grid through
    ''' SetTemp and returns focus to the begin code; it runs on load, from the toolbar and on F4.
    ''' </summary>
    Private Sub ClearText()
        TxtBegincode.Text = ""
        TxtEndcode.Text = ""
        TxtCost.Value = 0.0
        TxtPrice.Value = 0.0
        TxtQuan.Value = 0.0
        SetTemp()
        TxtBegincode.Focus()
    End Sub

    Private Sub BtnSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeek.Click
        Call SeekData()
    End Sub
    ''' <summary>
    ''' Binds the grid to rows whose code equals one fixed literal. The result carries the full
    ''' column set of Stcode, so grid columns such as Price and Cost exist before any search, while
    ''' only rows with that literal code appear.
    ''' </summary>
    Private Sub SetTemp()
        myConn = New OleDbConnection
        myCmd = New OleDbCommand
        Dim myDataSet As DataSet
        Dim mySql As String = ""
        mySql = "Select * From Stcode "
        mySql += "Where Stcode = 'BLANKDATA' "
        Try
            With myConn
                ' An OleDbConnection's connection string can only be changed while it is closed,
                ' hence the close before assigning it.
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            myAdapter = New OleDbDataAdapter
            myAdapter.SelectCommand = New OleDbCommand(mySql, myConn)
            myDataSet = New DataSet
            myAdapter.Fill(myDataSet, "Stcode")
            GridControl.DataSource = myDataSet.Tables("Stcode")
            myConn.close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", _
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the grid from Stcode ordered by code, choosing one of three queries from which range
    ''' boxes are filled. mUseRange records whether the chosen query has placeholders, so parameters
    ''' are added only when needed.
    ''' </summary>
    Private Sub SeekData()
        myConn = New OleDbConnection
        myCmd = New OleDbCommand
        Dim myDataSet As DataSet
        Dim mySql As String = ""
        Dim mUseRange As Boolean = False
        ' Either code alone switches to range mode. A blank begin code starts from the first code,
        ' and a blank end code runs to the last one.
        If Trim(TxtBegincode.Text).Length = 0 And Trim(TxtEndcode.Text).Length = 0 Then
            mySql = "Select * From Stcode Order By Stcode"
        ElseIf Trim(TxtEndcode.Text).Length = 0 Then
            ' For example, a begin code of A100 with a blank end code gives Stcode >= 'A100' with
            ' a single parameter.
            mySql = "Select * From Stcode "
            mySql += "Where Stcode >= ? "
            mySql += "Order By Stcode"
            mUseRange = True
        Else
            mySql = "Select * From Stcode "
            mySql += "Where Stcode Between ? And ? "
            mySql += "Order By Stcode"
            mUseRange = True
        End If
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            myAdapter = New OleDbDataAdapter
            Dim mySeekCmd As New OleDbCommand(mySql, myConn)
            ' OleDb binds ? placeholders by position and ignores the names given here, so the
            ' begin code must be added before the end code. The end parameter is added only when
            ' the query has a second placeholder.
            If mUseRange Then
                mySeekCmd.Parameters.AddWithValue("@Begincode", TxtBegincode.Text)
                If Trim(TxtEndcode.Text).Length > 0 Then mySeekCmd.Parameters.AddWithValue("@Endcode", TxtEndcode.Text)
            End If
            myAdapter.SelectCommand = mySeekCmd
            myDataSet = New DataSet
            myAdapter.Fill(myDataSet, "Stcode")
            GridControl.DataSource = myDataSet.Tables("Stcode")
            myConn.close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", _
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs only while KeyPreview is true. Enter and Down move focus forward and Up moves it back
    ''' by sending Tab or Shift+Tab, each leaving at once; the function keys then map to save (F2),
    ''' clear (F4), search (F7) and close (F9).
    ''' </summary>
    Private Sub Frm_adjuststock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.SendWait("{Tab}")
            Exit Sub
        End If
        If e.KeyCode = Keys.Down Then
            SendKeys.SendWait("{Tab}")
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            SendKeys.SendWait("+{Tab}")
            Exit Sub
        End If
        If e.KeyCode = Keys.F2 Then Call EditData()
        If e.KeyCode = Keys.F4 Then Call ClearText()
        If e.KeyCode = Keys.F7 Then Call SeekData()
        If e.KeyCode = Keys.F9 Then Me.Close()

    End Sub

    ''' <summary>
    ''' Enter has already become a Tab in KeyDown; marking its character handled stops the focused
    ''' control from also acting on it.
    ''' </summary>
    Private Sub Frm_adjuststock_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If (e.KeyChar = ChrW(Keys.Enter)) Then
            e.Handled = True
        End If
    End Sub


    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Opens the code lookup modally and, once it closes, copies the code it left in
    ''' myFormParameterStrA. A blank result keeps the current begin code.
    ''' </summary>
    Private Sub BtnSeekbegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeekbegin.Click
        Dim mForm As New Frm_seekstcode
        mForm.Location = New Point(129, 60)
        mForm.ShowDialog(Me)
        If Trim(myFormParameterStrA).Length > 0 Then TxtBegincode.Text = myFormParameterStrA
    End Sub

    ''' <summary>
    ''' Same lookup as for the begin code, but the chosen code goes into the end code box.
    ''' </summary>
    Private Sub BtnSeekend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeekend.Click
        Dim mForm As New Frm_seekstcode
        mForm.Location = New Point(129, 60)
        mForm.ShowDialog(Me)
        If Trim(myFormParameterStrA).Length > 0 Then TxtEndcode.Text = myFormParameterStrA
    End Sub
    ''' <summary>
    ''' While the grid has focus, the form stops previewing keys, so Enter and the arrow keys reach
    ''' the grid for editing instead of being turned into Tab. LostFocus turns preview back on.
    ''' </summary>
    Private Sub GridView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.GotFocus
        Me.KeyPreview = False
    End Sub

    Private Sub GridView_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.LostFocus
        Me.KeyPreview = True
    End Sub
    ''' <summary>
    ''' Appends a row at the end and seeds it with an empty code, description and Usecount and zero
    ''' Price, Cost and Quan. The user can then pick a code through the row's lookup button.
    ''' </summary>
    Private Sub BtnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddItem.Click
        GridView.MoveLast()
        GridView.AddNewRow()
        GridView.SetFocusedRowCellValue(GridView.Columns("Stcode"), "")
        GridView.SetFocusedRowCellValue(GridView.Columns("Stdes"), "")
        GridView.SetFocusedRowCellValue(GridView.Columns("Usecount"), "")
        GridView.SetFocusedRowCellValue(GridView.Columns("Price"), 0.0)
        GridView.SetFocusedRowCellValue(GridView.Columns("Cost"), 0.0)
        GridView.SetFocusedRowCellValue(GridView.Columns("Quan"), 0.0)
        GridView.AddNewRow()
        GridView.DeleteRow(GridView.FocusedRowHandle)
    End Sub

    Private Sub BtnRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveItem.Click
        GridView.DeleteRow(GridView.FocusedRowHandle)
    End Sub

    ''' <summary>
    ''' The lookup button on a grid code cell fills the focused row from the chosen code via
    ''' ShowStcode; a blank choice changes nothing.
    ''' </summary>
    Private Sub RpStcode_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RpStcode.ButtonClick
        Dim mForm As New Frm_seekstcode
        mForm.Location = New Point(129, 101)
        mForm.ShowDialog(Me)
        If Trim(myFormParameterStrA).Length > 0 Then Call ShowStcode(myFormParameterStrA)
    End Sub
    ''' <summary>
    ''' Reads one Stcode row by code and copies its six columns into the focused grid row. The row
    ''' is filled before CheckDup runs, so the grid already holds the new code at that point. If
    ''' CheckDup returns true, the user is warned and the row just filled is deleted. A code with no
    ''' match leaves the row untouched.
    ''' </summary>
    Private Sub ShowStcode(ByVal SeekCode As String)
        Dim mySql As String = ""
        Dim dr As OleDbDataReader
        myConn = New OleDbConnection
        myCmd = New OleDbCommand
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            mySql = "Select * From Stcode where Stcode = ? "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mySql
                .Connection = myConn
                .Parameters.AddWithValue("@Stcode", SeekCode)
                dr = .ExecuteReader
            End With
            ' Read advances to the first match, and HasRows then tells whether the code exists at
            ' all.
            dr.Read()
            If dr.HasRows Then
                Call GridView.SetFocusedRowCellValue(GridView.Columns("Stcode"), dr("Stcode"))
                Call GridView.SetFocusedRowCellValue(GridView.Columns("Stdes"), dr("Stdes"))
                Call GridView.SetFocusedRowCellValue(GridView.Columns("Usecount"), dr("Usecount"))
                Call GridView.SetFocusedRowCellValue(GridView.Columns("Price"), dr("Price"))
                Call GridView.SetFocusedRowCellValue(GridView.Columns("Cost"), dr("Cost"))
                Call GridView.SetFocusedRowCellValue(GridView.Columns("Quan"), dr("Quan"))
                dr.Close()
                If CheckDup(SeekCode, "Stcode", GridView) = True Then
                    MessageBox.Show("รหัสสินค้าซ้ำ โปรดตรวจสอบ !", "Message", _
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GridView.DeleteRow(GridView.FocusedRowHandle)
                End If
            End If
            dr.Close()
            ' Leaves key preview off, the same state the grid focus handler sets, since focus is
            ' expected to return to the grid row.
            Me.KeyPreview = False
            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", _
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds the amount in TxtCost to the Cost of every grid row by moving the focus from the first
    ''' row to the last. For example, a row at 10.50 with 2 entered becomes 12.50, and a negative
    ''' amount lowers it. The box is reset to zero afterwards, so a second click does not apply the
    ''' same amount again; changes stay in the grid until EditData saves them.
    ''' </summary>
    Private Sub BtnCost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCost.Click
        If GridView.RowCount = 0 Then Exit Sub
        Dim mSumcost, mCost As Decimal
        mSumcost = 0.0
        mCost = 0.0
        GridView.MoveFirst()
        For mLoop As Integer = 0 To GridView.RowCount - 1
            mCost = GridView.GetFocusedRowCellValue("Cost")
            mSumcost = mCost + TxtCost.Value
            GridView.SetFocusedRowCellValue(GridView.Columns("Cost"), mSumcost)
            GridView.MoveNext()
        Next
        TxtCost.Value = 0.0
    End Sub

    ''' <summary>
    ''' Same focus-walking pass as the cost button, applied to Price. On an empty grid the loop runs
    ''' zero times.
    ''' </summary>
    Private Sub BtnPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrice.Click
        Dim mSumprice, mPrice As Decimal
        mSumprice = 0.0
        mPrice = 0.0
        GridView.MoveFirst()
        For mLoop As Integer = 0 To GridView.RowCount - 1
            mPrice = GridView.GetFocusedRowCellValue("Price")
            mSumprice = mPrice + TxtPrice.Value
            GridView.SetFocusedRowCellValue(GridView.Columns("Price"), mSumprice)
            GridView.MoveNext()
        Next
        TxtPrice.Value = 0.0
    End Sub

    ''' <summary>
    ''' Same pass for Quan: for example, 5 on hand with -2 entered gives 3.
    ''' </summary>
    Private Sub BtnQuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuan.Click
        Dim mSumqty, mQty As Decimal
        mSumqty = 0.0
        mQty = 0.0
        GridView.MoveFirst()
        For mLoop As Integer = 0 To GridView.RowCount - 1
            mQty = GridView.GetFocusedRowCellValue("Quan")
            mSumqty = mQty + TxtQuan.Value
            GridView.SetFocusedRowCellValue(GridView.Columns("Quan"), mSumqty)
            GridView.MoveNext()
        Next
        TxtQuan.Value = 0.0
    End Sub


    Private Sub ToolStripSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSave.Click
        Call EditData()
    End Sub
    ''' <summary>
    ''' After a Yes confirmation, walks every grid row through the focus and writes its Price, Cost
    ''' and Quan to the Stcode row with the same code. Rows whose code is blank, such as an added
    ''' row never filled, are skipped. Each update runs on its own, so an exception stops the loop
    ''' with earlier rows already written and later rows unchanged.
    ''' </summary>
    Private Sub EditData()
        If MessageBox.Show("ต้องการแก้ไขข้อมูลนี้หรือไม่ ? ", "Message", _
               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        myConn = New OleDbConnection
        myCmd = New OleDbCommand
        Dim mSql As String = ""
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            GridView.MoveFirst()
            For mLoop As Integer = 0 To GridView.RowCount - 1
                If Trim(GridView.GetFocusedRowCellValue("Stcode")).Length > 0 Then
                    mSql = "Update Stcode Set "
                    mSql += "Price=?, "
                    mSql += "Cost=?, "
                    mSql += "Quan=? "
                    mSql += "Where Stcode=? "

                    With myCmd
                        .CommandType = CommandType.Text
                        .CommandText = mSql
                        .Connection = myConn
                        ' The one command object is reused for each row. Without clearing, the
                        ' next row's values would be appended after the previous four, and
                        ' positional binding would pick up the old ones again.
                        .Parameters.Clear()
                        ' Added in the order of the ? marks: Price, Cost, Quan, then the code in
                        ' the Where clause.
                        .Parameters.AddWithValue("@Price", GridView.GetFocusedRowCellValue("Price"))
                        .Parameters.AddWithValue("@Cost", GridView.GetFocusedRowCellValue("Cost"))
                        .Parameters.AddWithValue("@Quan", GridView.GetFocusedRowCellValue("Quan"))
                        .Parameters.AddWithValue("@Stcode", GridView.GetFocusedRowCellValue("Stcode"))
                        .ExecuteNonQuery()
                    End With
                End If
                GridView.MoveNext()
            Next
            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", _
                         MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    Private Sub ToolStripPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPrint.Click
        Call PrintData("P")
    End Sub


    Private Sub ToolStripDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDesign.Click
        Call PrintData("D")
    End Sub
    ''' <summary>
    ''' Loads Stcode ordered by code, restricted to the code range only when both codes are given,
    ''' and hands it to Rep_stock.mrt in myReportPath. 'P' shows the report, and any other value
    ''' opens the designer. An empty result stops printing with a warning but still lets the
    ''' designer open.
    ''' </summary>
    Private Sub PrintData(ByVal mChkprintdata As String)
        myConn = New OleDbConnection
        Dim mSql As String
        Dim myDataSet As DataSet
        Dim myReport As New Stimulsoft.Report.StiReport
        Dim mRptname As String = myReportPath & "\Rep_stock.mrt"
        mSql = ""
        Try
            Cursor.Current = Cursors.WaitCursor
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            mSql = "Select  * From Stcode "
            If Trim(TxtBegincode.Text).Length > 0 And Trim(TxtEndcode.Text).Length > 0 Then
                mSql += " Where Stcode Between ? And ? "
            End If
            mSql += " Order by Stcode "
            myAdapter = New OleDbDataAdapter
            Dim myPrintCmd As New OleDbCommand(mSql, myConn)
            ' Both parameters are bound exactly when the Between clause was added, keeping the
            ' placeholder count and the parameter count equal.
            If Trim(TxtBegincode.Text).Length > 0 And Trim(TxtEndcode.Text).Length > 0 Then
                myPrintCmd.Parameters.AddWithValue("@Begincode", TxtBegincode.Text)
                myPrintCmd.Parameters.AddWithValue("@Endcode", TxtEndcode.Text)
            End If
            myAdapter.SelectCommand = myPrintCmd
            myDataSet = New DataSet
            myAdapter.Fill(myDataSet, "Stcode")
            If mChkprintdata = "P" Then 'Case print 
                If myDataSet.Tables("Stcode").Rows.Count = 0 Then
                    Cursor.Current = Cursors.Default
                    MessageBox.Show("ไม่พบข้อมูล โปรดตรวจสอบ !", "Message", _
                               MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    myConn.Close()
                    Exit Sub
                End If
            End If
            myReport.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
            myReport.Load(mRptname)
            ' Compile runs before the report items below are assigned, and those items carry the
            ' range caption, company name, phone and user name into the report.
            myReport.Compile()
            If Trim(TxtBegincode.Text).Length > 0 And Trim(TxtEndcode.Text).Length > 0 Then
                ' With both codes the caption shows the range; otherwise it is blank, matching the
                ' unfiltered query.
                myReport.Item("Showcondition") = "ตั้งแต่รหัส : " & TxtBegincode.Text & "   ถึงรหัส : " & TxtEndcode.Text
            Else
                myReport.Item("Showcondition") = ""
            End If
            myReport.Item("Companyname") = myCompanyName
            myReport.Item("Companytel") = myCompanyTel
            myReport.Item("Printname") = myUserName
            myReport.RegData(myDataSet)
            If mChkprintdata = "P" Then
                myReport.Show()
            Else
                myReport.Design()
            End If
            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", _
                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Cursor.Current = Cursors.Default
            myConn.Close()
        End Try
    End Sub
End Class
