Imports System.Data.OleDb

''' <summary>
''' RenbeTo's start: the shared values that Frm_adjuststock reads, then the window. The database is
''' the one beside the program that FreePOS opens too.
''' </summary>
Module Program
    Public Sub Main()
        ReadSettings()
        Application.Run(New Frm_adjuststock)
    End Sub

    Public Sub ReadSettings()
        myDatabasetype = 0
        myStrConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & "\Data\RenbeTo.mdb"
        myReportPath = Application.StartupPath & "\ReportsTH"
        myUserName = Environment.UserName
        Dim mConn As New OleDbConnection
        Try
            mConn.ConnectionString = myStrConn
            mConn.Open()
            Dim mReader As OleDbDataReader = New OleDbCommand("Select * From Company", mConn).ExecuteReader()
            If mReader.Read() Then
                myCompanyName = mReader("Companyname")
                myCompanyTel = mReader("Companytel")
            End If
            mReader.Close()
        Catch ex As Exception
            MessageBox.Show("ไม่สามารถติดต่อกับฐานข้อมูล โปรดตรวจสอบ ! " & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            mConn.Close()
        End Try
    End Sub
End Module
