' Runs the payment step of a sale. The cashier types the amount received on an on-screen keypad or
' the keyboard, and Enter checks it against the total in TxtTotalall, writes the change and prints
' a receipt. Closing the sale then resets Frm_Main for the next customer. TxtRecevie_TextChanged
' keeps the amount box non-empty and empties TxtChange whenever the amount is not numeric or is
' short, so CloseSale will not finish until Enter has computed the change. myPrinttype picks the
' receipt: a Stimulsoft report (PrintData) or one of two hand-drawn PrintDocument slips. Each
' reads View_sale rows for the document number held in the form's Text, through the shared myConn
' and myAdapter.
Imports Stimulsoft.Report
Public Class Frm_Recevie
    ''' <summary>
    ''' Set False when SetTemp starts and True in its Finally block, so it reads True once a grid
    ''' reload has ended, whether it succeeded or failed.
    ''' </summary>
    Private mChkLoop As Boolean = False
    ''' <summary>
    ''' Warning shown when the amount fails IsNumeric; the box is then cleared.
    ''' </summary>
    Private mAlertrMsg As String = "ต้องกรอกเป็นตัวเลขเท่านั้น "
    ''' <summary>
    ''' Warning shown when the amount received is below the total to pay.
    ''' </summary>
    Private mAlertrMsg2 As String = "ยอดที่รับมา น้อยกว่ายอดที่ชำระ "
    ''' <summary>
    ''' Warning shown by CloseSale when TxtChange is still empty, meaning Enter has not computed the
    ''' change for the current amount.
    ''' </summary>
    Private mAlertrMsg3 As String = "เงินทอนยังไม่ได้คำนวณ กรุณากด Enter"
    ''' <summary>
    ''' Prefix joined to the exception message in every database and printing error box of this
    ''' form.
    ''' </summary>
    Private mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    Private mWarningMsg1 As String = "ไม่มีการป้อนเลขที่เอกสารโปรดตรวจสอบ !"


    '---------------------------------------------------------------------------------------------------------
    Private Sub Btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn9.Click
        ' Each keypad button appends one character and moves focus to BtnEnter, so the next Enter
        ' key press clicks BtnEnter. The appended text raises TxtRecevie_TextChanged, which
        ' re-checks whether the change must be cleared.
        TxtRecevie.Text = TxtRecevie.Text & "9"
        BtnEnter.Select()
    End Sub

    Private Sub Btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn8.Click
        TxtRecevie.Text = TxtRecevie.Text & "8"
        BtnEnter.Select()
    End Sub

    Private Sub Btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn7.Click
        TxtRecevie.Text = TxtRecevie.Text & "7"
        BtnEnter.Select()
    End Sub

    Private Sub Btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn6.Click
        TxtRecevie.Text = TxtRecevie.Text & "6"
        BtnEnter.Select()
    End Sub


    Private Sub Btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn2.Click
        TxtRecevie.Text = TxtRecevie.Text & "2"
        BtnEnter.Select()
    End Sub

    Private Sub Btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn3.Click
        TxtRecevie.Text = TxtRecevie.Text & "3"
        BtnEnter.Select()
    End Sub

    Private Sub Btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn4.Click
        TxtRecevie.Text = TxtRecevie.Text & "4"
        BtnEnter.Select()
    End Sub

    Private Sub Btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn5.Click
        TxtRecevie.Text = TxtRecevie.Text & "5"
        BtnEnter.Select()
    End Sub

    Private Sub Btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn1.Click
        ' The integer 1 is turned into the text "1" by the & operator, so this behaves like the
        ' other digit buttons.
        TxtRecevie.Text = TxtRecevie.Text & 1
        BtnEnter.Select()
    End Sub

    Private Sub Btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn0.Click
        TxtRecevie.Text = TxtRecevie.Text & "0"
        BtnEnter.Select()
    End Sub

    Private Sub BtnDot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDot.Click
        ' This button is the only way to get a decimal point, because TxtRecevie_KeyPress drops
        ' the '.' key. A second dot is not blocked here: "1.2." is rejected later by the IsNumeric
        ' check.
        TxtRecevie.Text = TxtRecevie.Text & "."
        BtnEnter.Select()
    End Sub

    Private Sub Btnback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnback.Click
        If TxtRecevie.Text.Length > 0 Then
            ' Keeps all but the last character, e.g. "125" becomes "12". Deleting the last digit
            ' leaves "", which TxtRecevie_TextChanged at once turns into "0".
            TxtRecevie.Text = Mid(TxtRecevie.Text, 1, TxtRecevie.Text.Length - 1)
        End If
        BtnEnter.Select()
    End Sub


    Private Sub BtnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnter.Click

        ' Blank boxes become "0" through implicit conversion. A blank amount then fails the
        ' below-total test unless the total is also 0.
        If Trim(TxtRecevie.Text).Length = 0 Then
            TxtRecevie.Text = 0
        End If

        If Trim(TxtTotalall.Text).Length = 0 Then
            TxtTotalall.Text = 0
        End If

        If TxtRecevie.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูล", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtRecevie.Text = ""
            TxtRecevie.Select()
            Exit Sub
        End If

        ' IsNumeric also accepts the grouped text that FormatNumber writes back below, e.g.
        ' "1,000.00", so pressing Enter a second time on the same amount passes this check.
        If IsNumeric(TxtRecevie.Text) = False Then
            MessageBox.Show(mAlertrMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtRecevie.Text = ""
            TxtRecevie.Select()
            Exit Sub
        End If

        ' The two values are compared as Decimal. Example: total 85.50 and amount 80 shows the
        ' warning and clears the box, which TextChanged turns into "0".
        If CDec(TxtRecevie.Text) < CDec(TxtTotalall.Text) Then
            MessageBox.Show(mAlertrMsg2, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtRecevie.Text = ""
            TxtRecevie.Select()
            Exit Sub
        End If

        ' The change itself is computed in Double, reading the text through implicit conversion,
        ' while the guard above used Decimal.
        Dim mTotalall As Double
        Dim mRecevie As Double
        Dim mChange As Double

        mTotalall = TxtTotalall.Text
        mRecevie = TxtRecevie.Text

        ' Writing the formatted amount raises TxtRecevie_TextChanged. The amount is not below the
        ' total here, so TxtChange is not emptied by that event.
        TxtRecevie.Text = FormatNumber(mRecevie)

        ' Example: total 85.50 and received 100 gives 14.5, shown as "14.50". The guard above
        ' ensures the result is not negative.
        mChange = mRecevie - mTotalall
        TxtChange.Text = FormatNumber(mChange)

        ' myPrinttype picks the output: "1" opens a Stimulsoft preview through PrintData, "2"
        ' prints PrintBillSlip5 and "3" prints PrintBillSlip8. Any other value prints nothing.
        If myPrinttype = "1" Then PrintData("P")
        If myPrinttype = "2" Then
            PrintBillSlip5.DefaultPageSettings.Margins.Left = 0
            ' Print raises PrintBillSlip5_PrintPage, which draws the whole slip from the current
            ' box values.
            PrintBillSlip5.Print()
        End If
        If myPrinttype = "3" Then
            PrintBillSlip8.DefaultPageSettings.Margins.Left = 0
            PrintBillSlip8.Print()
        End If


    End Sub


    ''' <summary>
    ''' Same path as pressing F2 in the amount box.
    ''' </summary>
    Private Sub BtnCloseSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseSale.Click
        CloseSale()

    End Sub

    ''' <summary>
    ''' Ends the sale: revalidates the entry, requires a calculated change, resets the main screen
    ''' and its grid, then closes this form. Reached from BtnCloseSale and F2.
    ''' </summary>
    Private Sub CloseSale()

        ' The checks from BtnEnter are repeated because F2 or this button can be used without
        ' pressing Enter first.
        If Trim(TxtRecevie.Text).Length = 0 Then
            TxtRecevie.Text = 0
        End If

        If Trim(TxtTotalall.Text).Length = 0 Then
            TxtTotalall.Text = 0
        End If

        If TxtRecevie.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูล", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtRecevie.Text = ""
            TxtRecevie.Select()
            Exit Sub
        End If

        If IsNumeric(TxtRecevie.Text) = False Then
            MessageBox.Show(mAlertrMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtRecevie.Text = ""
            TxtRecevie.Select()
            Exit Sub
        End If

        If CDec(TxtRecevie.Text) < CDec(TxtTotalall.Text) Then
            MessageBox.Show(mAlertrMsg2, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtRecevie.Text = ""
            TxtRecevie.Select()
            Exit Sub
        End If

        ' TxtChange is only filled by the Enter handlers, and TextChanged empties it again when
        ' the amount becomes invalid or short. An empty box therefore blocks closing.
        If TxtChange.Text = "" Then

            MessageBox.Show(mAlertrMsg3, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtRecevie.Select()
            Exit Sub

        End If

        ' frm only names the default instance of Frm_Main; the later lines that use Frm_Main
        ' directly change the same form.
        Dim frm As Frm_Main = Frm_Main
        frm.LbAmount.Text = "0.00"
        frm.LbReduceitemmoney.Text = "0.00"
        frm.LbTotalall.Text = "0.00"
        frm.LbTotaltrade.Text = "0.00"
        frm.LbTotaltax.Text = "0.00"
        frm.LbDocno.Text = "-"
        frm.LbArcode.Text = "-"
        frm.LbArname.Text = "สด"
        frm.TxtTotal.Text = "0.00"
        ' These tax-mode values are the fallback; the mySetTax blocks below replace them when
        ' mySetTax is "1", "2" or "3".
        frm.LbTax.Text = "1"
        frm.LbTaxdetail2.Text = "="
        frm.LbTaxdetail1.Text = "สินค้ารวมภาษี"
        frm.BtnTypetax3.Hide()
        frm.BtnTypetax1.Show()
        frm.LbReducepercent.Text = "0.00"

        'Clear data
        myFormParameterStrA = ""
        myFormParameterStrB = ""
        myFormParameterStrC = ""
        myFormParameterStrD = ""
        myFormParameterStrE = ""
        ' Rebinds the Frm_Main grid so the finished sale's lines are no longer shown.
        SetTemp()
        TxtChange.Text = ""
        ' Setting "" raises TextChanged, which puts "0" back into the box. It compares against the
        ' old total, and since "0" is short it leaves TxtChange empty.
        TxtRecevie.Text = ""
        TxtTotalall.Text = "0.00"
        frm = Nothing

        ' If mySetTax holds none of the three values, the fallback above stays: LbTax "1" with
        ' BtnTypetax1 shown and BtnTypetax3 hidden.
        If mySetTax = "1" Then      '1 รวมภาษี 2 แยกภาษี 3 ไม่คิดภาษี
            Frm_Main.LbTax.Text = "1"
            Frm_Main.LbTaxdetail1.Text = "สินค้ารวมภาษี"
            Frm_Main.BtnTypetax1.Show()
            Frm_Main.BtnTypetax2.Hide()
            Frm_Main.BtnTypetax3.Hide()
        End If

        If mySetTax = "2" Then      '1 รวมภาษี 2 แยกภาษี 3 ไม่คิดภาษี
            Frm_Main.LbTax.Text = "2"
            Frm_Main.LbTaxdetail1.Text = "สินค้าแยกภาษี"
            Frm_Main.BtnTypetax1.Hide()
            Frm_Main.BtnTypetax2.Show()
            Frm_Main.BtnTypetax3.Hide()
        End If

        If mySetTax = "3" Then      '1 รวมภาษี 2 แยกภาษี 3 ไม่คิดภาษี
            Frm_Main.LbTax.Text = "3"
            Frm_Main.LbTaxdetail1.Text = "สินค้าไม่คิดภาษี"
            Frm_Main.BtnTypetax1.Hide()
            Frm_Main.BtnTypetax2.Hide()
            Frm_Main.BtnTypetax3.Show()
        End If
        ' Closing happens only after all resets, so Frm_Main is ready for a new sale as soon as
        ' this form disappears.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reloads Frm_Main's grid from Saledetail through the shared myConn and myAdapter. A failure
    ''' is reported in a message box and not rethrown, so CloseSale goes on resetting and closing
    ''' either way.
    ''' </summary>
    Private Sub SetTemp()

        mChkLoop = False

        Dim mSqlStr As String = ""
        Dim myDt As DataSet

        ' Only database type 0 gets a new connection here. For other types, the shared myConn must
        ' already be of the right kind.
        Select Case myDatabasetype
            Case 0
                myConn = New OleDb.OleDbConnection
        End Select

        mSqlStr = ""
        ' The filter keeps only rows whose Stcode is 'BLANK', so the grid gets Saledetail's
        ' columns without the finished sale's lines.
        mSqlStr = "Select * From Saledetail where Stcode='BLANK' "

        Try

            ' The connection is closed first because ADO.NET connections do not allow
            ' ConnectionString to change while open.
            If myConn.State = ConnectionState.Open Then
                myConn.Close()
            End If

            With myConn
                .ConnectionString = myStrConn
                .Open()
            End With

            ' The adapter class must match the connection provider chosen by myDatabasetype. A
            ' type matching no case leaves myAdapter as it was from an earlier call.
            Select Case myDatabasetype
                Case 0
                    myAdapter = New OleDb.OleDbDataAdapter
                    myAdapter.SelectCommand = New OleDb.OleDbCommand(mSqlStr, myConn)
                Case ClassLibrary.EnumDatabaseType.mySqlserver
                    myAdapter = New SqlClient.SqlDataAdapter
                    myAdapter.SelectCommand = New SqlClient.SqlCommand(mSqlStr, myConn)
                Case 2
                    myAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter
                    myAdapter.SelectCommand = New MySql.Data.MySqlClient.MySqlCommand(mSqlStr, myConn)
            End Select

            myDt = New DataSet

            myAdapter.Fill(myDt, "Saledetail")
            ' The grid is bound to the filled DataTable, and MoveFirst puts the focused row at the
            ' start.
            Frm_Main.GridControl.DataSource = myDt.Tables("Saledetail")
            Frm_Main.GridView.MoveFirst()
            myConn.Close()

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' Runs after both success and failure, so mChkLoop ends True even when the reload
            ' failed.
            mChkLoop = True
            myConn.Close()
        End Try

    End Sub

    Private Sub TxtRecevie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRecevie.KeyPress
        ' Chr(48) to Chr(57) are the digits '0'–'9' and Chr(8) is Backspace. Every other
        ' character, including '.', is marked handled and never reaches the box.
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub TxtRecevie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtRecevie.KeyDown

        ' F2 closes the sale from the keyboard. It runs before the Enter test, and CloseSale does
        ' its own checks.
        If e.KeyCode = Keys.F2 Then
            CloseSale()
        End If

        ' KeyData must equal Keys.Enter exactly, so Shift+Enter or Ctrl+Enter do not compute the
        ' change.
        If e.KeyData = Keys.Enter Then

            ' The numeric check comes first here; TextChanged already keeps the box from being
            ' empty.
            If IsNumeric(TxtRecevie.Text) = False Then
                MessageBox.Show(mAlertrMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtRecevie.Text = ""
                TxtRecevie.Select()
                Exit Sub
            End If

            ' Same Decimal guard as in BtnEnter_Click: an amount below the total is cleared before
            ' any change or receipt is produced.
            If CDec(TxtRecevie.Text) < CDec(TxtTotalall.Text) Then
                MessageBox.Show(mAlertrMsg2, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtRecevie.Text = ""
                TxtRecevie.Select()
                Exit Sub
            End If

            If TxtRecevie.Text = "" Then
                MessageBox.Show("กรุณากรอกข้อมูล", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtRecevie.Text = ""
                TxtRecevie.Select()
                Exit Sub
            End If

            Dim mTotalall As Double
            Dim mRecevie As Double
            Dim mChange As Double

            mTotalall = TxtTotalall.Text
            mRecevie = TxtRecevie.Text

            TxtRecevie.Text = FormatNumber(mRecevie)

            mChange = mRecevie - mTotalall
            TxtChange.Text = FormatNumber(mChange)

            ' Same printer choice as in BtnEnter_Click, so Enter on the keyboard and the Enter
            ' button print the same receipt.
            If myPrinttype = "1" Then PrintData("P")
            If myPrinttype = "2" Then
                PrintBillSlip5.DefaultPageSettings.Margins.Left = 0
                PrintBillSlip5.Print()
            End If
            If myPrinttype = "3" Then
                PrintBillSlip8.DefaultPageSettings.Margins.Left = 0
                PrintBillSlip8.Print()
            End If

        End If

        ' Focus goes back to the amount box after any key, so typing can continue.
        TxtRecevie.Select()

    End Sub


    ''' <summary>
    ''' Keeps the box from being empty: clearing it writes "0", which raises TextChanged once more
    ''' with a non-empty value. The change label is emptied while the amount is below the total or
    ''' is not a number, so closing the sale asks for Enter to compute the change.
    ''' </summary>
    Private Sub TxtRecevie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRecevie.TextChanged

        If Trim(TxtRecevie.Text).Length = 0 Then
            TxtRecevie.Text = 0
        End If

        If Trim(TxtTotalall.Text).Length = 0 Then
            TxtTotalall.Text = 0
        End If

        ' OrElse stops CDec from running on non-numeric text. Example: with total 85.50, the text
        ' "80" empties TxtChange, while "90" leaves it as it was.
        If Not IsNumeric(TxtRecevie.Text) OrElse CDec(TxtRecevie.Text) < CDec(TxtTotalall.Text) Then
            TxtChange.Text = ""
        Else
            If TxtRecevie.Text = "" Then
                TxtChange.Text = 0
            End If
        End If

        ' Moves the caret to the end so the next typed digit is appended after text set by code.
        TxtRecevie.SelectionStart = TxtRecevie.Text.Length

    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click

        ' The empty text becomes "0" through TextChanged, and TxtChange is emptied along the way.
        TxtRecevie.Text = ""
        TxtRecevie.Select()

    End Sub


    ''''''''' PrintData ''''''''''''
    Private Sub PrintData(ByVal mChkprintdata As String)
        ' Builds a Stimulsoft report for the current document. "P" shows a preview and any other
        ' value opens the report designer. A fresh connection object of the provider matching
        ' myDatabasetype replaces the shared myConn first.
        Select Case myDatabasetype
            Case 0
                myConn = New OleDb.OleDbConnection
            Case ClassLibrary.EnumDatabaseType.mySqlserver
                myConn = New SqlClient.SqlConnection
            Case 2
                myConn = New MySql.Data.MySqlClient.MySqlConnection
        End Select

        Dim report As New StiReport
        Dim myDt As DataSet
        Dim mReportFile As String = ""
        Dim mTaxtype As String = ""
        ' The tax type is read from LbFont's Text. Any value except "3" selects the tax receipt
        ' template; "3" selects the plain bill template.
        mTaxtype = LbFont.Text

        If mTaxtype <> "3" Then
            mReportFile = myReportPath & "\Rep_saletaxbillreceipttax.mrt"
        Else
            mReportFile = myReportPath & "\Rep_saletempbill.mrt"
        End If

        Dim mSqlStr As String = ""

        Try
            Cursor.Current = Cursors.WaitCursor

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            ' View_sale rows are filtered by document number and ordered by Item, so report lines
            ' keep their entry order.
            mSqlStr = "Select * From View_sale Where Docno=@Docno Order By Item"
            Select Case myDatabasetype
                Case 0
                    myAdapter = New OleDb.OleDbDataAdapter
                    ' OleDb uses positional "?" markers, so the named marker is replaced and only
                    ' the order of added parameters matters.
                    myAdapter.SelectCommand = New OleDb.OleDbCommand(Replace(mSqlStr, "@Docno", "?"), myConn)
                    ' The document number is the form's own Text, which the caller must set before
                    ' this form prints.
                    myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", Text)

                Case ClassLibrary.EnumDatabaseType.mySqlserver
                    myAdapter = New SqlClient.SqlDataAdapter
                    myAdapter.SelectCommand = New SqlClient.SqlCommand(mSqlStr, myConn)
                    myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", Text)
                Case 2
                    myAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter
                    myAdapter.SelectCommand = New MySql.Data.MySqlClient.MySqlCommand(mSqlStr, myConn)
                    myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", Text)
            End Select

            myDt = New DataSet

            myAdapter.Fill(myDt, "View_sale")


            ' Only preview mode refuses an empty result; the designer opens even when no rows were
            ' found.
            If mChkprintdata = "P" Then
                If myDt.Tables("View_sale").Rows.Count = 0 Then
                    Cursor.Current = Cursors.Default
                    'แบบมีรายละเอียดไม่พบข้อมูล
                    MessageBox.Show("ไม่พบข้อมูลที่ต้องการพิมพ์โปรดตรวจสอบ !", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    myConn.Close()
                    Exit Sub
                End If
            End If

            report.ScriptLanguage = StiReportLanguageType.VB
            ' The template is loaded and compiled with VB script first; the variables below are
            ' assigned after Compile, on the compiled report.
            report.Load(mReportFile)

            report.Compile()

            report.Item("Companyname") = myCompanyName
            report.Item("Companyaddr1") = myCompanyAddr1
            report.Item("Companyaddr2") = myCompanyAddr2
            report.Item("Companytel") = myCompanyTel
            report.Item("Companysname") = myCompanySName
            report.Item("Companyfax") = myCompanyFax
            report.Item("Companymail") = myCompanyMail
            report.Item("Companyreg") = myCompanyReg
            report.Item("Companytax") = myCompanyTax
            report.Item("Companyweb") = myCompanyWeb

            ' "Thaibaht" gets ThaiBaht's result for the total only when myLanguage is "TH";
            ' otherwise it is empty text.
            If myLanguage = "TH" Then
                report.Item("Thaibaht") = ThaiBaht(CDec(TxtTotalall.Text))
            Else
                report.Item("Thaibaht") = ""
            End If

            ' RegData registers the whole DataSet, so the template's data source finds the table
            ' by its name "View_sale".
            report.RegData(myDt)

            If mChkprintdata = "P" Then
                report.Show()
            Else
                report.Design()
            End If

            myConn.Close()

        Catch ex As Exception
            myConn.Close()
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '****************************************************************************************
    Private Sub PrintBillSlip8_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintBillSlip8.PrintPage
        ' Draws the wider receipt slip for PrintBillSlip8 line by line onto the page Graphics.
        ' intNumTop moves down 30 after the company name and 20 after each other line. Header,
        ' items and tax note come from View_sale, while total, received and change are copied from
        ' this form's boxes. HasMorePages is never set, so everything goes onto one page.
        Dim mySql As String = ""
        Dim myDt As DataSet

        Select Case myDatabasetype
            Case 0
                myConn = New OleDb.OleDbConnection
                myCmd = New OleDb.OleDbCommand
            Case ClassLibrary.EnumDatabaseType.mySqlserver
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case 2
                myConn = New MySql.Data.MySqlClient.MySqlConnection
                myCmd = New MySql.Data.MySqlClient.MySqlCommand
        End Select

        Try
            Cursor.Current = Cursors.WaitCursor

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            mySql = "Select * From View_sale  Where Docno=@Docno Order by Item "

            Select Case myDatabasetype
                Case 0
                    myAdapter = New OleDb.OleDbDataAdapter
                    myAdapter.SelectCommand = New OleDb.OleDbCommand(Replace(mySql, "@Docno", "?"), myConn)
                    myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", Text)

                Case ClassLibrary.EnumDatabaseType.mySqlserver
                    myAdapter = New SqlClient.SqlDataAdapter
                    myAdapter.SelectCommand = New SqlClient.SqlCommand(mySql, myConn)
                    myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", Text)
                Case 2
                    myAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter
                    myAdapter.SelectCommand = New MySql.Data.MySqlClient.MySqlCommand(mySql, myConn)
                    myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", Text)
            End Select

            myDt = New DataSet

            myAdapter.Fill(myDt, "View_sale")

            ' With no rows the handler returns before drawing anything; Finally still restores the
            ' cursor.
            If myDt.Tables("View_sale").Rows.Count = 0 Then
                myConn.Close()
                Exit Sub
            End If

            Dim intRowsCount As Integer
            Dim intNumLeft As Integer = 0
            Dim intNumTop As Integer = 0

            Dim mDes As String = ""
            Dim mQuan As String = ""
            Dim mPrice As String = ""
            Dim mAmount As String = ""

            Dim mFont As Font
            Dim mFontBig As Font


            ' The tax type comes from the first row only and decides between the tax-invoice
            ' header and the plain receipt header.
            Dim mTaxtype As String = Trim(myDt.Tables("View_sale").Rows(0)("Taxtype"))
            Dim mTaxBranch As String = "00000"
            Dim mTaxBranchDes As String = ""
            Dim mTaxBranchTel As String = ""

            mFont = LbFont.Font
            mFontBig = LbFontBig.Font

            e.Graphics.DrawString(myCompanyName, mFontBig, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 30
            If mTaxtype <> "3" Then
                e.Graphics.DrawString(myCompanyAddr1, mFont, Brushes.Black, intNumLeft, intNumTop)
                intNumTop = intNumTop + 20

                If Trim(myCompanyTel).Length > 0 Then
                    mTaxBranchTel = "  " & "โทร." & myCompanyTel
                End If
                e.Graphics.DrawString(myCompanyAddr2 & mTaxBranchTel, mFont, Brushes.Black, intNumLeft, intNumTop)
                intNumTop = intNumTop + 20

                ' mTaxBranch is fixed at "00000" here, so the head-office box is the one drawn
                ' ticked.
                If mTaxBranch = "00000" Then
                    e.Graphics.DrawString("[  /  ]" & " " & "สำนักงานใหญ่", mFont, Brushes.Black, intNumLeft, intNumTop)
                Else
                    e.Graphics.DrawString("[     ]" & " " & "สำนักงานใหญ่", mFont, Brushes.Black, intNumLeft, intNumTop)
                End If
                ' Drawn at the same y as the head-office line; the leading spaces push the Tax ID
                ' to the right on that row. Example: with a tax header, name y=0, addresses y=30
                ' and 50, this row y=70, title y=90, document number y=110.
                e.Graphics.DrawString("                                          " & "Tax ID " & myCompanyTax, mFont, Brushes.Black, intNumLeft, intNumTop)
                intNumTop = intNumTop + 20

                If mTaxBranch <> "00000" Then
                    e.Graphics.DrawString("[  /  ]" & " " & "สาขาที่ออกใบกำกับภาษี" & " " & "สาขาที่ " & mTaxBranch, mFont, Brushes.Black, intNumLeft, intNumTop)
                    intNumTop = intNumTop + 20
                    e.Graphics.DrawString("        " & mTaxBranchDes, mFont, Brushes.Black, intNumLeft, intNumTop)
                    intNumTop = intNumTop + 20
                End If

                e.Graphics.DrawString("                                ใบกำกับภาษีอย่างย่อ ", mFont, Brushes.Black, intNumLeft, intNumTop)
            Else
                e.Graphics.DrawString("                              ใบเสร็จรับเงินอย่างย่อ ", mFont, Brushes.Black, intNumLeft, intNumTop)

            End If

            intNumTop = intNumTop + 20

            e.Graphics.DrawString("เลขที่ : " & myDt.Tables("View_sale").Rows(0)("Docno"), mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("วันที่ : " & myDt.Tables("View_sale").Rows(0)("Days") & "        เวลา : " & myDt.Tables("View_sale").Rows(0)("Times"), mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("นามผู้ซื้อ : " & myDt.Tables("View_sale").Rows(0)("Arname"), mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("-----------------------------------------------------------------------", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("                  รายการ                  จำนวน      ราคา       รวมเงิน  ", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("-----------------------------------------------------------------------", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            'รายการสินค้า
            Dim mSumtotal As String = TxtTotalall.Text
            ' These are the on-screen strings, e.g. "100.00" after Enter reformatted the amount,
            ' so the slip shows exactly what the cashier saw.
            Dim mSumrecive As String = TxtRecevie.Text
            Dim mSumchange As String = TxtChange.Text

            ' One printed row per View_sale row, in Item order, each 20 units below the previous
            ' one.
            For intRowsCount = 0 To myDt.Tables("View_sale").Rows.Count - 1

                ' The description is cut to its first 25 characters so it stays left of the
                ' quantity column.
                mDes = Mid(myDt.Tables("View_sale").Rows(intRowsCount)("Stdes"), 1, 25)
                mQuan = Format(myDt.Tables("View_sale").Rows(intRowsCount)("Quan"), "##,##0.00")
                mPrice = Format(myDt.Tables("View_sale").Rows(intRowsCount)("Price"), "##,##0.00")
                mAmount = Format(myDt.Tables("View_sale").Rows(intRowsCount)("Amount"), "##,##0.00")

                e.Graphics.DrawString(mDes, mFont, Brushes.Black, intNumLeft, intNumTop)
                ' Numbers are roughly right-aligned by moving them left by CountDigit. Example:
                ' 1234.5 formats as "1,234.50", 8 characters, giving 20, so the amount starts at x
                ' 255 - 20 = 235.
                e.Graphics.DrawString(mQuan, mFont, Brushes.Black, intNumLeft + 160 - CountDigit(mQuan), intNumTop)
                e.Graphics.DrawString(mPrice, mFont, Brushes.Black, intNumLeft + 205 - CountDigit(mPrice), intNumTop)
                e.Graphics.DrawString(mAmount, mFont, Brushes.Black, intNumLeft + 255 - CountDigit(mAmount), intNumTop)
                intNumTop = intNumTop + 20
            Next

            e.Graphics.DrawString("-----------------------------------------------------------------------", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("                                          " & "รวมทั้งสิ้น", mFont, Brushes.Black, intNumLeft, intNumTop)
            ' Totals use the same 255 right edge as the item amounts, so they line up under that
            ' column.
            e.Graphics.DrawString(mSumtotal, mFont, Brushes.Black, intNumLeft + 255 - CountDigit(mSumtotal), intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("                                          " & "รับเงิน", mFont, Brushes.Black, intNumLeft, intNumTop)
            e.Graphics.DrawString(mSumrecive, mFont, Brushes.Black, intNumLeft + 255 - CountDigit(mSumrecive), intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("                                          " & "เงินทอน", mFont, Brushes.Black, intNumLeft, intNumTop)
            e.Graphics.DrawString(mSumchange, mFont, Brushes.Black, intNumLeft + 255 - CountDigit(mSumchange), intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("-----------------------------------------------------------------------", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20


            If mTaxtype <> "3" Then
                ' A rate of 0 prints the VAT-exempt line; otherwise the rate from the first row is
                ' printed inside the VAT-included sentence.
                If myDt.Tables("View_sale").Rows(0)("Taxrate") = 0 Then
                    e.Graphics.DrawString("               รายการสินค้านี้ได้รับการยกเว้นภาษีมูลค่าเพิ่ม", mFont, Brushes.Black, intNumLeft, intNumTop)
                Else
                    e.Graphics.DrawString("          ราคานี้ได้รวมภาษีมูลค่าเพิ่ม" & " " & "อัตรา" & " " & CStr(myDt.Tables("View_sale").Rows(0)("Taxrate")) & " % ไว้แล้ว", mFont, Brushes.Black, intNumLeft, intNumTop)
                End If
                intNumTop = intNumTop + 20
            End If

            e.Graphics.DrawString("                            ** ขอบคุณที่ใช้บริการ **", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            myConn.Close()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            myConn.Close()

        Finally
            ' Finally runs on every path, including the early exit for an empty result, so the
            ' wait cursor is always reset.
            Cursor.Current = Cursors.Default
            myConn.Close()
        End Try

    End Sub

    Private Sub PrintBillSlip5_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintBillSlip5.PrintPage
        ' Draws the narrow receipt slip for PrintBillSlip5 in the same way as
        ' PrintBillSlip8_PrintPage, with a tighter layout. The phone and Tax ID get their own
        ' lines, descriptions are cut shorter, and columns end at x 185 instead of 255.
        Dim mySql As String = ""
        Dim myDt As DataSet

        Select Case myDatabasetype
            Case 0
                myConn = New OleDb.OleDbConnection
                myCmd = New OleDb.OleDbCommand
            Case ClassLibrary.EnumDatabaseType.mySqlserver
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case 2
                myConn = New MySql.Data.MySqlClient.MySqlConnection
                myCmd = New MySql.Data.MySqlClient.MySqlCommand
        End Select

        Try
            Cursor.Current = Cursors.WaitCursor

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            mySql = "Select * From View_sale  Where Docno=@Docno Order by Item "

            Select Case myDatabasetype
                Case 0
                    myAdapter = New OleDb.OleDbDataAdapter
                    myAdapter.SelectCommand = New OleDb.OleDbCommand(Replace(mySql, "@Docno", "?"), myConn)
                    myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", Text)

                Case ClassLibrary.EnumDatabaseType.mySqlserver
                    myAdapter = New SqlClient.SqlDataAdapter
                    myAdapter.SelectCommand = New SqlClient.SqlCommand(mySql, myConn)
                    myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", Text)
                Case 2
                    myAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter
                    myAdapter.SelectCommand = New MySql.Data.MySqlClient.MySqlCommand(mySql, myConn)
                    myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", Text)
            End Select

            myDt = New DataSet

            myAdapter.Fill(myDt, "View_sale")

            If myDt.Tables("View_sale").Rows.Count = 0 Then
                myConn.Close()
                Exit Sub
            End If

            Dim intRowsCount As Integer
            Dim intNumLeft As Integer = 0
            Dim intNumTop As Integer = 0

            Dim mDes As String = ""
            Dim mQuan As String = ""
            Dim mPrice As String = ""
            Dim mAmount As String = ""

            Dim mFont As Font
            Dim mFontBig As Font


            Dim mTaxtype As String = Trim(myDt.Tables("View_sale").Rows(0)("Taxtype"))
            Dim mTaxBranch As String = "00000"
            Dim mTaxBranchDes As String = ""

            mFont = LbFont.Font
            mFontBig = LbFontBig.Font

            e.Graphics.DrawString(myCompanyName, mFontBig, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 30
            If mTaxtype <> "3" Then
                e.Graphics.DrawString(myCompanyAddr1, mFont, Brushes.Black, intNumLeft, intNumTop)
                intNumTop = intNumTop + 20

                e.Graphics.DrawString(myCompanyAddr2, mFont, Brushes.Black, intNumLeft, intNumTop)
                intNumTop = intNumTop + 20
            End If

            ' Unlike the wider slip, the phone line is drawn for every tax type, including "3",
            ' whenever a number is set.
            If Trim(myCompanyTel).Length > 0 Then
                e.Graphics.DrawString("โทร." & myCompanyTel, mFont, Brushes.Black, intNumLeft, intNumTop)
                intNumTop = intNumTop + 20
            End If

            If mTaxtype <> "3" Then
                If mTaxBranch = "00000" Then
                    e.Graphics.DrawString("[  /  ]" & " " & "สำนักงานใหญ่", mFont, Brushes.Black, intNumLeft, intNumTop)
                Else
                    e.Graphics.DrawString("[     ]" & " " & "สำนักงานใหญ่", mFont, Brushes.Black, intNumLeft, intNumTop)
                End If
                intNumTop = intNumTop + 20

                ' Example with a tax header and a phone number: name y=0, addresses y=30 and 50,
                ' phone y=70, head office y=90, this line y=110, title y=130, document number
                ' y=150.
                e.Graphics.DrawString("Tax ID " & myCompanyTax, mFont, Brushes.Black, intNumLeft, intNumTop)
                intNumTop = intNumTop + 20

                If mTaxBranch <> "00000" Then
                    e.Graphics.DrawString("[  /  ]" & " " & "สาขาที่ออกใบกำกับภาษี" & " " & "สาขาที่ " & mTaxBranch, mFont, Brushes.Black, intNumLeft, intNumTop)
                    intNumTop = intNumTop + 20
                    e.Graphics.DrawString("        " & mTaxBranchDes, mFont, Brushes.Black, intNumLeft, intNumTop)
                    intNumTop = intNumTop + 20
                End If

                e.Graphics.DrawString("                   ใบกำกับภาษีอย่างย่อ ", mFont, Brushes.Black, intNumLeft, intNumTop)
            Else
                e.Graphics.DrawString("                  ใบเสร็จรับเงินอย่างย่อ ", mFont, Brushes.Black, intNumLeft, intNumTop)
            End If

            intNumTop = intNumTop + 20

            e.Graphics.DrawString("เลขที่ : " & myDt.Tables("View_sale").Rows(0)("Docno"), mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("วันที่ : " & myDt.Tables("View_sale").Rows(0)("Days") & " เวลา : " & myDt.Tables("View_sale").Rows(0)("Times"), mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("นามผู้ซื้อ : " & myDt.Tables("View_sale").Rows(0)("Arname"), mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("-------------------------------------------------------", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("     รายการ              จำนวน      ราคา     รวมเงิน  ", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("-------------------------------------------------------", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            'รายการสินค้า
            Dim mSumtotal As String = TxtTotalall.Text
            Dim mSumrecive As String = TxtRecevie.Text
            Dim mSumchange As String = TxtChange.Text

            For intRowsCount = 0 To myDt.Tables("View_sale").Rows.Count - 1

                ' Only 15 characters of the description fit before the quantity column on this
                ' narrower slip.
                mDes = Mid(myDt.Tables("View_sale").Rows(intRowsCount)("Stdes"), 1, 15)
                mQuan = Format(myDt.Tables("View_sale").Rows(intRowsCount)("Quan"), "##,##0.00")
                mPrice = Format(myDt.Tables("View_sale").Rows(intRowsCount)("Price"), "##,##0.00")
                mAmount = Format(myDt.Tables("View_sale").Rows(intRowsCount)("Amount"), "##,##0.00")

                e.Graphics.DrawString(mDes, mFont, Brushes.Black, intNumLeft, intNumTop)
                ' Example: "1,234.50" has 8 characters, so CountDigit gives 20 and the amount is
                ' drawn from x 185 - 20 = 165.
                e.Graphics.DrawString(mQuan, mFont, Brushes.Black, intNumLeft + 95 - CountDigit(mQuan), intNumTop)
                e.Graphics.DrawString(mPrice, mFont, Brushes.Black, intNumLeft + 140 - CountDigit(mPrice), intNumTop)
                e.Graphics.DrawString(mAmount, mFont, Brushes.Black, intNumLeft + 185 - CountDigit(mAmount), intNumTop)
                intNumTop = intNumTop + 20
            Next

            e.Graphics.DrawString("-------------------------------------------------------", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("   " & "รวมทั้งสิ้น", mFont, Brushes.Black, intNumLeft, intNumTop)
            e.Graphics.DrawString(mSumtotal, mFont, Brushes.Black, intNumLeft + 185 - CountDigit(mSumtotal), intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("   " & "รับเงิน", mFont, Brushes.Black, intNumLeft, intNumTop)
            e.Graphics.DrawString(mSumrecive, mFont, Brushes.Black, intNumLeft + 185 - CountDigit(mSumrecive), intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("   " & "เงินทอน", mFont, Brushes.Black, intNumLeft, intNumTop)
            e.Graphics.DrawString(mSumchange, mFont, Brushes.Black, intNumLeft + 185 - CountDigit(mSumchange), intNumTop)
            intNumTop = intNumTop + 20

            e.Graphics.DrawString("-------------------------------------------------------", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            If mTaxtype <> "3" Then

                If myDt.Tables("View_sale").Rows(0)("Taxrate") = 0 Then
                    e.Graphics.DrawString("   รายการสินค้านี้ได้รับการยกเว้นภาษีมูลค่าเพิ่ม", mFont, Brushes.Black, intNumLeft, intNumTop)
                Else
                    ' The VAT sentence prints the first row's rate, e.g. 7, followed by " % ".
                    e.Graphics.DrawString("     ราคานี้รวมภาษีมูลค่าเพิ่ม" & " " & CStr(myDt.Tables("View_sale").Rows(0)("Taxrate")) & " % ไว้แล้ว", mFont, Brushes.Black, intNumLeft, intNumTop)
                End If
                intNumTop = intNumTop + 20
            End If
            e.Graphics.DrawString("               ** ขอบคุณที่ใช้บริการ **", mFont, Brushes.Black, intNumLeft, intNumTop)
            intNumTop = intNumTop + 20

            myConn.Close()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            myConn.Close()

        Finally
            Cursor.Current = Cursors.Default
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns how far to move a number left so numbers of different lengths end near the same x.
    ''' Trimmed lengths 4 to 12 give 5 × (length − 4), e.g. "12.50" (5) gives 5 and "1,234.50" (8)
    ''' gives 20. Any other length, including empty text or more than 12 characters, gives 0.
    ''' </summary>
    Function CountDigit(ByVal mNum As String) As Integer
        Dim digit As Integer = 0
        If Trim(mNum).Length = 4 Then
            digit = 0
        End If
        If Trim(mNum).Length = 5 Then
            digit = 5
        End If
        If Trim(mNum).Length = 6 Then
            digit = 10
        End If
        If Trim(mNum).Length = 7 Then
            digit = 15
        End If
        If Trim(mNum).Length = 8 Then
            digit = 20
        End If
        If Trim(mNum).Length = 9 Then
            digit = 25
        End If
        If Trim(mNum).Length = 10 Then
            digit = 30
        End If
        If Trim(mNum).Length = 11 Then
            digit = 35
        End If
        If Trim(mNum).Length = 12 Then
            digit = 40
        End If
        Return digit

    End Function


End Class
