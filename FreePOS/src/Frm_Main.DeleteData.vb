' Reverses a sale identified by the document number shown on the form. It first checks that the
' sale header exists. Inside one transaction it then adds each sold line's quantity back onto that
' item's stock quantity and deletes the sale's detail rows. The steps share the form-level
' connection and command fields, which are created anew on each call. On any error the transaction
' is rolled back, and the form title is always reset to "Add" mode.
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    Private Sub DeleteData()
        Dim mTrans As OleDb.OleDbTransaction
        Dim mRead As OleDb.OleDbDataReader
        Dim mSql As String
        Dim mCount As Integer
        Dim mOnhand As Decimal

        Dim mGroup() As String
        Dim mQGroup() As String
        Dim I As Integer
        Dim Row As Integer

        ' A blank or whitespace-only document number stops the method before any database work is
        ' done, and a warning is shown.
        If Trim(LbDocno.Text).Length = 0 Then
            MessageBox.Show(mWarningMsg1, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        myConn = New OleDb.OleDbConnection
        myCmd = New OleDb.OleDbCommand
        mSql = ""
        Try
            With myConn
                If .State = ConnectionState.Open Then
                    .Close()
                End If
                .ConnectionString = myStrConn
                .Open()
            End With
            mSql = "Select * From  Salehead Where Docno=? "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Connection = myConn
                .Parameters.Clear()
                .Parameters.AddWithValue("@Docno", LbDocno.Text)
                mRead = .ExecuteReader()
            End With
            mRead.Read()
            ' Read is called before the HasRows check, so an unknown document number shows the
            ' not-found message and closes the connection without starting a transaction.
            If mRead.HasRows = False Then
                MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                mRead.Close()
                myConn.Close()
                Exit Sub
            End If
            mRead.Close()
            ' The transaction starts only after the existence check. From this point, the stock
            ' updates and the detail delete either all commit together or all roll back together.
            mTrans = myConn.BeginTransaction(IsolationLevel.ReadCommitted)
            mOnhand = 0
            mCount = 0
            ' The count of sale lines is used to size the two arrays that hold the item codes and
            ' quantities.
            mSql = "Select Count(*) As mCount From View_sale "
            mSql = mSql & " Where Docno=? "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Connection = myConn
                .Transaction = mTrans
                .Parameters.Clear()
                .Parameters.AddWithValue("@Docno", LbDocno.Text)
                mRead = .ExecuteReader()
            End With
            mRead.Read()
            If mRead.HasRows Then
                If IsDBNull(mRead("mCount")) = False Then
                    mCount = mRead("mCount")
                End If
            End If
            mRead.Close()
            ' ReDim takes an upper bound, so a count of 3 gives slots 0 to 3, which is one spare
            ' slot.
            ReDim mQGroup(mCount)
            ReDim mGroup(mCount)

            mSql = "Select * From View_sale "
            mSql = mSql & " Where Docno=? "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Connection = myConn
                .Transaction = mTrans
                .Parameters.Clear()
                .Parameters.AddWithValue("@Docno", LbDocno.Text)
                mRead = .ExecuteReader()
            End With
            I = 0
            ' All lines are copied into the arrays and the reader is closed before any update
            ' runs. This is because the same connection serves the later stock reads and writes.
            Do Until mRead.Read = False
                mGroup(I) = mRead("Stcode")
                mQGroup(I) = mRead("Quan")
                I = I + 1
            Loop
            mRead.Close()

            For Row = 0 To I - 1
                mOnhand = 0
                mSql = "Select * From Stcode Where Stcode=?"
                With myCmd
                    .CommandType = CommandType.Text
                    .CommandText = mSql
                    .Connection = myConn
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@Stcode", mGroup(Row))
                    mRead = .ExecuteReader()
                End With
                mRead.Read()
                ' If the item code has no stock row, mOnhand stays 0, and the following update
                ' then matches no row.
                If mRead.HasRows = True Then
                    mOnhand = mRead("Quan")
                End If
                mRead.Close()
                ' Adding the sold quantity back restores the stock. For example, an on-hand
                ' quantity of 10 and a sale line of 3 write 13.
                mOnhand = mOnhand + CDec(mQGroup(Row))
                mSql = "Update Stcode Set quan=? Where Stcode=? "
                With myCmd
                    .CommandType = CommandType.Text
                    .CommandText = mSql
                    .Connection = myConn
                    .Transaction = mTrans
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@Quan", mOnhand)
                    .Parameters.AddWithValue("@Stcode", mGroup(Row))
                    .ExecuteNonQuery()
                End With
            Next

            ' Detail rows are removed only after every item's stock has been restored, and this
            ' happens within the same transaction.
            mSql = "Delete From Saledetail "
            mSql = mSql & "Where Docno=? "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Connection = myConn
                .Transaction = mTrans
                .Parameters.Clear()
                .Parameters.AddWithValue("@Docno", LbDocno.Text)
                .ExecuteNonQuery()
            End With
            mTrans.Commit()

            With myConn
                .Close()
            End With
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Try
                ' The rollback failure is ignored, which also covers an error raised before the
                ' transaction was created.
                mTrans.Rollback()
            Catch

            End Try
        Finally
            ' Finally runs on every exit, including the early Exit Sub paths, so the title is
            ' reset and the connection is closed each time.
            Me.Text = SetMode(mFormtext, "Add")
            myConn.Close()
        End Try
    End Sub

End Class
