' Keeps the sale header of the main form in step with the Salehead table. Cancelling clears the
' header labels and restores the tax mode from mySetTax, and receiving opens Frm_Recevie with the
' current total. AddDatahead inserts one Salehead row and EditDatahead updates an existing one;
' both read every value from label text and pass it as a string parameter. Both share the
' module-level myConn, myCmd, myTr and mySqldr objects, so only one database call may be running
' at a time. LbDocno must hold a non-blank number before either one is called, and EditDatahead
' changes a row only when that number already exists.
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs DeleteSalehead first and only then resets the header labels to their empty-sale
    ''' defaults.
    ''' </summary>
    Private Sub BtnCancalall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancalall.Click
        DeleteSalehead()
        '-----ล้างหัว
        LbAmount.Text = "0.00"
        LbTotalcost.Text = "0.00"
        LbReduceitemmoney.Text = "0.00"
        LbTotalall.Text = "0.00"
        LbTotaltrade.Text = "0.00"
        LbTotaltax.Text = "0.00"

        ' ReceiveMoney treats "-" as the sign that no document is open, so this reset also blocks
        ' the receive dialog until a new number is set.
        LbDocno.Text = "-"
        LbArcode.Text = "-"
        LbArname.Text = "สด"


        TxtTotal.Text = "0.00"
        LbTaxdetail2.Text = "="

        ' Only the values "1", "2" and "3" are handled: each picks the tax label text and shows
        ' exactly one of the three tax buttons. Any other value leaves the label and buttons as
        ' they were.
        LbTax.Text = mySetTax
        If LbTax.Text = "1" Then
            LbTaxdetail1.Text = "สินค้ารวมภาษี"
            BtnTypetax1.Show()
            BtnTypetax2.Hide()
            BtnTypetax3.Hide()
        End If
        If LbTax.Text = "2" Then
            LbTaxdetail1.Text = "สินค้าแยกภาษี"
            BtnTypetax1.Hide()
            BtnTypetax2.Show()
            BtnTypetax3.Hide()
        End If
        If LbTax.Text = "3" Then
            LbTaxdetail1.Text = "สินค้าไม่คิดภาษี"
            BtnTypetax1.Hide()
            BtnTypetax2.Hide()
            BtnTypetax3.Show()
        End If
        LbReducepercent.Text = "0.00"
        ' These five shared parameter strings are blanked so nothing from the cancelled sale
        ' reaches the next one.
        myFormParameterStrA = ""
        myFormParameterStrB = ""
        myFormParameterStrC = ""
        myFormParameterStrD = ""
        myFormParameterStrE = ""

        ' SetTemp runs after every label is reset, and focus returns to TxtAdd so the next item
        ' can be typed at once.
        SetTemp()

        TxtAdd.Focus()
    End Sub


    Private Sub BtnReceive_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnReceive.Click
        ReceiveMoney()
    End Sub

    Private Sub ReceiveMoney()
        ' With no open document the dialog is skipped and input goes back to TxtAdd.
        If LbDocno.Text = "-" Then
            TxtAdd.Focus()
        Else
            ' All fields are set before ShowDialog because ShowDialog blocks until the dialog
            ' closes; Activate and the refocus run only after that.
            With Frm_Recevie
                .TxtTotalall.Text = TxtTotal.Text
                .Text = LbDocno.Text
                .TxtRecevie.Select()
                .TxtChange.Text = ""
                ' The dialog's LbFont receives the tax mode code ("1", "2" or "3") rather than a
                ' font.
                .LbFont.Text = LbTax.Text
                .ShowDialog(Me)
                .Activate()
            End With
            TxtAdd.Focus()

        End If
    End Sub

    Private Sub AddDatahead()
        Dim mSql As String

        ' Trim makes a number made only of spaces count as missing. Note that "-" passes this
        ' check.
        If Trim(LbDocno.Text).Length = 0 Then
            MessageBox.Show(mWarningMsg1, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' A fresh connection and command are created only for mySqlserver; any other database type
        ' reuses whatever myConn and myCmd already hold.
        Select Case myDatabasetype
            Case ClassLibrary.EnumDatabaseType.mySqlserver
                myConn = New OleDb.OleDbConnection
                myCmd = New OleDb.OleDbCommand
        End Select

        mSql = ""
        Try
            With myConn
                ' An OleDbConnection cannot take a new ConnectionString while open, so an open
                ' connection is closed first.
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            ' The insert runs inside a ReadCommitted transaction so a failure can be rolled back
            ' in the Catch.
            myTr = myConn.BeginTransaction(IsolationLevel.ReadCommitted)

            ' Refdoc is written as the literal '' rather than a placeholder. The 27 columns
            ' therefore take 26 "?" marks, matched one to one by the 26 parameters below.
            mSql = "insert into Salehead (Docno,Refdoc,Days,Times,Arcode,Artitle,Arname,Araddr1,Araddr2,Aremail,Artel,Arfax,Artaxid,Arbranchcode,"
            mSql = mSql & "Saletype,Dateline,Sendday,Taxtype,Taxrate,Totalamount,Totalreducepercent,Totalreducemoney,Totalall,Totaltrade,Totaltax,Totalcost,Comments)"
            mSql = mSql & " values (?, "
            mSql = mSql & "'',"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"

            mSql = mSql & "?,"
            mSql = mSql & "?,"

            mSql = mSql & "?,"
            mSql = mSql & "?,"

            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "?,"
            mSql = mSql & "? )"

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Parameters.Clear()
                ' OleDb binds "?" by position and ignores the names, so these calls must stay in
                ' column order. Dateline and Sendday both take LbDate, the same as Days.
                .Parameters.AddWithValue("@Docno", LbDocno.Text)
                .Parameters.AddWithValue("@Days", LbDate.Text)
                .Parameters.AddWithValue("@Times", LbTime.Text)
                .Parameters.AddWithValue("@Arcode", LbArcode.Text)
                .Parameters.AddWithValue("@Artitle", LbArtitle.Text)
                .Parameters.AddWithValue("@Arname", LbArname.Text)
                .Parameters.AddWithValue("@Araddr1", LbAraddr1.Text)
                .Parameters.AddWithValue("@Araddr2", LbAraddr2.Text)
                .Parameters.AddWithValue("@Aremail", LbArmail.Text)
                .Parameters.AddWithValue("@Artel", LbArtel.Text)
                .Parameters.AddWithValue("@Arfax", LbArfax.Text)
                .Parameters.AddWithValue("@Artaxid", LbArtaxid.Text)
                .Parameters.AddWithValue("@Arbranchcode", LbArbranchcode.Text)
                .Parameters.AddWithValue("@Saletype", LbSaletype.Text)
                .Parameters.AddWithValue("@Dateline", LbDate.Text)
                .Parameters.AddWithValue("@Sendday", LbDate.Text)
                .Parameters.AddWithValue("@Taxtype", LbTax.Text)
                .Parameters.AddWithValue("@Taxrate", LbTaxrate.Text)
                .Parameters.AddWithValue("@Totalamount", LbAmount.Text)
                .Parameters.AddWithValue("@Totalreducepercent", LbReducepercent.Text)
                .Parameters.AddWithValue("@Totalreducemoney", LbReduceitemmoney.Text)
                .Parameters.AddWithValue("@Totalall", LbTotalall.Text)
                .Parameters.AddWithValue("@Totaltrade", LbTotaltrade.Text)
                .Parameters.AddWithValue("@Totaltax", LbTotaltax.Text)
                .Parameters.AddWithValue("@Totalcost", LbTotalcost.Text)
                .Parameters.AddWithValue("@Comments", LbComments.Text)
                .Connection = myConn
                .Transaction = myTr
                .ExecuteNonQuery()
            End With

            ' Commit comes before Close; the Close in Finally then runs on an already closed
            ' connection, which OleDb allows.
            myTr.Commit()
            myConn.Close()

            ' The grid moves to its first row only after a successful commit.
            With GridView
                .MoveFirst()
            End With

        Catch ex As Exception
            ' The error text is shown before the rollback is tried.
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Try
                ' Rollback errors are swallowed so the first error message stays the only one
                ' shown.
                myTr.Rollback()

            Catch
            End Try

        Finally
            ' The caption is reset to "Add" mode whether the insert worked or failed.
            Me.Text = SetMode(mFormtext, "Add")
            myConn.Close()

        End Try
    End Sub

    Private Sub EditDatahead()
        Dim mSql As String

        If Trim(LbDocno.Text).Length = 0 Then
            MessageBox.Show(mWarningMsg1, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Select Case myDatabasetype
            Case ClassLibrary.EnumDatabaseType.mySqlserver
                myConn = New OleDb.OleDbConnection
                myCmd = New OleDb.OleDbCommand
        End Select

        mSql = ""
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            ' This select only checks that a row with this Docno exists; no columns are read from
            ' it.
            mSql = "Select * From  Salehead Where Docno=? "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Parameters.Clear()
                .Parameters.AddWithValue("@Docno", LbDocno.Text)
                .Connection = myConn
                mySqldr = .ExecuteReader()
            End With
            ' Read moves to the first row, and HasRows then tells whether anything matched.
            mySqldr.Read()

            ' When nothing matches, the reader and connection are closed here and the method
            ' leaves before any update; Finally still runs.
            If mySqldr.HasRows = False Then
                MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                mySqldr.Close()
                myConn.Close()
                Exit Sub
            End If
            ' The reader must be closed before the same connection runs another command, since it
            ' can hold only one open reader.
            mySqldr.Close()

            '----- update --------------

            mSql = "Update Salehead Set "
            ' The SET order differs from the insert order: Totalcost comes right after Totalamount
            ' here. The parameters below follow this order, not the insert's.
            mSql = mSql & "Days=?,"
            mSql = mSql & "Times=?,"
            mSql = mSql & "Arcode=?,"
            mSql = mSql & "Artitle=?,"
            mSql = mSql & "Arname=?,"
            mSql = mSql & "Araddr1=?,"
            mSql = mSql & "Araddr2=?,"
            mSql = mSql & "Aremail=?,"
            mSql = mSql & "Artel=?,"
            mSql = mSql & "Arfax=?,"
            mSql = mSql & "Artaxid=?,"
            mSql = mSql & "Arbranchcode=?,"
            mSql = mSql & "Saletype=?,"

            mSql = mSql & "Dateline=?,"
            mSql = mSql & "Sendday=?,"

            mSql = mSql & "Taxtype=?,"
            mSql = mSql & "Taxrate=?,"

            mSql = mSql & "Totalamount=?,"
            mSql = mSql & "Totalcost=?,"
            mSql = mSql & "Totalreducepercent=?,"
            mSql = mSql & "Totalreducemoney=?,"
            mSql = mSql & "Totalall=?,"
            mSql = mSql & "Totaltrade=?,"
            mSql = mSql & "Totaltax=?,"
            mSql = mSql & "Comments=?"

            mSql = mSql & " Where Docno =? "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mSql
                .Parameters.Clear()
                ' These bind by position like the insert, so each call must line up with its "?"
                ' in the SET list above.
                .Parameters.AddWithValue("@Days", LbDate.Text)
                .Parameters.AddWithValue("@Times", LbTime.Text)
                .Parameters.AddWithValue("@Arcode", LbArcode.Text)
                .Parameters.AddWithValue("@Artitle", LbArtitle.Text)
                .Parameters.AddWithValue("@Arname", LbArname.Text)
                .Parameters.AddWithValue("@Araddr1", LbAraddr1.Text)
                .Parameters.AddWithValue("@Araddr2", LbAraddr2.Text)
                .Parameters.AddWithValue("@Aremail", LbArmail.Text)
                .Parameters.AddWithValue("@Artel", LbArtel.Text)
                .Parameters.AddWithValue("@Arfax", LbArfax.Text)
                .Parameters.AddWithValue("@Artaxid", LbArtaxid.Text)
                .Parameters.AddWithValue("@Arbranchcode", LbArbranchcode.Text)
                .Parameters.AddWithValue("@Saletype", LbSaletype.Text)
                .Parameters.AddWithValue("@Dateline", LbDate.Text)
                .Parameters.AddWithValue("@Sendday", LbDate.Text)
                .Parameters.AddWithValue("@Taxtype", LbTax.Text)
                .Parameters.AddWithValue("@Taxrate", LbTaxrate.Text)
                .Parameters.AddWithValue("@Totalamount", LbAmount.Text)
                .Parameters.AddWithValue("@Totalcost", LbTotalcost.Text)
                .Parameters.AddWithValue("@Totalreducepercent", LbReducepercent.Text)
                .Parameters.AddWithValue("@Totalreducemoney", LbReduceitemmoney.Text)
                .Parameters.AddWithValue("@Totalall", LbTotalall.Text)
                .Parameters.AddWithValue("@Totaltrade", LbTotaltrade.Text)
                .Parameters.AddWithValue("@Totaltax", LbTotaltax.Text)
                .Parameters.AddWithValue("@Comments", LbComments.Text)
                ' Docno is added last because its "?" sits in the WHERE clause at the end of the
                ' statement.
                .Parameters.AddWithValue("@Docno", LbDocno.Text)
                .Connection = myConn
                .Transaction = myTr
                .ExecuteNonQuery()
            End With

            ' After the update the connection is closed and the grid moves to its last row.
            myConn.Close()

            With GridView
                .MoveLast()
            End With

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Try
                myTr.Rollback()

            Catch
            End Try

        Finally
            ' The caption goes back to "Add" mode after every edit attempt, including one that
            ' found no row.
            Me.Text = SetMode(mFormtext, "Add")
            myConn.Close()

        End Try
    End Sub


End Class
