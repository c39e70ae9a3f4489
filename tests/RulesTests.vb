''' <summary>The shared rules that the jobs rest on.</summary>
Public Class RulesTests
    <Theory>
    <InlineData("121.50", "หนึ่งร้อยยี่สิบเอ็ดบาทห้าสิบสตางค์")>
    <InlineData("100", "หนึ่งร้อยบาทถ้วน")>
    <InlineData("11", "สิบเอ็ดบาทถ้วน")>
    <InlineData("2500001", "สองล้านห้าแสนเอ็ดบาทถ้วน")>
    <InlineData("0.25", "ยี่สิบห้าสตางค์")>
    <InlineData("0", "ศูนย์บาทถ้วน")>
    Public Sub ThaiBaht_reads_the_amount_in_Thai_words(ByVal amount As String, ByVal words As String)
        ' Parsing with the invariant culture keeps the point in "121.50" a decimal separator
        ' whatever the machine's culture.
        Assert.Equal(words, ThaiBaht(Decimal.Parse(amount, Globalization.CultureInfo.InvariantCulture)))
    End Sub

    <Fact>
    Public Sub RunDigit_pads_the_bill_number_to_myRunDigit_digits()
        ' myRunDigit holds the width as text; 42 padded to five digits gives 00042.
        myRunDigit = "5"
        Assert.Equal("00042", RunDigit(42))
    End Sub

    <Fact>
    Public Sub CheckDup_finds_a_code_in_more_than_one_row()
        Ui.Run(Sub()
                   Dim mForm As New RenbeTo.Frm_adjuststock
                   Dim mTable As New DataTable
                   mTable.Columns.Add("Stcode")
                   mTable.Rows.Add("101")
                   mTable.Rows.Add("102")
                   mForm.GridControl.DataSource = mTable
                   ' CheckDup reads the grid bound to the table, so one row of 101 is no duplicate
                   ' and a second row of 101 makes one.
                   Assert.False(CheckDup("101", "Stcode", mForm.GridView))
                   mTable.Rows.Add("101")
                   Assert.True(CheckDup("101", "Stcode", mForm.GridView))
               End Sub)
    End Sub

    <Fact>
    Public Sub RenbeTo_start_without_the_database_says_so()
        Ui.Run(Sub()
                   ' Reset has just made the database, so deleting it makes the settings read
                   ' fail; Reply answers the one message box that reports it.
                   IO.File.Delete(Ui.Database)
                   Ui.Answer(Reply())
                   RenbeTo.Program.ReadSettings()
                   Assert.StartsWith("ไม่สามารถติดต่อกับฐานข้อมูล", Ui.Messages.Single())
               End Sub)
    End Sub
End Class
