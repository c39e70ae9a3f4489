Imports System.IO
Imports FreePOS

''' <summary>The till's jobs, each started from the main window as the program starts it.</summary>
Public Class FreePOSTests
    Private Function Start() As Frm_Main
        Dim mForm As Frm_Main = FreePOS.My.MyProject.Forms.Frm_Main
        mForm.Show()
        Return mForm
    End Function

    Private Sub Sell(ByVal mForm As Frm_Main, ByVal ParamArray codes() As String)
        For Each mCode As String In codes
            mForm.TxtAdd.Text = mCode
            mForm.BtnEnter.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub F01_Start_connects_and_loads_the_company_row()
        Ui.Run(Sub()
                   Exec("Update Company Set Settax='2', Taxrate=10, Printtype='3'")
                   Dim mForm As Frm_Main = Start()
                   Assert.Equal("C-Database Status : Connect OK !", mForm.LbDataStatus.Text)
                   Assert.Equal("2", mForm.LbTax.Text)
                   Assert.True(mForm.BtnTypetax2.Visible And Not mForm.BtnTypetax1.Visible)
                   Assert.Equal("10", mForm.LbTaxrate.Text)
                   Assert.Equal("3", myPrinttype)
                   Assert.Equal(Now.Date.ToString("d"), mForm.LbDate.Text)
                   Assert.NotEqual("00:00:00", mForm.LbTime.Text)
                   Assert.Equal(0, mForm.GridView.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub F01_Start_without_the_database_shows_no_connection()
        Ui.Run(Sub()
                   File.Delete(Ui.Database)
                   Ui.Answer(Reply(), Reply())
                   Dim mForm As Frm_Main = Start()
                   Assert.Equal("N-Database Status : No Connection", mForm.LbDataStatus.Text)
                   Assert.True(mForm.Btn_Adddata.Visible)
                   Assert.StartsWith("ไม่สามารถติดต่อกับฐานข้อมูล", Ui.Messages(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub F03_Sell_by_code_opens_a_bill_and_takes_stock()
        Ui.Run(Sub()
                   Dim mForm As Frm_Main = Start()
                   mForm.Btn1.PerformClick()
                   mForm.Btn0.PerformClick()
                   mForm.Btn1.PerformClick()
                   mForm.BtnEnter.PerformClick()
                   Sell(mForm, "102", "101")
                   Assert.Equal("00001", mForm.LbDocno.Text)
                   Assert.Equal(2, mForm.GridView.RowCount)
                   Assert.Equal(2D, mForm.GridView.GetRowCellValue(0, mForm.GridView.Columns("Quan")))
                   Assert.Equal("140.00", mForm.TxtTotal.Text)
                   Assert.Equal(1L, Scalar("Select Count(*) From Salehead Where Docno='00001'"))
                   Assert.Equal(2L, Scalar("Select Quan From Saledetail Where Docno='00001' And Stcode='101'"))
                   Assert.Equal(98L, Scalar("Select Quan From Stcode Where Stcode='101'"))
                   Assert.Equal(49L, Scalar("Select Quan From Stcode Where Stcode='102'"))
                   Assert.Equal(1L, Scalar("Select Saledocrun From Docno"))
               End Sub)
    End Sub
End Class
