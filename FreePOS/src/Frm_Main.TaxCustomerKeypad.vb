' Keypad entry, tax-mode switching, customer lookup, sale document numbering and total
' recalculation for the main sale screen. The grid's summary items feed CalcTax, which writes the
' amount, discount, net, tax and grand-total labels. Every item-removal path and every tax-mode
' button ends by calling CalcTax. BtnCustomer_Click chains ShowArcode with Rundoc and AddDatahead
' for a new bill, or with EditDatahead once LbDocno holds a number. ShowArcode and Rundoc share
' the form-level myConn, myCmd and mySqldr, opening and closing the connection on each call.
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Components
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the bill totals from the grid summaries, the discount settings and the tax mode
    ''' held in the first character of LbTax.
    ''' </summary>
    Private Sub CalcTax()

        Try
            ' An empty grid leaves every label unchanged; Exit Sub inside Try still runs Finally,
            ' so mChkLoop ends up True.
            If GridView.RowCount = 0 Then
                Exit Sub
            End If

            ' Cleared while the labels are rewritten and restored in Finally, so it is set again
            ' even when a conversion throws.
            mChkLoop = False
            GridView.UpdateTotalSummary()
            LbTotalcost.Text = Sumcost.SummaryItem.SummaryValue
            LbAmount.Text = Amount.SummaryItem.SummaryValue

            Dim chkType As String
            Dim DecDis, DecDisY As Decimal

            DecDisY = 0
            DecDis = 0

            '------ คำนวณจำนวนเงินจากส่วนลด -------
            If myFormParameterStrE = "1" Then
                ' With myFormParameterStrE = "1" a discount applies; a positive
                ' myFormParameterStrD selects a percent discount, e.g. amount 200 at 10 percent
                ' gives 20.00, otherwise the fixed amount already in LbReduceitemmoney is kept and
                ' the percent is reset to 0.
                If myFormParameterStrD > 0 Then
                    DecDisY = LbAmount.Text * LbReducepercent.Text / 100
                    LbReduceitemmoney.Text = FormatNumber(DecDisY)
                Else
                    DecDis = LbReduceitemmoney.Text
                    LbReduceitemmoney.Text = FormatNumber(DecDis)
                    LbReducepercent.Text = 0
                End If
            End If

            '------ คำนวณจำนวนเงิน -------
            chkType = Mid(LbTax.Text, 1, 1)

            ' Tax-inclusive: the tax is extracted from the net price, e.g. net 107 at rate 7 gives
            ' tax 107*7/107 = 7 and pre-tax 100.
            If chkType = "1" Then ' รวมภาษี
                LbTotalall.Text = CDec(LbAmount.Text) - CDec(LbReduceitemmoney.Text)
                LbTotaltax.Text = CDec(LbTotalall.Text) * CDec(LbTaxrate.Text) / (100 + CDec(LbTaxrate.Text))
                LbTotaltrade.Text = CDec(LbTotalall.Text) - CDec(LbTotaltax.Text)
            End If

            ' Tax-exclusive: the tax is added on top, e.g. net 100 at rate 7 gives tax 7 and total
            ' 107.
            If chkType = "2" Then ' แยกภาษี
                LbTotaltrade.Text = CDec(LbAmount.Text) - CDec(LbReduceitemmoney.Text)
                LbTotaltax.Text = CDec(LbTotaltrade.Text) * CDec(LbTaxrate.Text) / 100
                LbTotalall.Text = CDec(LbTotaltrade.Text) + CDec(LbTotaltax.Text)
            End If

            ' No tax: the total and the pre-tax value are equal and the tax is zero. Any other
            ' first character leaves the three totals as they were and only reformats them.
            If chkType = "3" Then ' ไม่คิดภาษี
                LbTotalall.Text = CDec(LbAmount.Text) - CDec(LbReduceitemmoney.Text)
                LbTotaltrade.Text = LbTotalall.Text
                LbTotaltax.Text = 0
            End If

            LbAmount.Text = FormatNumber(LbAmount.Text)
            LbTotalall.Text = FormatNumber(LbTotalall.Text)
            LbTotaltax.Text = FormatNumber(LbTotaltax.Text)
            LbTotaltrade.Text = FormatNumber(LbTotaltrade.Text)
            ' TxtTotal mirrors the grand total, so it is only correct after this formatting step.
            TxtTotal.Text = FormatNumber(LbTotalall.Text)

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            mChkLoop = True
        End Try

    End Sub

    ''' <summary>
    ''' Loads a customer by code into the customer labels; an unknown code shows "-" with the
    ''' cash-customer name and blank details.
    ''' </summary>
    Private Sub ShowArcode(ByVal SeekCode As String)

        If SeekCode.Length = 0 Then
            Exit Sub
        End If

        ' Only the OleDb case gets fresh connection and command objects; for other database types
        ' the existing myConn and myCmd are reused.
        If myDatabasetype = 0 Then
            myConn = New OleDbConnection
            myCmd = New OleDbCommand
        End If

        '------------------- Get Arcode ------------------------

        Dim strSql As String = ""

        Try

            If myConn.State = ConnectionState.Open Then
                myConn.Close()
            End If
            myConn.ConnectionString = myStrConn
            myConn.Open()

            ' OleDb binds parameters by position with "?", while the other provider matches the
            ' named "@Arcode"; the single AddWithValue below serves both.
            If myDatabasetype = 0 Then
                strSql = "Select * From Arcode Where Arcode=?"
            Else
                strSql = "Select * From Arcode Where Arcode=@Arcode"
            End If


            With myCmd
                .CommandType = CommandType.Text
                .CommandText = strSql
                .Connection = myConn
                .Parameters.Clear()
                .Parameters.AddWithValue("@Arcode", SeekCode)
                mySqldr = .ExecuteReader
            End With
            ' Only the first matching row is read; HasRows then decides between filling the labels
            ' and showing the default customer.
            mySqldr.Read()

            If mySqldr.HasRows = True Then

                ' mChkstcode is set to "Y" only on a match and is not reset when the code is
                ' unknown.
                mChkstcode = "Y"

                LbArcode.Text = mySqldr.Item("Arcode")
                LbArtitle.Text = mySqldr.item("Artitle").ToString
                LbArname.Text = mySqldr.Item("Arname").ToString
                LbAraddr1.Text = mySqldr.Item("Araddr1").ToString
                LbAraddr2.Text = mySqldr.Item("Araddr2").ToString
                LbArtel.Text = mySqldr.Item("Artel").ToString
                LbArfax.Text = mySqldr.Item("Arfax").ToString
                LbArmail.Text = mySqldr.Item("Armail").ToString
                LbArtaxid.Text = mySqldr.Item("Artaxid").ToString
                LbArbranchcode.Text = mySqldr.Item("Arbranchcode").ToString
            Else
                LbArcode.Text = "-"
                LbArname.Text = "สด"
                LbArtitle.Text = ""
                LbAraddr1.Text = ""
                LbAraddr2.Text = ""
                LbArtel.Text = ""
                LbArfax.Text = ""
                LbArmail.Text = ""
                LbArtaxid.Text = ""
                LbArbranchcode.Text = ""
            End If

            mySqldr.Close()
            myCmd.Parameters.Clear()
            myConn.Close()

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Takes the next sale document number from the Docno counter, shows it in LbDocno and writes
    ''' the incremented counter back.
    ''' </summary>
    Private Sub Rundoc()

        '------------------- Get Docno ------------------------

        If myDatabasetype = 0 Then
            myConn = New OleDbConnection
            myCmd = New OleDbCommand
        End If

        Dim strSql As String = ""
        Dim id As Integer

        Try

            If myConn.State = ConnectionState.Open Then
                myConn.Close()
            End If
            myConn.ConnectionString = myStrConn
            myConn.Open()

            strSql = "Select * From Docno"

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = strSql
                .Connection = myConn
                mySqldr = .ExecuteReader
            End With
            mySqldr.Read()

            ' myRunDigit is set to "5" immediately before RunDigit uses it to format the number.
            myRunDigit = "5"
            If mySqldr.HasRows = True Then

                ' The shown number and the stored counter use the same value, e.g. Saledocrun 41
                ' shows document 42 and stores 42.
                LbDocno.Text = RunDigit(mySqldr.Item("Saledocrun") + 1)

                id = mySqldr.Item("Saledocrun")
                id = id + 1
                ' The reader must be closed before ExecuteNonQuery can run another command on the
                ' same connection.
                mySqldr.Close()

                ' The update has no WHERE clause, so it sets Saledocrun on every row of Docno.
                strSql = "Update Docno Set " & "Saledocrun=" & id & ""

                With myCmd
                    .CommandType = CommandType.Text
                    .CommandText = strSql
                    .Connection = myConn
                    .Transaction = myTr
                    .ExecuteNonQuery()
                End With

            End If

            myConn.Close()

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Each digit and dot button appends its character to TxtAdd and moves focus to BtnEnter.
    ''' </summary>
    Private Sub Btn9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn9.Click
        TxtAdd.Text = TxtAdd.Text & 9
        BtnEnter.Select()
    End Sub

    Private Sub Btn8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn8.Click
        TxtAdd.Text = TxtAdd.Text & 8
        BtnEnter.Select()
    End Sub

    Private Sub Btn7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn7.Click
        TxtAdd.Text = TxtAdd.Text & 7
        BtnEnter.Select()
    End Sub

    Private Sub Btn6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn6.Click
        TxtAdd.Text = TxtAdd.Text & 6
        BtnEnter.Select()
    End Sub

    Private Sub Btn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn2.Click
        TxtAdd.Text = TxtAdd.Text & 2
        BtnEnter.Select()
    End Sub

    Private Sub Btn3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn3.Click
        TxtAdd.Text = TxtAdd.Text & 3
        BtnEnter.Select()
    End Sub

    Private Sub Btn4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn4.Click
        TxtAdd.Text = TxtAdd.Text & 4
        BtnEnter.Select()
    End Sub

    Private Sub Btn5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn5.Click
        TxtAdd.Text = TxtAdd.Text & 5
        BtnEnter.Select()
    End Sub

    Private Sub Btn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn1.Click
        TxtAdd.Text = TxtAdd.Text & 1
        BtnEnter.Select()
    End Sub

    Private Sub Btn0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn0.Click
        TxtAdd.Text = TxtAdd.Text & 0
        BtnEnter.Select()
    End Sub

    Private Sub BtnDot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDot.Click
        TxtAdd.Text = TxtAdd.Text & "."
        BtnEnter.Select()
    End Sub

    ''' <summary>
    ''' Drops the last character; with an empty box it returns focus to TxtAdd instead of BtnEnter.
    ''' </summary>
    Private Sub Btnback_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnback.Click
        If TxtAdd.Text.Length > 0 Then
            TxtAdd.Text = Mid(TxtAdd.Text, 1, TxtAdd.Text.Length - 1)
            BtnEnter.Select()
        Else
            TxtAdd.Text = ""
            TxtAdd.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The three tax buttons form a cycle: this one sets tax-inclusive and reveals BtnTypetax1,
    ''' which sets tax-exclusive and reveals BtnTypetax2, which sets no-tax and reveals this one
    ''' again.
    ''' </summary>
    Private Sub BtnTypetax3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTypetax3.Click
        LbTax.Text = "1"
        LbTaxdetail2.Text = "="
        LbTaxdetail1.Text = "สินค้ารวมภาษี"
        BtnTypetax3.Hide()
        BtnTypetax1.Show()
        CalcTax()
        TxtAdd.Focus()
    End Sub

    Private Sub BtnTypetax1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTypetax1.Click
        LbTax.Text = "2"
        LbTaxdetail2.Text = "="
        LbTaxdetail1.Text = "สินค้าแยกภาษี"
        BtnTypetax1.Hide()
        BtnTypetax2.Show()
        CalcTax()
        TxtAdd.Focus()
    End Sub

    Private Sub BtnTypetax2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTypetax2.Click
        LbTax.Text = "3"
        LbTaxdetail2.Text = "="
        LbTaxdetail1.Text = "สินค้าไม่คิดภาษี"
        BtnTypetax2.Hide()
        BtnTypetax3.Show()
        CalcTax()
        TxtAdd.Focus()
    End Sub

    ''' <summary>
    ''' Deletes the focused row, recalculates or zeroes the totals, then runs the same DeleteData,
    ''' AddSaledetail, EditDatahead sequence as the remove-all button.
    ''' </summary>
    Private Sub BtnRemoveitem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRemoveitem.Click
        mChkLoop = False
        GridView.DeleteRow(GridView.FocusedRowHandle)
        If GridView.RowCount = 0 Then
            LbTotalcost.Text = "0"
            LbAmount.Text = "0.00"
            LbReduceitemmoney.Text = "0.00"
            LbTotalall.Text = "0.00"
            LbTotaltrade.Text = "0.00"
            LbTotaltax.Text = "0.00"
            TxtTotal.Text = "0.00"
            ' Emptying the bill clears the discount flags C and E, but myFormParameterStrD and
            ' LbReducepercent keep their values here, unlike in BtnRemoveallitem_Click.
            myFormParameterStrC = ""
            myFormParameterStrE = ""
        Else
            CalcAmount()
            CalcTax()
        End If

        DeleteData()
        AddSaledetail()
        EditDatahead()

        TxtAdd.Focus()
        mChkLoop = True
    End Sub

    ''' <summary>
    ''' Clears every total and all discount settings before SetTemp; the following CalcTax returns
    ''' at once if the grid is now empty.
    ''' </summary>
    Private Sub BtnRemoveallitem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRemoveallitem.Click
        mChkLoop = False
        LbTotalcost.Text = "0.00"
        LbAmount.Text = "0.00"
        LbReduceitemmoney.Text = "0.00"
        LbTotalall.Text = "0.00"
        LbTotaltrade.Text = "0.00"
        LbTotaltax.Text = "0.00"
        TxtTotal.Text = "0.00"
        myFormParameterStrC = ""
        myFormParameterStrD = ""
        myFormParameterStrE = ""
        LbReducepercent.Text = "0.00"

        SetTemp()
        CalcAmount()
        CalcTax()


        DeleteData()
        AddSaledetail()
        EditDatahead()

        TxtAdd.Focus()
        mChkLoop = True
    End Sub

    ''' <summary>
    ''' Input that is blank after trimming is ignored; the untrimmed text is passed to ShowArcode as
    ''' the code.
    ''' </summary>
    Private Sub BtnCustomer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCustomer.Click

        If Trim(TxtAdd.Text).Length > 0 Then
            ShowArcode(TxtAdd.Text)
            ' "-" in LbDocno means the bill has no document number yet, so one is allocated and a
            ' new header is added; otherwise the existing header is edited.
            If LbDocno.Text = "-" Then
                Rundoc()
                AddDatahead()
            Else
                EditDatahead()
            End If
            TxtAdd.Text = ""
            TxtAdd.Focus()
        End If

    End Sub

End Class
