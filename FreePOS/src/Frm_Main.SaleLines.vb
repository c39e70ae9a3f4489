' Handles the sale lines on the main form. SetTemp binds the grid to the Saledetail table. Each
' entry path sends a code to ShowStcode, which looks it up in Stcode. It then either raises the
' quantity of a matching grid row or adds a new row, recalculating amounts and tax. When the code
' was found (mChkstcode "Y"), the caller starts a document if LbDocno shows "-" (Rundoc,
' AddDatahead) or edits the head otherwise, then saves the detail. The shared flag mChkLoop makes
' CalcAmount return at once while it is False, and CalcAmount clears it itself while writing
' cells.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds the grid to Saledetail rows whose Stcode is the literal 'BLANK', which gives the grid
    ''' that table's columns to fill as items are added.
    ''' </summary>
    Private Sub SetTemp()
        ' Cleared so CalcAmount does nothing while the grid is rebound; the Finally block sets it
        ' back to True even when loading fails.
        mChkLoop = False
        Dim ds As DataSet
        Dim Sql As String


        ' Only database type 0 gets a fresh OleDb connection and adapter; other types reuse
        ' whatever myConn and myAdapter already hold.
        If myDatabasetype = 0 Then
            myConn = New OleDbConnection
        End If

        Sql = ""
        Sql = "Select * From Saledetail where Stcode='BLANK' "

        Try

            With myConn
                ' An open OleDbConnection rejects a new ConnectionString, so it is closed before
                ' the string is reassigned.
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            If myDatabasetype = 0 Then
                myAdapter = New OleDbDataAdapter
                myAdapter.SelectCommand = New OleDbCommand(Sql, myConn)
            End If


            ds = New DataSet

            myAdapter.Fill(ds, "Saledetail")

            GridControl.DataSource = ds.Tables("Saledetail")

            'set focus row ใน grid
            GridView.MoveFirst()

            myConn.Close()

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            mChkLoop = True
            myConn.Close()
        End Try

    End Sub
    Private Sub ButtonitemAdddata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Adddata.Click
        ' Opens a new non-modal Frm_Datalogin only when CheckForm returns False for that form
        ' name.
        If CheckForm("Frm_Datalogin") = False Then
            Dim myChildForm As New Frm_Datalogin
            myChildForm.Show()

        End If
    End Sub

    Private Sub ButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSearch.Click
        Dim myChildForm As New Frm_Search
        Dim QuanStock As Decimal
        ' Frm_Search is modal and returns the chosen code in myFormParameterStrA; an empty value
        ' leaves the sale untouched.
        myChildForm.ShowDialog(Me)
        If myFormParameterStrA = "" Then
            TxtAdd.Focus()
            Exit Sub
        End If
        ' A search adds one unit, and ShowArcode receives the same code after the line is added.
        QuanStock = 1
        ShowStcode(myFormParameterStrA, QuanStock)
        ShowArcode(myFormParameterStrA)


        'check date from  system
        DateTime()

        ' mChkstcode is set by ShowStcode; an unknown code ("N") skips creating or saving the
        ' document.
        If mChkstcode = "Y" Then
            If LbDocno.Text = "-" Then
                Rundoc()
                AddDatahead()
            Else
                EditDatahead()
            End If
            AddSaledetail()
        End If

        TxtAdd.Focus()

    End Sub

    Private Sub BtnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnter.Click
        Dim QuanStock As Decimal

        If TxtAdd.Text = "" Then
            MessageBox.Show("กรุณาป้อนข้อมูลโปรดตรวจสอบ !", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtAdd.Focus()
            Exit Sub
        End If

        QuanStock = 1
        ShowStcode(TxtAdd.Text, QuanStock)
        TxtAdd.Text = ""

        'check date from  system
        DateTime()
        If mChkstcode = "Y" Then
            If LbDocno.Text = "-" Then
                Rundoc()
                AddDatahead()
            Else
                EditDatahead()
            End If
            AddSaledetail()
        End If

        TxtAdd.Focus()

    End Sub

    ''' <summary>
    ''' F2 and Enter/Tab are tested separately: F2 starts ReceiveMoney, while Enter or Tab adds one
    ''' unit of the typed code.
    ''' </summary>
    Private Sub TxtAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAdd.KeyDown
        Dim QuanStock As Decimal
        If e.KeyCode = Keys.F2 Then
            ReceiveMoney()
        End If
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            QuanStock = 1
            ShowStcode(TxtAdd.Text, QuanStock)
            TxtAdd.Text = ""
            'check date from  system
            DateTime()

            If mChkstcode = "Y" Then
                If LbDocno.Text = "-" Then
                    Rundoc()
                    AddDatahead()
                Else
                    EditDatahead()
                End If
                AddSaledetail()
            End If
        End If
        TxtAdd.Focus()
    End Sub
    ''' <summary>
    ''' Looks up SeekCode in Stcode. When found, every grid row is focused and recalculated, and
    ''' rows with the same code get mQuanstock added; if none matched, a new row is built from the
    ''' stock record. An empty code returns before any state changes.
    ''' </summary>
    Private Sub ShowStcode(ByVal SeekCode As String, ByVal mQuanstock As Decimal)
        '//* Check Code In Stcode
        If SeekCode.Length = 0 Then Exit Sub

        Dim myX As Integer
        Dim sql As String
        Dim mFound As String
        Dim mQuantity As Decimal

        mChkLoop = False

        myX = 0

        '1. Connect Database
        If myDatabasetype = 0 Then
            myConn = New OleDbConnection
            myCmd = New OleDbCommand
        End If

        '2. Sql 
        sql = ""
        Try
            'เปิด database
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            sql = "select * from Stcode where Stcode=? "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = sql
                .Connection = myConn
                .Parameters.Clear()
                .Parameters.AddWithValue("Stcode", SeekCode)
                mySqldr = .ExecuteReader
            End With

            ' Only the first matching stock record is read; HasRows then decides between adding
            ' the line and marking the code unknown.
            mySqldr.Read()
            If mySqldr.HasRows = True Then
                mFound = "N"
                mChkstcode = "Y"

                ' Example: a row holding Stcode A with Quan 2, scanned again with mQuanstock 1,
                ' becomes Quan 3. Every row with that code is increased, not just the first.
                For myX = 0 To GridView.RowCount - 1
                    mQuantity = 0
                    mQuantity = GridView.GetRowCellValue(myX, GridView.Columns("Quan"))
                    If GridView.GetRowCellValue(myX, GridView.Columns("Stcode")) = SeekCode Then
                        GridView.SetRowCellValue(myX, GridView.Columns("Quan"), mQuantity + mQuanstock)
                        mFound = "Y"
                    End If
                    ' CalcAmount works only on the focused row, so each row is focused before it
                    ' is recalculated.
                    GridView.FocusedRowHandle = myX
                    mChkLoop = True
                    CalcAmount()
                Next

                ' "Y" once an existing row matched.
                If mFound = "N" Then
                    ' The new row takes its code, description, count, price and cost from the
                    ' stock record. Discounts, Amount and Sumcost start at zero until CalcAmount
                    ' fills them.
                    GridView.AddNewRow()

                    'Focus เพื่อทำการบันทึกลง Datasourece และ Dataview
                    GridView.SetFocusedRowCellValue(GridView.Columns("Stcode"), mySqldr.Item("Stcode"))
                    GridView.SetFocusedRowCellValue(GridView.Columns("Stdes"), mySqldr.Item("Stdes"))
                    GridView.SetFocusedRowCellValue(GridView.Columns("Usecount"), mySqldr.Item("Usecount"))
                    GridView.SetFocusedRowCellValue(GridView.Columns("Quan"), mQuanstock)
                    GridView.SetFocusedRowCellValue(GridView.Columns("Price"), mySqldr.Item("Price"))
                    GridView.SetFocusedRowCellValue(GridView.Columns("Cost"), mySqldr.Item("Cost"))
                    GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitemmoney"), 0.0)
                    GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitempercent"), 0.0)
                    GridView.SetFocusedRowCellValue(GridView.Columns("Amount"), 0.0)
                    GridView.SetFocusedRowCellValue(GridView.Columns("Sumcost"), 0.0)

                    '//* Add New ยอดว่างให้อัตโนมัติ

                    GridView.AddNewRow()

                    '//* Delete Row ที่ว่าง
                    '//* Focus เพราะมี bug หากไม่ focus จะลบ Datasource ผิด
                    GridView.DeleteRow(GridView.FocusedRowHandle)

                    ' CalcAmount runs on whichever row is focused after the blank row is deleted.
                    mChkLoop = True
                    CalcAmount()
                End If
                mySqldr.Close()
                'คำณวนภาษี
                CalcTax()
            Else
                ' mChkstcode is "N" for a code not in Stcode, and the calling handler then skips
                ' all saving.
                mChkstcode = "N"
            End If

            mySqldr.Close()

            mChkLoop = True

            ' KeyPreview is switched off after each successful lookup.
            Me.KeyPreview = False

            myConn.Close()

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Requires an open document and non-blank input. The typed text becomes the focused row's
    ''' Quan, then the row, tax, detail and head are recomputed and saved in that order.
    ''' </summary>
    Private Sub BtnQuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuan.Click
        If LbDocno.Text = "-" Then
            TxtAdd.Focus()
            Exit Sub
        End If
        If Trim(TxtAdd.Text).Length = 0 Then
            TxtAdd.Focus()
            Exit Sub
        End If

        GridView.SetFocusedRowCellValue(GridView.Columns("Quan"), TxtAdd.Text)
        TxtAdd.Text = ""
        CalcAmount()
        CalcTax()
        AddSaledetail()
        EditDatahead()
        TxtAdd.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as the quantity button, but the typed text replaces the focused row's Price.
    ''' </summary>
    Private Sub BtnAddprice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddprice.Click
        If LbDocno.Text = "-" Then
            TxtAdd.Focus()
            Exit Sub
        End If
        If Trim(TxtAdd.Text).Length = 0 Then
            TxtAdd.Focus()
            Exit Sub
        End If

        GridView.SetFocusedRowCellValue(GridView.Columns("Price"), TxtAdd.Text)
        TxtAdd.Text = ""
        CalcAmount()
        CalcTax()
        AddSaledetail()
        EditDatahead()
        TxtAdd.Focus()

    End Sub

    ''' <summary>
    ''' Bill-level discount. Frm_calcreduce returns a percent in myFormParameterStrD or an amount in
    ''' myFormParameterStrB. A positive percent goes to LbReducepercent; otherwise the amount goes
    ''' to LbReduceitemmoney. The label is set before CalcTax runs.
    ''' </summary>
    Private Sub BtnReduce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReduce.Click
        If LbDocno.Text = "-" Then
            TxtAdd.Focus()
            Exit Sub
        End If
        Dim Calcreduce As New Frm_calcreduce
        Calcreduce.ShowDialog(Me)

        If myFormParameterStrD = "" Then
            TxtAdd.Focus()
            Exit Sub
        End If

        ' The string is compared with 0 through Visual Basic's implicit numeric conversion, so
        ' text that cannot convert raises an exception here.
        If myFormParameterStrD > 0 Then
            LbReducepercent.Text = myFormParameterStrD
        Else
            LbReduceitemmoney.Text = myFormParameterStrB
        End If
        CalcTax()
        AddSaledetail()
        EditDatahead()
        TxtAdd.Focus()
    End Sub

    ''' <summary>
    ''' Per-line discount. Both the percent (myFormParameterStrC) and the amount
    ''' (myFormParameterStrB) go into Lbreducepercentlist, and CalcReducelist tells them apart by
    ''' the sign of myFormParameterStrC.
    ''' </summary>
    Private Sub BtnReducelist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReducelist.Click

        If LbDocno.Text = "-" Then
            TxtAdd.Focus()
            Exit Sub
        End If

        Dim Calcreducelist As New Frm_calcreducelist
        Calcreducelist.ShowDialog(Me)

        If myFormParameterStrC = "" Then
            TxtAdd.Focus()
            Exit Sub
        End If

        If myFormParameterStrC > 0 Then
            Lbreducepercentlist.Text = myFormParameterStrC
        Else
            Lbreducepercentlist.Text = myFormParameterStrB
        End If

        Me.CalcReducelist()
        CalcAmount()
        CalcTax()
        AddSaledetail()
        EditDatahead()
        TxtAdd.Focus()
    End Sub

    ''' <summary>
    ''' Round-trips through a formatted string, so the result keeps at most two decimals. Example:
    ''' 1234.567 becomes "1,234.57", then 1234.57. The function has no declared return type, so it
    ''' returns Object.
    ''' </summary>
    Function ConV2Unit(ByVal mNumbercon As Decimal)
        Dim mNumberResult As Decimal = 0
        mNumberResult = Format(mNumbercon, "#,###,###,##0.##")
        Return mNumberResult
    End Function

    ''' <summary>
    ''' Acts only when myFormParameterStrE is "2". Percent example: Price 50, Quan 3 and 10 percent
    ''' give Reduceitemmoney 15 and Reduceitempercent 10. Otherwise the amount is stored with
    ''' percent 0, so CalcAmount keeps that amount.
    ''' </summary>
    Private Sub CalcReducelist()
        Dim mReduceitemmoneylist As Decimal = 0
        Dim mReduceitempercentlist As Decimal = 0
        Dim mTotal As Decimal = 0

        If myFormParameterStrE = "2" Then
            If myFormParameterStrC > 0 Then
                mTotal = (GridView.GetFocusedRowCellValue("Price") * GridView.GetFocusedRowCellValue("Quan"))
                mReduceitempercentlist = (mTotal * Lbreducepercentlist.Text / 100)
                GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitemmoney"), mReduceitempercentlist)
                GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitempercent"), myFormParameterStrC)
            Else
                mReduceitemmoneylist = Lbreducepercentlist.Text
                GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitemmoney"), mReduceitemmoneylist)
                GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitempercent"), 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the focused row. A positive percent rederives the money discount; otherwise the
    ''' stored money discount is subtracted. Example: Price 20, Quan 5, 10 percent, Cost 12 give
    ''' Reduceitemmoney 10, Amount 90 and Sumcost 60.
    ''' </summary>
    Private Sub CalcAmount()

        'gridView
        If mChkLoop = False Then
            Exit Sub
        End If

        Dim mQuantity As Decimal = 0
        Dim mCost As Decimal = 0
        Dim mReduceitemmoney As Decimal = 0
        Dim mAmount As Decimal = 0
        Dim mPrice As Decimal = 0
        Dim mTotal As Decimal = 0
        Dim mReducepercent As Decimal = GridView.GetFocusedRowCellValue("Reduceitempercent")
        Dim mRowreducemoney As Decimal = 0


        Try
            ' Cleared during the cell writes so any nested call returns early. Both the success
            ' path and the Catch path set it back to True.
            mChkLoop = False

            mQuantity = GridView.GetFocusedRowCellValue("Quan")
            mPrice = GridView.GetFocusedRowCellValue("Price")
            mCost = GridView.GetFocusedRowCellValue("Cost")
            mTotal = mPrice * mQuantity
            If mReducepercent > 0 Then
                mReduceitemmoney = ((mTotal * mReducepercent) / 100)
                mAmount = mTotal - mReduceitemmoney
                GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitemmoney"), mReduceitemmoney)
            Else
                mRowreducemoney = GridView.GetFocusedRowCellValue("Reduceitemmoney")
                mAmount = mTotal - mRowreducemoney
                GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitemmoney"), mRowreducemoney)
            End If

            GridView.SetFocusedRowCellValue(GridView.Columns("Amount"), mAmount)
            GridView.SetFocusedRowCellValue(GridView.Columns("Sumcost"), mQuantity * mCost)
            mChkLoop = True
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            mChkLoop = True
        End Try
    End Sub


End Class
