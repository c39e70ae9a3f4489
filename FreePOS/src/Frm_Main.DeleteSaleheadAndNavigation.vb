' Deletes the sale document whose number is shown in LbDocno and returns each of its sold
' quantities to the stock table, all inside one transaction; it also handles the grid navigation,
' entry-clearing, exit and F2 shortcut buttons. The delete path shares the form-level myConn,
' myCmd, mySqldr and myTr objects across every query, so each reader is closed before the same
' command runs again. Before each command, SqlParam writes the placeholders into the SQL and
' SetSqlParameters rebuilds the matching parameter list.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Stimulsoft.Report
Imports System.Environment

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stock is restored before the header and detail rows are deleted, so the sale's item lines
    ''' must still be readable from View_sale at that point.
    ''' </summary>
    Private Sub DeleteSalehead()
        If Trim(LbDocno.Text).Length = 0 Then
            MessageBox.Show(mWarningMsg1, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' For database type 0, fresh OleDb objects are created here; for any other type the
        ' existing connection and command are reused.
        If myDatabasetype = 0 Then
            myConn = New OleDbConnection
            myCmd = New OleDbCommand
        End If

        Dim mSql As String = ""

        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            mSql = "Select * From  Salehead Where Docno=" & SqlParam(0) & " "

            SetSqlParameters(LbDocno.Text)

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Connection = myConn
                mySqldr = .ExecuteReader
            End With

            ' HasRows is checked after Read, so an unknown document number shows the not-found
            ' message and returns before any transaction is opened.
            mySqldr.Read()

            If mySqldr.HasRows = False Then
                MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                mySqldr.Close()
                myConn.Close()
                Return
            End If

            mySqldr.Close()

            myTr = myConn.BeginTransaction(IsolationLevel.ReadCommitted)

            Dim mOldQuan As Decimal
            Dim mStcode(), mQuan() As String
            Dim mCount As Integer = 0
            Dim I As Integer

            mSql = "Select Count(*) As mCount From View_sale "
            mSql = mSql & " Where Docno=" & SqlParam(0) & " "

            SetSqlParameters(LbDocno.Text)

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Connection = myConn
                .Transaction = myTr
                mySqldr = .ExecuteReader
            End With

            mySqldr.Read()

            If mySqldr.HasRows = True Then
                If Not IsDBNull(mySqldr.Item("mCount")) Then mCount = mySqldr.Item("mCount")
            End If
            mySqldr.Close()

            ' ReDim takes an upper bound, so a count of 3 gives slots 0 to 3; mRowCount below
            ' tracks how many slots were actually filled.
            ReDim mStcode(mCount)
            ReDim mQuan(mCount)

            mSql = "Select * From View_sale "
            mSql = mSql & " Where Docno=" & SqlParam(0) & " "

            SetSqlParameters(LbDocno.Text)

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Connection = myConn
                .Transaction = myTr
                mySqldr = .ExecuteReader

            End With

            Dim mRowCount As Integer = 0
            While mySqldr.Read()
                mStcode(mRowCount) = mySqldr.Item("Stcode")
                mQuan(mRowCount) = mySqldr.Item("Quan")
                mRowCount = mRowCount + 1
            End While

            mySqldr.Close()


            ' Each item line adds its sold quantity back to stock. For example, a stock quan of 10
            ' and a sale line of 3 are written back as 13.
            For I = 0 To mRowCount - 1 Step 1
                mOldQuan = 0
                mSql = "Select * From Stcode Where Stcode=" & SqlParam(0)

                SetSqlParameters(mStcode(I))

                ' Transaction is not reassigned here, but this is the same command object, so it
                ' keeps myTr from the earlier steps.
                With myCmd
                    .CommandType = CommandType.Text
                    .CommandText = mSql
                    .Connection = myConn
                    mySqldr = .ExecuteReader
                End With

                mySqldr.Read()

                If mySqldr.HasRows = True Then
                    mOldQuan = mySqldr.Item("Quan")
                End If

                mySqldr.Close()

                ' A missing stock row leaves mOldQuan at 0, so the update then writes just the
                ' sale line's quantity.
                mOldQuan = mOldQuan + CDec(mQuan(I))

                mSql = "Update Stcode Set quan=" & SqlParam(0) & " Where Stcode=" & SqlParam(1) & " "

                SetSqlParameters(mOldQuan, mStcode(I))

                With myCmd
                    .CommandType = CommandType.Text
                    .CommandText = mSql
                    .Connection = myConn
                    .Transaction = myTr
                    .ExecuteNonQuery()
                End With

            Next

            mSql = "Delete From Salehead "
            mSql = mSql & "Where Docno=" & SqlParam(0) & " "

            SetSqlParameters(LbDocno.Text)

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Connection = myConn
                .Transaction = myTr
                .ExecuteNonQuery()
            End With

            mSql = "Delete From Saledetail "
            mSql = mSql & "Where Docno=" & SqlParam(0) & " "

            SetSqlParameters(LbDocno.Text)

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Connection = myConn
                .Transaction = myTr
                .ExecuteNonQuery()
            End With

            ' Nothing is committed until the header delete, the detail delete and every stock
            ' update have all succeeded.
            myTr.Commit()

            myConn.Close()


        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' A rollback failure is swallowed, for example when the error came before
            ' BeginTransaction, so that only the original error message is shown.
            Try
                myTr.Rollback()
            Catch

            End Try

        Finally
            ' Runs on every path, including the not-found return, so the form always goes back to
            ' Add mode with its connection closed.
            Text = SetMode(mFormtext, "Add")
            myConn.Close()
        End Try

    End Sub

    Private Function SqlParam(ByVal index As Integer) As String
        If myDatabasetype = 0 Then Return "?"
        Return "@p" & index
    End Function

    Private Sub SetSqlParameters(ByVal ParamArray values() As Object)
        myCmd.Parameters.Clear()
        For n As Integer = 0 To values.Length - 1
            Dim p As IDbDataParameter = myCmd.CreateParameter()
            p.ParameterName = "@p" & n
            p.Value = values(n)
            myCmd.Parameters.Add(p)
        Next
    End Sub

    ''' <summary>
    ''' With an empty grid, focus goes to the entry box. On the first row (handle 0), nothing
    ''' changes.
    ''' </summary>
    Private Sub BtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.Click
        If GridView.RowCount = 0 Then
            TxtAdd.Focus()
        Else

            Dim gridCurrentRowHandle As Int32 = GridView.FocusedRowHandle
            If gridCurrentRowHandle = 0 Then

            Else
                GridView.FocusedRowHandle = gridCurrentRowHandle - 1
            End If

        End If
    End Sub

    Private Sub BtnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDown.Click
        If GridView.RowCount = 0 Then
            TxtAdd.Focus()
        Else

            Dim gridCurrentRowHandle As Int32 = GridView.FocusedRowHandle
            ' Moves focus down one row while the focused handle does not exceed RowCount.
            If GridView.RowCount >= gridCurrentRowHandle Then
                GridView.FocusedRowHandle = gridCurrentRowHandle + 1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Clears the entry box and returns focus to it; the grid and the database are left untouched.
    ''' </summary>
    Private Sub BtnDelate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelate.Click
        TxtAdd.Text = ""
        TxtAdd.Focus()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub Frm_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 starts the payment step through ReceiveMoney.
        If e.KeyCode = Keys.F2 Then
            ReceiveMoney()
        End If
    End Sub


End Class
