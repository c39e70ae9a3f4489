''' <summary>
''' The values that the forms share, and the small functions that they all call. The database
''' objects hold the objects of all three database types, so they are late-bound.
''' </summary>
Public Module myModule
    Public myDatabasetype As Integer = 0
    Public myStrConn As String = ""
    Public myConn As Object
    Public myCmd As Object
    Public myAdapter As Object
    Public mySqldr As Object
    Public myTr As Object

    Public myReportPath As String = ""
    Public myCompanyName As String = ""
    Public myCompanySName As String = ""
    Public myCompanyAddr1 As String = ""
    Public myCompanyAddr2 As String = ""
    Public myCompanyTel As String = ""
    Public myCompanyFax As String = ""
    Public myCompanyMail As String = ""
    Public myCompanyWeb As String = ""
    Public myCompanyTax As String = ""
    Public myCompanyReg As String = ""
    Public myPrinttype As String = ""
    Public mySetTax As String = ""
    Public myTaxrate As Decimal = 0
    Public myTransday As Date
    Public myRunDigit As String = "5"
    Public myLanguage As String = "TH"
    Public myUserName As String = ""

    ''' <summary>The strings that the dialogs hand back to the form that opened them.</summary>
    Public myFormParameterStrA As String = ""
    Public myFormParameterStrB As String = ""
    Public myFormParameterStrC As String = ""
    Public myFormParameterStrD As String = ""
    Public myFormParameterStrE As String = ""

    Private mThaiDigit() As String = {"", "หนึ่ง", "สอง", "สาม", "สี่", "ห้า", "หก", "เจ็ด", "แปด", "เก้า"}
    Private mThaiPlace() As String = {"", "สิบ", "ร้อย", "พัน", "หมื่น", "แสน"}

    ''' <summary>Whether a form of this name is open.</summary>
    Public Function CheckForm(ByVal mFormName As String) As Boolean
        For Each mForm As Form In Application.OpenForms
            If mForm.Name = mFormName Then Return True
        Next
        Return False
    End Function

    Public Function Timenow() As String
        Return Format(Now, "HH:mm:ss")
    End Function

    ''' <summary>The number padded with zeros to myRunDigit digits: 42 gives 00042 for "5".</summary>
    Public Function RunDigit(ByVal mNumber As Object) As String
        Return CStr(mNumber).PadLeft(CInt(myRunDigit), "0"c)
    End Function

    ''' <summary>The window title for a mode, such as "Add".</summary>
    Public Function SetMode(ByVal mFormtext As String, ByVal mMode As String) As String
        Return Trim(mFormtext & " [" & mMode & "]")
    End Function

    ''' <summary>
    ''' The amount in Thai words: 121.50 gives หนึ่งร้อยยี่สิบเอ็ดบาทห้าสิบสตางค์, 100 gives
    ''' หนึ่งร้อยบาทถ้วน.
    ''' </summary>
    Public Function ThaiBaht(ByVal mAmount As Decimal) As String
        Dim mSatang As Long = CLng(Math.Round(mAmount * 100, MidpointRounding.AwayFromZero))
        Dim mBaht As Long = mSatang \ 100
        mSatang = mSatang Mod 100
        Dim mText As String = ""
        If mBaht > 0 Then mText = ThaiNumber(mBaht) & "บาท"
        If mSatang = 0 Then
            If mBaht = 0 Then mText = "ศูนย์บาท"
            Return mText & "ถ้วน"
        End If
        Return mText & ThaiNumber(mSatang) & "สตางค์"
    End Function

    ''' <summary>A whole number in Thai words, read in groups of six digits joined by ล้าน.</summary>
    Private Function ThaiNumber(ByVal mNumber As Long) As String
        Dim mText As String = ""
        If mNumber >= 1000000 Then mText = ThaiNumber(mNumber \ 1000000) & "ล้าน"
        Dim mGroup As String = CStr(mNumber Mod 1000000)
        For mIndex As Integer = 0 To mGroup.Length - 1
            Dim mDigit As Integer = CInt(mGroup.Substring(mIndex, 1))
            Dim mPlace As Integer = mGroup.Length - 1 - mIndex
            If mDigit = 0 Then Continue For
            If mPlace = 1 AndAlso mDigit = 1 Then
                mText &= "สิบ"
            ElseIf mPlace = 1 AndAlso mDigit = 2 Then
                mText &= "ยี่สิบ"
            ElseIf mPlace = 0 AndAlso mDigit = 1 AndAlso mText.Length > 0 Then
                mText &= "เอ็ด"
            Else
                mText &= mThaiDigit(mDigit) & mThaiPlace(mPlace)
            End If
        Next
        Return mText
    End Function

    ''' <summary>Whether the code stands in more than one row of the grid view.</summary>
    Public Function CheckDup(ByVal mCode As String, ByVal mFieldName As String, ByVal mView As Object) As Boolean
        Dim mCount As Integer = 0
        For mRow As Integer = 0 To mView.RowCount - 1
            If Convert.ToString(mView.GetRowCellValue(mRow, mView.Columns(mFieldName))) = mCode Then mCount += 1
        Next
        Return mCount > 1
    End Function
End Module
