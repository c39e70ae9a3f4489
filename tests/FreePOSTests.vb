Imports System.IO
Imports FreePOS

''' <summary>The till's jobs, each started from the main window as the program starts it.</summary>
Public Class FreePOSTests
    ''' <summary>
    ''' Uses the default instance from My.Forms, so each test drives the same form object the
    ''' program would open, and Show runs its load code.
    ''' </summary>
    Private Function Start() As Frm_Main
        Dim mForm As Frm_Main = FreePOS.My.MyProject.Forms.Frm_Main
        mForm.Show()
        Return mForm
    End Function

    ''' <summary>
    ''' Each code is typed into the input box and confirmed with Enter, one sale step per code, in
    ''' the order given.
    ''' </summary>
    Private Sub Sell(ByVal mForm As Frm_Main, ByVal ParamArray codes() As String)
        For Each mCode As String In codes
            mForm.TxtAdd.Text = mCode
            mForm.BtnEnter.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub Start_connects_and_loads_the_company_row()
        Ui.Run(Sub()
                   ' The company row is changed before the form loads, so the labels and the
                   ' myPrinttype global must come from the database rather than from defaults; tax
                   ' mode 2 leaves BtnTypetax2 showing and hides BtnTypetax1.
                   Exec("Update Company Set Settax='2', Taxrate=10, Printtype='3'")
                   Dim mForm As Frm_Main = Start()
                   Assert.Equal("C-Database Status : Connect OK !", mForm.LbDataStatus.Text)
                   Assert.Equal("2", mForm.LbTax.Text)
                   Assert.True(mForm.BtnTypetax2.Visible And Not mForm.BtnTypetax1.Visible)
                   Assert.Equal("10", mForm.LbTaxrate.Text)
                   Assert.Equal("3", myPrinttype)
                   Assert.Equal(Now.Date.ToString("d"), mForm.LbDate.Text)
                   ' Only checks that the clock label holds something other than the midnight
                   ' text.
                   Assert.NotEqual("00:00:00", mForm.LbTime.Text)
                   Assert.Equal(0, mForm.GridView.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_without_the_database_shows_no_connection()
        Ui.Run(Sub()
                   ' With the database file gone, Open throws a file-not-found error, and the form
                   ' must fall back to the no-connection state and show the setup button.
                   File.Delete(Ui.Database)
                   Ui.Answer(Reply(), Reply())
                   Dim mForm As Frm_Main = Start()
                   Assert.Equal("N-Database Status : No Connection", mForm.LbDataStatus.Text)
                   Assert.True(mForm.Btn_Adddata.Visible)
                   Assert.StartsWith("ไม่สามารถติดต่อกับฐานข้อมูล", Ui.Messages(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Sell_by_code_opens_a_bill_and_takes_stock()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   ' The keypad spells 1, 0, 1 into the input, so the first sale is product 101,
                   ' entered without the Sell helper.
                   mForm.Btn1.PerformClick()
                   mForm.Btn0.PerformClick()
                   mForm.Btn1.PerformClick()
                   mForm.BtnEnter.PerformClick()
                   Sell(mForm, "102", "101")
                   Assert.Equal("00001", mForm.LbDocno.Text)
                   Assert.Equal(2, mForm.GridView.RowCount)
                   ' Product 101 was entered twice and merged into one line with quantity 2, so
                   ' there are two rows and not three; 2 × 50 + 40 gives the 140.00 total.
                   Assert.Equal(2D, mForm.GridView.GetRowCellValue(0, mForm.GridView.Columns("Quan")))
                   Assert.Equal("140.00", mForm.TxtTotal.Text)
                   Assert.Equal(1L, Scalar("Select Count(*) From Salehead Where Docno='00001'"))
                   Assert.Equal(2L, Scalar("Select Quan From Saledetail Where Docno='00001' And Stcode='101'"))
                   ' Stock drops by the quantity sold: 101 goes from 100 to 98 and 102 from 50 to
                   ' 49, and the document counter is now 1.
                   Assert.Equal(98L, Scalar("Select Quan From Stcode Where Stcode='101'"))
                   Assert.Equal(49L, Scalar("Select Quan From Stcode Where Stcode='102'"))
                   Assert.Equal(1L, Scalar("Select Saledocrun From Docno"))
                   ' The trigger makes every later insert into Saledetail fail, so the next sale
                   ' of 102 must leave stock and lines as they were: the stock update and the line
                   ' insert succeed or fail together.
                   Exec("Create Trigger Refuse Before Insert On Saledetail Begin Select Raise(Abort, 'refused'); End")
                   Ui.Answer(Reply())
                   Sell(mForm, "102")
                   Assert.Equal(98L, Scalar("Select Quan From Stcode Where Stcode='101'"))
                   Assert.Equal(49L, Scalar("Select Quan From Stcode Where Stcode='102'"))
                   Assert.Equal(2L, Scalar("Select Count(*) From Saledetail"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Filled inside the payment dialog by Pay and read by the test after the dialog has closed.
    ''' </summary>
    Private mChange As String

    ''' <summary>Pays the amount in the payment dialog, notes the change, and closes the sale.</summary>
    Private Function Pay(ByVal amount As String, ByVal ParamArray printed() As Action(Of Form)) As Action(Of Form)
        Return Sub(f)
                   Dim mReceive As Frm_Recevie = CType(f, Frm_Recevie)
                   ' A label shorter than one line of its font draws no text, so the totals would
                   ' be invisible even though their Text is right.
                   For Each mLabel As Label In {mReceive.TxtTotalall, mReceive.TxtChange}
                       Assert.True(mLabel.Height >= TextRenderer.MeasureText(mLabel.Text, mLabel.Font).Height, mLabel.Name & " is lower than its font's line: no text is drawn")
                   Next
                   mReceive.TxtRecevie.Text = amount
                   Ui.Answer(printed)
                   ' Enter works out the change; it is recorded before the sale closes and the
                   ' dialog goes away.
                   mReceive.BtnEnter.PerformClick()
                   mChange = mReceive.TxtChange.Text
                   mReceive.BtnCloseSale.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub Payment_previews_the_receipt_and_closes_the_sale()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "101", "102")
                   ' Products 101 and 102 come to 50 + 40 = 90, so paying 200 leaves 110.00
                   ' change; Thaibaht holds that 90 written out in Thai.
                   Ui.Answer(Pay("200", ReadReport()))
                   mForm.BtnReceive.PerformClick()
                   Assert.StartsWith("Preview - Rep_saletaxbillreceipttax.mrt" & vbLf, Ui.Report)
                   Assert.Contains("Companyname = My Shop", Ui.Report)
                   Assert.Contains("Thaibaht = เก้าสิบบาทถ้วน", Ui.Report)
                   Assert.Contains("00001", Ui.Report)
                   Assert.Equal("110.00", mChange)
                   ' After payment the bill is closed: no document number, no lines and a zero
                   ' total.
                   Assert.Equal("-", mForm.LbDocno.Text)
                   Assert.Equal(0, mForm.GridView.RowCount)
                   Assert.Equal("0.00", mForm.TxtTotal.Text)
               End Sub)
    End Sub

    <Theory>
    <InlineData("2")>
    <InlineData("3")>
    Public Sub Payment_prints_a_slip_by_printtype(ByVal printtype As String)
        ' The slip is looked for as a new PDF under $HOME/PDF, counted against the files present
        ' before the test.
        Dim mFolder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim mBefore As Integer = If(Directory.Exists(mFolder), Directory.GetFiles(mFolder, "*.pdf").Length, 0)
        Ui.Run(Sub()
                   Exec("Update Company Set Printtype='" & printtype & "'")
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "101")
                   ' Product 101 costs 50, so paying 100 leaves 50.00.
                   Ui.Answer(Pay("100"))
                   mForm.BtnReceive.PerformClick()
                   Assert.Equal("50.00", mChange)
               End Sub)
        Dim mWait As Stopwatch = Stopwatch.StartNew()
        ' The slip may be written after the window work has finished, so the folder is polled
        ' every 200 ms for up to 30 seconds.
        Do Until Directory.Exists(mFolder) AndAlso Directory.GetFiles(mFolder, "*.pdf").Length > mBefore OrElse mWait.Elapsed.TotalSeconds > 30
            Threading.Thread.Sleep(200)
        Loop
        Assert.True(Directory.GetFiles(mFolder, "*.pdf").Length > mBefore, "no slip in " & mFolder)
    End Sub

    <Fact>
    Public Sub Payment_refuses_short_or_non_numeric_money()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "101")
                   ' Three payment dialogs in turn: the first pays 40 against a total of 50 and
                   ' then types "..", which is not a number; the second and third close the sale
                   ' without pressing Enter.
                   Ui.Answer(Sub(f)
                                 Dim mReceive As Frm_Recevie = CType(f, Frm_Recevie)
                                 Ui.Answer(Reply(), Reply())
                                 mReceive.TxtRecevie.Text = "40"
                                 mReceive.BtnEnter.PerformClick()
                                 mReceive.BtnClear.PerformClick()
                                 mReceive.BtnDot.PerformClick()
                                 mReceive.BtnDot.PerformClick()
                                 mReceive.BtnEnter.PerformClick()
                                 mReceive.Close()
                             End Sub,
                             Sub(f)
                                 Dim mReceive As Frm_Recevie = CType(f, Frm_Recevie)
                                 Ui.Answer(Reply())
                                 mReceive.TxtRecevie.Text = "60"
                                 mReceive.BtnCloseSale.PerformClick()
                                 mReceive.Close()
                             End Sub,
                             Sub(f)
                                 Dim mReceive As Frm_Recevie = CType(f, Frm_Recevie)
                                 Ui.Answer(Reply())
                                 mReceive.BtnClear.PerformClick()
                                 mReceive.Btn1.PerformClick()
                                 mReceive.Btn0.PerformClick()
                                 mReceive.Btn0.PerformClick()
                                 mReceive.BtnCloseSale.PerformClick()
                                 mReceive.Close()
                             End Sub)
                   mForm.BtnReceive.PerformClick()
                   mForm.BtnReceive.PerformClick()
                   mForm.BtnReceive.PerformClick()
                   ' Four refusals in order: short money, non-numeric input, then change not
                   ' worked out twice. The bill stays at 00001 because none of the three attempts
                   ' closed it.
                   Assert.Equal({"ยอดที่รับมา น้อยกว่ายอดที่ชำระ ", "ต้องกรอกเป็นตัวเลขเท่านั้น ", "เงินทอนยังไม่ได้คำนวณ กรุณากด Enter", "เงินทอนยังไม่ได้คำนวณ กรุณากด Enter"}, Ui.Messages)
                   Assert.Equal("00001", mForm.LbDocno.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Tax_mode_3_previews_the_plain_bill()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "201")
                   ' Two presses move the tax mode from 1 to 2 and then to 3, where the plain bill
                   ' report is used in place of the tax receipt.
                   mForm.BtnTypetax1.PerformClick()
                   mForm.BtnTypetax2.PerformClick()
                   Ui.Answer(Pay("65.50", ReadReport()))
                   mForm.BtnReceive.PerformClick()
                   Assert.StartsWith("Preview - Rep_saletempbill.mrt" & vbLf, Ui.Report)
                   ' In mode 3 no tax is added, so paying exactly 65.50 for product 201 leaves no
                   ' change.
                   Assert.Equal("0.00", mChange)
               End Sub)
    End Sub

    <Fact>
    Public Sub Database_setup_saves_the_options_and_connects()
        Ui.Run(Sub()
                   File.Delete(Ui.Database)
                   Ui.Answer(Reply(), Reply())
                   Dim mForm As Frm_Main = Start()
                   Ui.Reset()
                   mForm.Btn_Adddata.PerformClick()
                   ' Clicking twice must still leave exactly one setup window, which Single
                   ' checks.
                   mForm.Btn_Adddata.PerformClick()
                   Dim mSetup As Frm_Datalogin = Application.OpenForms.OfType(Of Frm_Datalogin).Single()
                   ' The path field is filled from the second line of DatabaseOption.txt.
                   Dim mSaved As String = File.ReadAllLines(Path.Combine(Ui.Folder, "DatabaseOption.txt"))(1)
                   Assert.Equal(mSaved, mSetup.txt_accdata.Text)
                   Ui.Answer(Reply(DialogResult.Cancel))
                   ' Cancelling the file dialog must leave the path as it was.
                   mSetup.btn_openfile.PerformClick()
                   Assert.Equal(mSaved, mSetup.txt_accdata.Text)
                   mSetup.txt_accdata.Text = ""
                   Ui.Answer(Reply())
                   mSetup.btn_connect.PerformClick()
                   Assert.Equal("กรุณาเลือกฐานข้อมูลที่ต้องการ", Ui.Messages.Last())
                   mSetup.txt_accdata.Text = Ui.Database
                   Ui.Answer(Reply())
                   mSetup.btn_save.PerformClick()
                   ' Saving writes three lines: "0", the database path and "1".
                   Assert.Equal({"0", Ui.Database, "1"}, File.ReadAllLines(Path.Combine(Ui.Folder, "DatabaseOption.txt")))
                   mSetup.btn_connect.PerformClick()
                   Assert.Equal("C-Database Status : Access Database [ " & Ui.Database & " ]", mForm.LbDataStatus.Text)
                   Assert.True(mForm.LbConnect.Visible)
                   ' A successful connection puts the path in the status label, shows LbConnect
                   ' and closes the setup window.
                   Assert.True(mSetup.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Unknown_code_adds_nothing_and_empty_input_warns()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   ' An unknown code adds no line, opens no bill and raises no message; only the
                   ' empty input below produces the single warning.
                   Sell(mForm, "999")
                   Ui.Answer(Reply())
                   Sell(mForm, "")
                   Assert.Equal(0, mForm.GridView.RowCount)
                   Assert.Equal("-", mForm.LbDocno.Text)
                   Assert.Equal({"กรุณาป้อนข้อมูลโปรดตรวจสอบ !"}, Ui.Messages)
                   Assert.Equal(0L, Scalar("Select Count(*) From Salehead"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Keypad_back_and_clear_edit_the_input()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   mForm.Btn2.PerformClick()
                   mForm.BtnDot.PerformClick()
                   mForm.Btn5.PerformClick()
                   Assert.Equal("2.5", mForm.TxtAdd.Text)
                   ' Back removes one character from the end ("2.5" becomes "2."), and the clear
                   ' button empties the field.
                   mForm.Btnback.PerformClick()
                   Assert.Equal("2.", mForm.TxtAdd.Text)
                   mForm.BtnDelate.PerformClick()
                   Assert.Equal("", mForm.TxtAdd.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Enter_key_in_the_input_sells()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   mForm.TxtAdd.Text = "102"
                   ' The private KeyDown handler is called by name with an Enter key, which must
                   ' sell just as the Enter button does.
                   Ui.Invoke(mForm, "TxtAdd_KeyDown", mForm.TxtAdd, New KeyEventArgs(Keys.Enter))
                   Assert.Equal(1, mForm.GridView.RowCount)
                   Assert.Equal(49L, Scalar("Select Quan From Stcode Where Stcode='102'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Search_picks_a_product_to_sell()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Dim mRows As Integer
                   ' The first search types "tea", which matches one row, and picks it; the second
                   ' search is closed without a pick, so it must add nothing, leaving one line and
                   ' stock 102 at 49.
                   Ui.Answer(Sub(f)
                                 Dim mSearch As ClassLibrary.Frm_Search = CType(f, ClassLibrary.Frm_Search)
                                 mSearch.TxtSeek.Text = "tea"
                                 mRows = mSearch.GridStcode.Rows.Count
                                 Ui.Invoke(mSearch, "PickStcode")
                             End Sub,
                             Sub(f) f.Close())
                   mForm.ButtonSearch.PerformClick()
                   mForm.ButtonSearch.PerformClick()
                   Assert.Equal(1, mRows)
                   Assert.Equal(1, mForm.GridView.RowCount)
                   Assert.Equal("102", mForm.GridView.GetFocusedRowCellValue("Stcode"))
                   Assert.Equal(49L, Scalar("Select Quan From Stcode Where Stcode='102'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Quantity_and_price_of_the_focused_line()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "101")
                   mForm.TxtAdd.Text = "3"
                   mForm.BtnQuan.PerformClick()
                   mForm.TxtAdd.Text = "45"
                   mForm.BtnAddprice.PerformClick()
                   ' The quantity and the price apply to the focused line: 3 × 45 = 135. Stock
                   ' falls by 3, from 100 to 97, and the bill head's total follows.
                   Assert.Equal(135D, mForm.GridView.GetFocusedRowCellValue("Amount"))
                   Assert.Equal("135.00", mForm.TxtTotal.Text)
                   Assert.Equal(97L, Scalar("Select Quan From Stcode Where Stcode='101'"))
                   Assert.Equal(135L, Scalar("Select Totalall From Salehead"))
               End Sub)
    End Sub

    Private Function Discount(ByVal amount As String, ByVal button As String) As Action(Of Form)
        Return Sub(f)
                   ' "Calc" is the discount form's calculator field, whose Text holds the number
                   ' entered.
                   f.Controls("Calc").Text = amount
                   CType(f.Controls(button), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Refuses a calculator that holds no number, then presses F9 in the calculator as the
    ''' keyboard does: the key reaches the form only through its key preview.
    ''' </summary>
    Private Function NoNumberThenF9(ByVal text As String, ByVal button As String) As Action(Of Form)
        Return Sub(f)
                   Dim mCalc As Control = f.Controls("Calc")
                   Ui.Answer(Reply())
                   mCalc.Text = text
                   CType(f.Controls(button), Button).PerformClick()
                   ' &H100 is WM_KEYDOWN; it goes through the calculator's ProcessKeyPreview,
                   ' which passes it up to the form's key preview, where F9 must close the form.
                   Ui.Invoke(mCalc, "ProcessKeyPreview", Message.Create(mCalc.Handle, &H100, New IntPtr(Keys.F9), IntPtr.Zero))
                   Assert.False(f.Visible, "F9 did not close " & f.Name)
               End Sub
    End Function

    <Fact>
    Public Sub Bill_discount_in_percent_or_money()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "101", "102")
                   ' A 10% discount on the 90 total is 9.00, which leaves 81.00.
                   Ui.Answer(Discount("10", "BtnReducepercent"))
                   mForm.BtnReduce.PerformClick()
                   Assert.Equal("9.00", mForm.LbReduceitemmoney.Text)
                   Assert.Equal("81.00", mForm.TxtTotal.Text)
                   ' A 20 money discount gives 70.00, which is 90 − 20, so it replaces the percent
                   ' discount rather than adding to it.
                   Ui.Answer(Discount("20", "BtnReducemoney"))
                   mForm.BtnReduce.PerformClick()
                   Assert.Equal("70.00", mForm.TxtTotal.Text)
                   Assert.Equal(20L, Scalar("Select Totalreducemoney From Salehead"))
                   Ui.Answer(NoNumberThenF9("", "BtnReducemoney"))
                   mForm.BtnReduce.PerformClick()
                   ' Only the empty calculator raises a message; the F9 close afterwards adds
                   ' none.
                   Assert.Equal("ต้องกรอกเป็นตัวเลขเท่านั้น ", Ui.Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub Line_discount_in_percent_or_money()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   ' This gives row 0 as product 102 at 40 and row 1 as product 101 × 2 at 100,
                   ' with the focus on row 1, the last line added.
                   Sell(mForm, "102", "101", "101")
                   Ui.Answer(Discount("10", "BtnReducepercent"))
                   mForm.BtnReducelist.PerformClick()
                   Assert.Equal(10D, mForm.GridView.GetRowCellValue(1, mForm.GridView.Columns("Reduceitemmoney")))
                   ' 10% of that line's 100 is 10, leaving 90.
                   Assert.Equal(90D, mForm.GridView.GetRowCellValue(1, mForm.GridView.Columns("Amount")))
                   mForm.BtnUp.PerformClick()
                   Ui.Answer(Discount("5", "BtnReducemoney"))
                   mForm.BtnReducelist.PerformClick()
                   ' After moving up to row 0, 40 − 5 = 35, so the total is 90 + 35 = 125.00.
                   Assert.Equal(35D, mForm.GridView.GetRowCellValue(0, mForm.GridView.Columns("Amount")))
                   Assert.Equal("125.00", mForm.TxtTotal.Text)
                   Assert.Equal(90L, Scalar("Select Amount From Saledetail Where Stcode='101'"))
                   ' An empty calculator and an "x" are both refused, one message each, and the
                   ' total is unchanged.
                   Ui.Answer(NoNumberThenF9("", "BtnReducepercent"), NoNumberThenF9("x", "BtnReducemoney"))
                   mForm.BtnReducelist.PerformClick()
                   mForm.BtnReducelist.PerformClick()
                   Assert.Equal("125.00", mForm.TxtTotal.Text)
                   Assert.Equal(2, Ui.Messages.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Customer_code_fills_the_customer_or_falls_back_to_cash()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   mForm.TxtAdd.Text = "C01"
                   mForm.BtnCustomer.PerformClick()
                   Assert.Equal("Somchai", mForm.LbArname.Text)
                   Assert.Equal("0812345678", mForm.LbArtel.Text)
                   ' Choosing a customer on an empty till already opens bill 00001 and stores the
                   ' customer code in it.
                   Assert.Equal("C01", Scalar("Select Arcode From Salehead Where Docno='00001'"))
                   mForm.TxtAdd.Text = "X9"
                   mForm.BtnCustomer.PerformClick()
                   ' An unknown code falls back to the cash customer: code "-" with the cash name,
                   ' also written to the bill.
                   Assert.Equal("-", mForm.LbArcode.Text)
                   Assert.Equal("สด", mForm.LbArname.Text)
                   Assert.Equal("-", Scalar("Select Arcode From Salehead Where Docno='00001'"))
                   Exec("Insert Into Arcode (Arcode, Arname) Values ('C02', 'Nid')")
                   mForm.TxtAdd.Text = "C02"
                   mForm.BtnCustomer.PerformClick()
                   ' A customer row with no fax shows an empty fax label.
                   Assert.Equal({"C02", "Nid", ""}, {mForm.LbArcode.Text, mForm.LbArname.Text, mForm.LbArfax.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub Tax_mode_goes_included_added_none()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "101")
                   ' Tax mode 1 takes the tax out of the price: 50 / 1.07 = 46.73 before tax and
                   ' 3.27 tax. Mode 2 adds 7% on top, giving 53.50. Mode 3 charges no tax, and the
                   ' next press returns to mode 1.
                   Assert.Equal({"50.00", "46.73", "3.27"}, {mForm.LbTotalall.Text, mForm.LbTotaltrade.Text, mForm.LbTotaltax.Text})
                   mForm.BtnTypetax1.PerformClick()
                   Assert.Equal({"2", "53.50", "50.00", "3.50"}, {mForm.LbTax.Text, mForm.LbTotalall.Text, mForm.LbTotaltrade.Text, mForm.LbTotaltax.Text})
                   mForm.BtnTypetax2.PerformClick()
                   Assert.Equal({"3", "50.00", "50.00", "0.00"}, {mForm.LbTax.Text, mForm.LbTotalall.Text, mForm.LbTotaltrade.Text, mForm.LbTotaltax.Text})
                   mForm.BtnTypetax3.PerformClick()
                   Assert.Equal("1", mForm.LbTax.Text)
                   Assert.True(mForm.BtnTypetax1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Remove_a_line_then_all_lines_gives_the_stock_back()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "101", "101", "102")
                   ' Moving up puts the focus on the merged 101 line (quantity 2), so removing it
                   ' returns 2 to stock (98 back to 100) and leaves only 102 at 40.
                   mForm.BtnUp.PerformClick()
                   mForm.BtnRemoveitem.PerformClick()
                   Assert.Equal(1, mForm.GridView.RowCount)
                   Assert.Equal(100L, Scalar("Select Quan From Stcode Where Stcode='101'"))
                   Assert.Equal("102", Scalar("Select Group_Concat(Stcode) From Saledetail"))
                   Assert.Equal("40.00", mForm.TxtTotal.Text)
                   mForm.BtnRemoveallitem.PerformClick()
                   Assert.Equal(0, mForm.GridView.RowCount)
                   Assert.Equal(50L, Scalar("Select Quan From Stcode Where Stcode='102'"))
                   Assert.Equal(0L, Scalar("Select Count(*) From Saledetail"))
                   Assert.Equal("0.00", mForm.TxtTotal.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Move_the_focus_up_and_down_the_lines()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "101", "102", "201")
                   ' The newest line has the focus; three moves up stop at row 0, and moves down
                   ' stop at the last row, 2.
                   Assert.Equal(2, mForm.GridView.FocusedRowHandle)
                   mForm.BtnUp.PerformClick()
                   mForm.BtnUp.PerformClick()
                   mForm.BtnUp.PerformClick()
                   Assert.Equal(0, mForm.GridView.FocusedRowHandle)
                   mForm.BtnDown.PerformClick()
                   Assert.Equal(1, mForm.GridView.FocusedRowHandle)
                   mForm.BtnDown.PerformClick()
                   mForm.BtnDown.PerformClick()
                   Assert.Equal(2, mForm.GridView.FocusedRowHandle)
               End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_the_sale_gives_the_stock_back_and_deletes_the_bill()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   Sell(mForm, "101", "102", "102")
                   mForm.BtnCancalall.PerformClick()
                   Assert.Equal("-", mForm.LbDocno.Text)
                   Assert.Equal(0, mForm.GridView.RowCount)
                   Assert.Equal(100L, Scalar("Select Quan From Stcode Where Stcode='101'"))
                   Assert.Equal(50L, Scalar("Select Quan From Stcode Where Stcode='102'"))
                   Assert.Equal(0L, Scalar("Select Count(*) From Salehead"))
                   Assert.Equal(0L, Scalar("Select Count(*) From Saledetail"))
                   Sell(mForm, "201")
                   ' The cancelled bill's number is not reused: the next bill is 00002.
                   Assert.Equal("00002", mForm.LbDocno.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Exit_closes_the_main_window()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   mForm.BtnExit.PerformClick()
                   ' Exit hides the main window, so it is no longer Visible.
                   Assert.False(mForm.Visible)
               End Sub)
    End Sub
End Class
