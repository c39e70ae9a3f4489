Imports RenbeTo

''' <summary>The stock adjustment window's jobs, started as RenbeTo's start opens it.</summary>
Public Class RenbeToTests
    ''' <summary>
    ''' ReadSettings runs first so the company and user globals hold the database's values before
    ''' the form loads. Show opens the form without a modal loop, so Watch never answers it.
    ''' </summary>
    Private Function Start() As Frm_adjuststock
        Program.ReadSettings()
        Dim mForm As New Frm_adjuststock
        mForm.Show()
        Return mForm
    End Function

    ''' <summary>
    ''' Builds an answer for the search dialog: it types the seek text and runs the dialog's private
    ''' PickStcode. If another kind of dialog gets this answer, the cast throws, Watch records the
    ''' failure and the test fails.
    ''' </summary>
    Private Function Pick(ByVal seek As String) As Action(Of Form)
        Return Sub(f)
                   Dim mSearch As ClassLibrary.Frm_Search = CType(f, ClassLibrary.Frm_Search)
                   mSearch.TxtSeek.Text = seek
                   Ui.Invoke(mSearch, "PickStcode")
               End Sub
    End Function

    Private Function Cells(ByVal mForm As Frm_adjuststock, ByVal field As String) As String
        ' Joins one column's value from every grid row with commas, so an empty grid gives an
        ' empty string and the three seeded rows give "101,102,201".
        Return String.Join(",", Enumerable.Range(0, mForm.GridView.RowCount).Select(Function(r) Convert.ToString(mForm.GridView.GetRowCellValue(r, mForm.GridView.Columns(field)))))
    End Function

    <Fact>
    Public Sub Start_opens_the_window_with_an_empty_grid()
        Ui.Run(Sub()
                   Dim mForm As Frm_adjuststock = Start()
                   Assert.Equal(0, mForm.GridView.RowCount)
                   Assert.Equal(6, mForm.GridControl.Columns.Count)
                   ' Reset stores this name in the Company table, so the match shows ReadSettings
                   ' read the database.
                   Assert.Equal("My Shop", myCompanyName)
                   Assert.Equal(Environment.UserName, myUserName)
               End Sub)
    End Sub

    <Fact>
    Public Sub Seek_all_or_a_range_picked_with_the_picker()
        Ui.Run(Sub()
                   Dim mForm As Frm_adjuststock = Start()
                   mForm.BtnSeek.PerformClick()
                   Assert.Equal("101,102,201", Cells(mForm, "Stcode"))
                   ' Two pickers open in turn: the begin picker seeks Tea and takes code 102, and
                   ' the end picker is closed without a pick, so the typed 201 stays.
                   Ui.Answer(Pick("Tea"), Sub(f) f.Close())
                   mForm.BtnSeekbegin.PerformClick()
                   mForm.TxtEndcode.Text = "201"
                   mForm.BtnSeekend.PerformClick()
                   Assert.Equal("102", mForm.TxtBegincode.Text)
                   Assert.Equal("201", mForm.TxtEndcode.Text)
                   ' F7 runs the seek for 102 through 201, which drops 101.
                   Ui.Invoke(mForm, "Frm_adjuststock_KeyDown", mForm, New KeyEventArgs(Keys.F7))
                   Assert.Equal("102,201", Cells(mForm, "Stcode"))
                   mForm.TxtEndcode.Text = ""
                   ' An empty end code leaves the range open above 102, so the same two rows come
                   ' back.
                   mForm.BtnSeek.PerformClick()
                   Assert.Equal("102,201", Cells(mForm, "Stcode"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Add_rows_from_the_code_cell_refusing_a_listed_code()
        Ui.Run(Sub()
                   Dim mForm As Frm_adjuststock = Start()
                   mForm.BtnAddItem.PerformClick()
                   Ui.Answer(Pick("201"))
                   ' A click on column 0 of row 0, the code cell, opens the picker, and its answer
                   ' fills the row from item 201, price included.
                   Ui.Invoke(mForm.GridControl, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
                   Assert.Equal("201", Cells(mForm, "Stcode"))
                   Assert.Equal("65.5", Cells(mForm, "Price"))
                   mForm.BtnAddItem.PerformClick()
                   ' The second pick of 201 is refused: Reply closes the one duplicate message
                   ' with OK, and the new row is not kept.
                   Ui.Answer(Pick("201"), Reply())
                   Ui.Invoke(mForm.GridControl, "OnCellClick", New DataGridViewCellEventArgs(0, 1))
                   Assert.Equal("201", Cells(mForm, "Stcode"))
                   Assert.Equal("รหัสสินค้าซ้ำ โปรดตรวจสอบ !", Ui.Messages.Single())
                   mForm.BtnRemoveItem.PerformClick()
                   Assert.Equal(0, mForm.GridView.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub Add_an_offset_to_every_row_and_save_it_after_yes()
        Ui.Run(Sub()
                   Dim mForm As Frm_adjuststock = Start()
                   mForm.BtnSeek.PerformClick()
                   ' Each offset button adds its value to that column in every row. Cost 30, 20,
                   ' 40 plus 5 gives 35, 25, 45; price 50 minus 10 gives 40; quantity 10 plus 1.5
                   ' gives 11.5.
                   mForm.TxtCost.Value = 5
                   mForm.BtnCost.PerformClick()
                   mForm.TxtPrice.Value = -10
                   mForm.BtnPrice.PerformClick()
                   mForm.TxtQuan.Value = 1.5
                   mForm.BtnQuan.PerformClick()
                   Assert.Equal("35,25,45", Cells(mForm, "Cost"))
                   Assert.Equal("40,30,55.5", Cells(mForm, "Price"))
                   Assert.Equal("101.5,51.5,11.5", Cells(mForm, "Quan"))
                   Assert.Equal(0D, mForm.TxtCost.Value)
                   ' Answering No to the save question leaves the table as seeded; SQLite hands
                   ' the whole-number cost back as a Long.
                   Ui.Answer(Reply(DialogResult.No))
                   mForm.ToolStripSave.PerformClick()
                   Assert.Equal(30L, Scalar("Select Cost From Stcode Where Stcode='101'"))
                   Ui.Answer(Reply(DialogResult.Yes))
                   ' F2 saves like the toolbar button, and after Yes the adjusted cost, price and
                   ' quantity of each row are written.
                   Ui.Invoke(mForm, "Frm_adjuststock_KeyDown", mForm, New KeyEventArgs(Keys.F2))
                   Assert.Equal("35|40|101.5", Scalar("Select Cost || '|' || Price || '|' || Quan From Stcode Where Stcode='101'"))
                   Assert.Equal("45|55.5|11.5", Scalar("Select Cost || '|' || Price || '|' || Quan From Stcode Where Stcode='201'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Print_the_stock_report_or_open_its_design()
        Ui.Run(Sub()
                   Dim mForm As Frm_adjuststock = Start()
                   ' Two report windows open in this test, the preview and then the design, and
                   ' each answer notes its window and closes it.
                   Ui.Answer(ReadReport(), ReadReport())
                   mForm.ToolStripPrint.PerformClick()
                   Assert.StartsWith("Preview - Rep_stock.mrt" & vbLf, Ui.Report)
                   Assert.Contains("Companyname = My Shop", Ui.Report)
                   Assert.Contains("Printname = " & Environment.UserName, Ui.Report)
                   Assert.Contains("201" & vbTab & "Cake", Ui.Report)
                   ' A range matching no code still opens the design window, but printing it gives
                   ' the single message instead of a preview.
                   mForm.TxtBegincode.Text = "X"
                   mForm.TxtEndcode.Text = "Y"
                   mForm.ToolStripDesign.PerformClick()
                   Assert.StartsWith("Design - Rep_stock.mrt" & vbLf, Ui.Report)
                   Ui.Answer(Reply())
                   mForm.ToolStripPrint.PerformClick()
                   Assert.Equal("ไม่พบข้อมูล โปรดตรวจสอบ !", Ui.Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub Clear_keys_and_exit()
        Ui.Run(Sub()
                   Dim mForm As Frm_adjuststock = Start()
                   mForm.TxtBegincode.Text = "101"
                   mForm.BtnSeek.PerformClick()
                   mForm.ToolStripClear.PerformClick()
                   Assert.Equal("", mForm.TxtBegincode.Text)
                   Assert.Equal(0, mForm.GridView.RowCount)
                   mForm.TxtEndcode.Text = "102"
                   Ui.Invoke(mForm, "Frm_adjuststock_KeyDown", mForm, New KeyEventArgs(Keys.F4))
                   Assert.Equal("", mForm.TxtEndcode.Text)
                   mForm.Activate()
                   ' The form is activated and focused, with messages pumped, so Enter is handled
                   ' while the begin code box really holds focus.
                   mForm.TxtBegincode.Focus()
                   Application.DoEvents()
                   Ui.Invoke(mForm, "Frm_adjuststock_KeyDown", mForm, New KeyEventArgs(Keys.Enter))
                   Application.DoEvents()
                   Assert.Equal("TxtEndcode", mForm.ActiveControl.Name)
                   mForm.ToolStripExit.PerformClick()
                   Assert.True(mForm.IsDisposed)
               End Sub)
    End Sub
End Class
