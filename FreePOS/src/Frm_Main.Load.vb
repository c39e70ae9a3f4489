' On load, the form reads DatabaseOption.txt from the startup folder one line at a time, builds a
' Jet OLE DB connection string and opens a test connection. If that works, it loads the company
' row into shared module fields through ShowCompany and sets the tax labels and buttons from them.
' If it fails, it shows the no-connection labels and a message. It then shows the date and time
' and calls SetTemp.
Imports System.Data.OleDb

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        myModule.myReportPath = Application.StartupPath + "\ReportsTH"
        Dim mySFile As String = Application.StartupPath & "\" & "DatabaseOption.txt"
        Dim myLine As String
        Dim mDatabaseName As String = ""
        Dim myAutoConnect As String = ""
        Dim indxstart As Integer

        ' Without the option file the handler returns here, so no connection is tried and DateTime
        ' and SetTemp are not called.
        If System.IO.File.Exists(mySFile) = False Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        Using objReader As System.IO.StreamReader = System.IO.File.OpenText(mySFile)
            indxstart = 0
            myLine = objReader.ReadLine()
            Do Until myLine Is Nothing
                If indxstart = 0 Then
                    If myLine = "0" Then
                        ' Only "0" is handled, so any other first line leaves myDatabasetype
                        ' unchanged.
                        myDatabasetype = 0
                    End If
                End If
                If indxstart = 1 Then
                    ' The text of this line is ignored; it only has to exist. A file with a single
                    ' line leaves mDatabaseName empty, so Open below throws and the Catch branch
                    ' runs.
                    mDatabaseName = Application.StartupPath & "\Data\RenbeTo.mdb"
                End If
                If indxstart = 2 Then
                    If myLine = "0" Then
                        myAutoConnect = 0
                    Else
                        myAutoConnect = 1
                    End If
                End If
                myLine = objReader.ReadLine()
                indxstart = indxstart + 1
            Loop
            objReader.Close()
        End Using

        myAutoConnect = 1
        If myAutoConnect = "0" Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If
        If myDatabasetype = 0 Then
            myStrConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & mDatabaseName
        End If

        Try
            Select Case myDatabasetype
                Case Is = 0
                    ' Only type 0 creates a new connection; any other type reuses whatever object
                    ' myConn already holds.
                    myConn = New OleDbConnection
                Case Else
            End Select
            With myConn
                ' The connection is closed first because ConnectionString cannot be changed while
                ' the connection is open.
                If .State = ConnectionState.Open Then
                    .Close()
                End If
                .ConnectionString = myStrConn
                .Open()
            End With
            ' This open only tests the connection. ShowCompany opens its own.
            myConn.Close()
            If myDatabasetype = 0 Then

                LbDataStatus.Text = "C-Database Status : Connect OK !"
                LbNoconnect.Visible = False
                Btn_Adddata.Visible = False
                LbConnect.Visible = True
                ' ShowCompany fills mySetTax and myTaxrate, which are read on the next lines.
                ShowCompany()

                LbTax.Text = mySetTax
                LbTaxrate.Text = myTaxrate
                ' Codes 1, 2 and 3 mean tax included, tax separate and no tax. Each shows only its
                ' own button, and any other code leaves the buttons as designed.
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


            End If
            Cursor.Current = Cursors.Default


        Catch
            ' Any exception in the test connection ends up here, including a missing or empty
            ' database path.
            LbDataStatus.Text = "N-Database Status : No Connection"
            LbNoconnect.Visible = True
            Btn_Adddata.Visible = True
            LbConnect.Visible = False

            MessageBox.Show(mConnectMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ' The cursor is reset again here because the reset inside the Try is skipped when an
        ' exception is thrown.
        Cursor.Current = Cursors.Default

        DateTime()

        SetTemp()


    End Sub
    Private Sub ShowCompany()

        ' Each call replaces the shared myConn and myCmd with new objects.
        myConn = New OleDbConnection
        myCmd = New OleDbCommand
        Dim myDrRead As OleDbDataReader
        Dim tempSQL As String = ""
        Try
            With myConn
                If .State = ConnectionState.Open Then
                    .Close()
                End If
                .ConnectionString = myStrConn
                .Open()
            End With
            tempSQL = "Select * From Company "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = tempSQL
                .Connection = myConn
                myDrRead = .ExecuteReader()
            End With

            ' Only the first row of Company is read. When the table is empty, HasRows is False and
            ' the company fields keep their earlier values.
            myDrRead.Read()
            If myDrRead.HasRows Then

                ' A DBNull in any of these columns throws on conversion, so the Catch shows the
                ' error and the remaining fields are not set.
                myCompanyName = myDrRead("Companyname")
                myCompanySName = myDrRead("Companyshortname")
                myCompanyAddr1 = myDrRead("Companyaddr1")
                myCompanyAddr2 = myDrRead("Companyaddr2")
                myCompanyTel = myDrRead("Companytel")
                myCompanyFax = myDrRead("Companyfax")
                myCompanyMail = myDrRead("Companymail")
                myCompanyWeb = myDrRead("Companyweb")
                myCompanyTax = myDrRead("Companytax")
                myCompanyReg = myDrRead("Companyreg")
                myPrinttype = myDrRead("Printtype")
                mySetTax = myDrRead("Settax")
                myTaxrate = CDec(myDrRead("Taxrate"))

            End If
            myDrRead.Close()
            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    Private Sub DateTime()
        ' myTransday holds the date without a time part and is shown in LbDate.
        myTransday = Now.Date
        LbDate.Text = myTransday
        LbTime.Text = Timenow()
    End Sub


End Class
