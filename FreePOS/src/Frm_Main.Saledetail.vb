' Rewrites the lines of one sale document and keeps stock quantities in step with them, taking the
' document number from LbDocno and the new lines from GridView. AddSaledetail works through shared
' form fields (myConn, myCmd, myTr, mySqldr), so all of its database calls reuse one connection,
' one command and one transaction. It first reads the lines already stored for the document and
' adds their quantities back to stock. It then deletes those lines, inserts each non-empty grid
' row and subtracts that row's quantity from stock. Everything from the restore to the last insert
' is committed together, or rolled back on any exception.
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Can run again for a document that is already saved: the stored lines are undone against
    ''' stock before the grid is written, so stock moves only by the difference between the old and
    ''' new quantities.
    ''' </summary>
    Private Sub AddSaledetail()
        Dim mCmd As String = ""
        'ให้ทำการบันทึกไฟล์ ลงตาราง Saledetail
        Dim LineId As Integer
        Dim mSaledetail() As String
        Dim mQuantity() As String
        Dim mPrivQuan As Decimal

        ' A blank or whitespace-only document number writes nothing and only shows the warning.
        If Trim(LbDocno.Text).Length = 0 Then
            MessageBox.Show(mWarningMsg1, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Only database type 0 gets fresh OleDb objects here; any other value leaves myConn
            ' and myCmd as they already are.
            Select Case myDatabasetype
                Case 0
                    myConn = New OleDb.OleDbConnection
                    myCmd = New OleDb.OleDbCommand
            End Select

            Try

                With myConn
                    ' The connection is closed first because an OleDb connection string cannot be
                    ' changed while the connection is open.
                    If .State = ConnectionState.Open Then .Close()
                    .ConnectionString = myStrConn
                    .Open()
                End With
                ' The four steps run in one transaction, so an error part way rolls all of them back.
                myTr = myConn.BeginTransaction(IsolationLevel.ReadCommitted)

                Dim Stcode As String = ""
                Dim Quan As Decimal = 0.0
                Dim NewQuan As Decimal = 0.0
                'หาค่าจำนวนบรรทัดในบิลขาย
                LineId = 0
                ' Counts the stored lines so the arrays below can be sized before the second
                ' reader fills them.
                mCmd = "Select Count(*) As mCount From View_sale "
                mCmd = mCmd & " Where Docno=? "
                With myCmd
                    .CommandType = CommandType.Text
                    .CommandText = mCmd
                    .Parameters.Clear()
                    .Parameters.AddWithValue("?", LbDocno.Text)
                    .Connection = myConn
                    .Transaction = myTr
                    mySqldr = .ExecuteReader
                End With
                ' A Count query returns one row, so HasRows only guards the read; a null count
                ' leaves LineId at zero.
                mySqldr.Read()
                If mySqldr.HasRows = True Then
                    If Not IsDBNull(mySqldr("mCount")) Then
                        LineId = mySqldr("mCount")
                    End If
                End If
                mySqldr.Close()

                'Assign myStockqantity & mySaledetail
                ReDim mSaledetail(LineId)
                ' ReDim takes an upper bound, so a count of 3 gives four slots (0 to 3) and the
                ' loop below fills 0 to 2. With no stored lines the single slot stays empty and
                ' the restore loop runs zero times.
                ReDim mQuantity(LineId)
                mCmd = "Select * From View_sale "
                mCmd = mCmd & " Where Docno=? "
                With myCmd
                    .CommandType = CommandType.Text
                    .CommandText = mCmd
                    .Parameters.Clear()
                    .Parameters.AddWithValue("?", LbDocno.Text)
                    .Connection = myConn
                    .Transaction = myTr
                    mySqldr = .ExecuteReader
                End With
                ' LineId is reset and reused as the number of rows actually read, and that number
                ' bounds the restore loop.
                LineId = 0
                While mySqldr.Read
                    mSaledetail(LineId) = mySqldr("Stcode")
                    mQuantity(LineId) = mySqldr("Quan")
                    LineId = LineId + 1
                End While
                mySqldr.Close()

                'คืนค่า quan ของสินค้า ในตารางสต๊อกก่อน แล้วค่อย Update
                'Saved Saledetail.Quan to Stcode.Quan is old state befor update
                For intRowcureent As Integer = 0 To LineId - 1
                    ' Restore step: the stock quantity plus the stored line's quantity. For
                    ' example, stock 10 with a stored line of 3 becomes 13. An unknown Stcode
                    ' counts as stock 0, and the update then matches no row.
                    mPrivQuan = 0
                    mCmd = "Select * From Stcode Where Stcode=?"
                    With myCmd
                        .CommandType = CommandType.Text
                        .CommandText = mCmd
                        .Parameters.Clear()
                        .Parameters.AddWithValue("?", mSaledetail(intRowcureent))
                        .Connection = myConn
                        ' These SELECTs do not set Transaction themselves; they run inside myTr
                        ' because myCmd still carries the transaction assigned earlier.
                        mySqldr = .ExecuteReader
                    End With
                    mySqldr.Read()
                    If mySqldr.HasRows = True Then
                        mPrivQuan = mySqldr("Quan")
                    End If
                    mySqldr.Close()
                    mPrivQuan = mPrivQuan + CDec(mQuantity(intRowcureent))
                    mCmd = "Update Stcode Set quan=? Where Stcode=? "
                    With myCmd
                        .CommandType = CommandType.Text
                        .CommandText = mCmd
                        .Parameters.Clear()
                        .Parameters.AddWithValue("?", mPrivQuan)
                        .Parameters.AddWithValue("?", mSaledetail(intRowcureent))
                        .Connection = myConn
                        .Transaction = myTr
                        .ExecuteNonQuery()
                    End With
                Next

                'เวลา Update เครื่องจะลบ saledetail เก่าออก แล้วบันทึก new saledetail 
                'ดังนั้น ในใบ template ต้องล้าง saledetail ก่อนบันทึก
                'Clear Old Data in Saledetail ค่าที่แก้ไข
                mCmd = "Delete From Saledetail "
                ' The stored lines were already read into the arrays and restored to stock, so
                ' deleting them here does not change the restore.
                mCmd = mCmd & "Where Docno=?"
                With myCmd
                    .CommandType = CommandType.Text
                    .CommandText = mCmd
                    .Parameters.Clear()
                    .Parameters.AddWithValue("?", LbDocno.Text)
                    .Connection = myConn
                    .Transaction = myTr
                    .ExecuteNonQuery()
                End With

                'Update Saledetail Begin
                GridView.MoveFirst()
                ' The grid is walked by moving its focused row, so every cell value below comes
                ' from the row that MoveFirst or MoveNext last focused, not from intRowcureent.
                For intRowcureent As Integer = 0 To Me.GridView.RowCount - 1
                    ' Rows with an empty Stcode are skipped but still advance the loop index.
                    If Trim(GridView.GetFocusedRowCellValue("Stcode")).Length > 0 Then
                        '=============Update Saledetail=================
                        'เพื่อบันทึกบรรทัดที่ศูนย์ออกไปแต่ยังไม่ได้บันทึกลงฐานข้อมูล
                        'เมื่อลูกค้าเลือกสินค้า และ ใบเสร็จออกแล้วแต่สินค้าเกิดหมด   
                        'จะบันทึกรายการคงค้าง ของสินค้าหมดนั้นไว้จนกว่าจะได้สินค้าแล้วนำมาปิดใบขภูหลัง
                        mCmd = "insert into Saledetail ( Docno , Item,Stcode,Stdes,Usecount,Quan,Price,"
                        mCmd = mCmd & "Sumprice,Reduceitempercent,Reduceitemmoney,Amount,Cost,Sumcost)"
                        mCmd = mCmd & "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?) "
                        With myCmd
                            .CommandType = CommandType.Text
                            .CommandText = mCmd
                            .Parameters.Clear()
                            .Parameters.AddWithValue("?", LbDocno.Text)
                            ' Item is the grid position plus one, so a skipped blank row leaves a
                            ' gap: filled rows 0 and 2 are stored as items 1 and 3.
                            .Parameters.AddWithValue("?", CStr(intRowcureent + 1))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Stcode")))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Stdes")))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Usecount")))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Quan")))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Price")))
                            ' Sumprice is computed here as Quan times Price rather than read from
                            ' the grid; for example, 2 × 15.50 stores 31.00.
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Quan") * GridView.GetFocusedRowCellValue("Price")))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Reduceitempercent")))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Reduceitemmoney")))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Amount")))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Cost")))
                            .Parameters.AddWithValue("?", Convert.ToString(GridView.GetFocusedRowCellValue("Sumcost")))
                            .Connection = myConn
                            .Transaction = myTr
                            .ExecuteNonQuery()
                        End With
                        'Update Saledetail End

                        '=============Update Quantity===================
                        Stcode = GridView.GetFocusedRowCellValue("Stcode")
                        ' Deduct step. Continuing the example, 13 minus a new grid quantity of 5
                        ' leaves 8, a net change of 3 − 5 = −2. A product on two grid rows is
                        ' deducted twice, and each read sees the previous update.
                        Quan = 0
                        NewQuan = CDec(GridView.GetFocusedRowCellValue("Quan"))
                        mCmd = "Select * From Stcode Where Stcode=?"
                        With myCmd
                            .CommandType = CommandType.Text
                            .CommandText = mCmd
                            .Parameters.Clear()
                            .Parameters.AddWithValue("?", Stcode)
                            .Connection = myConn
                            mySqldr = .ExecuteReader
                        End With
                        mySqldr.Read()
                        If mySqldr.HasRows = True Then
                            Quan = mySqldr("Quan")
                        End If
                        mySqldr.Close()
                        NewQuan = Quan - NewQuan
                        mCmd = "Update Stcode Set quan=? Where Stcode=? "
                        With myCmd
                            .CommandType = CommandType.Text
                            .CommandText = mCmd
                            .Parameters.Clear()
                            .Parameters.AddWithValue("?", NewQuan)
                            .Parameters.AddWithValue("?", Stcode)
                            .Connection = myConn
                            .Transaction = myTr
                            .ExecuteNonQuery()
                        End With
                        '=================Update Quantity======================
                    End If
                    ' MoveNext runs for skipped rows too, which keeps the focused row in step with
                    ' the loop index.
                    GridView.MoveNext()
                Next
                ' Commit is reached only after every restore, the delete, and every insert and
                ' deduction have succeeded.
                myTr.Commit()
                myConn.Close()
                ''Finished Updating Saledetail completed
                GridView.MoveLast()

            Catch ex As Exception
                ' An error from Rollback itself is swallowed, so the user sees only the first
                ' message.
                MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Try
                    With myTr
                        .Rollback()
                    End With
                Catch
                End Try
            Finally
                ' Runs on success and on failure alike and returns the form caption to Add mode;
                ' calling Close on an already closed connection has no effect.
                Text = SetMode(mFormtext, "Add")
                myConn.Close()
            End Try

        End If
    End Sub


End Class
