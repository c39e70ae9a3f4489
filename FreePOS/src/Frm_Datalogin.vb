' Lets the user pick an Access .mdb file, test a connection to it, and keep the choice in
' DatabaseOption.txt next to the executable. On load, ReadDataOption fills the form from that
' three-line file. btn_save writes the same three lines in the same order: type code, file path,
' auto-connect flag. The reader and the writer must therefore change together. btn_connect builds
' the Jet connection string into the shared myStrConn and opens and closes the shared myConn as a
' test. It then reports the result on this form and on Frm_Main's status labels.
Imports System.IO
Imports System.Data.OleDb

Public Class Frm_Datalogin

    Private Sub frm_datalogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReadDataOption()
    End Sub

    ''' <summary>
    ''' The line index decides what each line means: 0 is the database type, 1 is the .mdb path and
    ''' 2 is the auto-connect flag; any further lines are ignored. If the file is missing, only the
    ''' textbox is cleared.
    ''' </summary>
    Public Sub ReadDataOption()
        Dim DataoptionFN As String
        DataoptionFN = Application.StartupPath & "\DatabaseOption.txt"

        txt_accdata.Text = ""

        If (IO.File.Exists(DataoptionFN) = False) Then
            Exit Sub
        End If

        ''''''''''''''''''''''''''' Read Database MS access - Read data from file '
        Using DatabaseFile As StreamReader = File.OpenText(DataoptionFN)
            Dim CountNoL As Integer = 0
            Dim StrReadFromFile As String
            StrReadFromFile = DatabaseFile.ReadLine
            Do While Not StrReadFromFile Is Nothing
                '*************************************************************************************************
                If (CountNoL = 0) Then
                    ' Only "0" is recognised, so any other value leaves lbl_datatype and
                    ' myDatabasetype as they were.
                    If (StrReadFromFile = "0") Then
                        lbl_datatype.Text = "MS Access"
                        myDatabasetype = 0
                    End If
                End If
                If (CountNoL = 1) Then
                    txt_accdata.Text = StrReadFromFile
                End If
                If (CountNoL = 2) Then
                    ' Any value other than "0" checks the box, so "1" and "yes" both mean
                    ' auto-connect.
                    If (StrReadFromFile = "0") Then
                        Checkboxauto.Checked = False
                    Else
                        Checkboxauto.Checked = True
                    End If
                End If
                '*************************************************************************************************
                StrReadFromFile = DatabaseFile.ReadLine
                CountNoL += 1
            Loop
            DatabaseFile.Close()
        End Using
    End Sub

    Private Sub btn_openfile_Click(sender As Object, e As EventArgs) Handles btn_openfile.Click
        '# show open file dialog:
        OpenFileDialog.Filter = "Access data files (*.mdb)|*.mdb|All file (*.*)|*.*"
        OpenFileDialog.FilterIndex = 1

        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            '# put it in the textbox
            txt_accdata.Text = OpenFileDialog.FileName
        End If


    End Sub

    Private Sub btn_connect_Click(sender As Object, e As EventArgs) Handles btn_connect.Click
        ' A fresh connection is created only for type 0; for any other value, myConn keeps
        ' whatever it held before.
        If (myDatabasetype = 0) Then
            myConn = New OleDbConnection
        End If

        If (myDatabasetype = 0) Then
            If (txt_accdata.Text = "") Then
                MessageBox.Show("กรุณาเลือกฐานข้อมูลที่ต้องการ", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                myStrConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txt_accdata.Text
            End If
        End If

        Try
            Cursor.Current = Cursors.WaitCursor

            With myConn
                ' The connection is closed first because OleDbConnection does not allow
                ' ConnectionString to be changed while it is open.
                If .state = ConnectionState.Open Then .close()
                .connectionstring = myStrConn
                .open()
            End With

            ' The open is only a test, so the connection is closed at once; myStrConn keeps the
            ' working string.
            myConn.close()

            lbl_status.ForeColor = Color.Green
            lbl_status.Text = "Connect Database OK !"


            Frm_Main.LbDataStatus.ForeColor = Color.LimeGreen

            If (myDatabasetype = 0) Then
                Frm_Main.LbDataStatus.Text = "C-Database Status : Access Database [ " & txt_accdata.Text & " ]"
                Frm_Main.LbNoconnect.Visible = False
                Frm_Main.LbConnect.Visible = True
            End If
            Cursor.Current = Cursors.Default
            ' The form closes only on success, so after a failure the user can choose another file
            ' and try again.
            Me.Close()
        Catch ex As Exception
            lbl_status.ForeColor = Color.Red
            lbl_status.Text = "Can not Connect Database !"

            Frm_Main.LbDataStatus.ForeColor = Color.Red
            Frm_Main.LbDataStatus.Text = "N-Database Status : No Connection"

            Frm_Main.LbNoconnect.Visible = True
            Frm_Main.LbConnect.Visible = False

            MessageBox.Show("ไม่สามารถติดต่อกับฐานข้อมูล โปรดตรวจสอบ !" + ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' This resets the cursor after a failure; the success path has already reset it before
        ' closing the form.
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()

    End Sub

    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        Dim DataoptionFN As String
        DataoptionFN = Application.StartupPath & "\DatabaseOption.txt"

        Dim databasemode, isConauto As String
        ' The type code is "0" whichever label is shown, so the saved first line is always "0".
        databasemode = "0"
        isConauto = "0"

        If (Checkboxauto.Checked = False) Then
            isConauto = "0"
        Else
            isConauto = "1"
        End If

        If (lbl_datatype.Text = "MS Access") Then
            databasemode = "0"
        End If

        ''''''''''''''''''''''''''' Save data to file ''''''''''''''''''''''''''''''''
        Using DatabaseFile As StreamWriter = File.CreateText(DataoptionFN)
            DatabaseFile.WriteLine(databasemode) ' Access - MS SQL
            DatabaseFile.WriteLine(txt_accdata.Text) ' Address file Access
            DatabaseFile.WriteLine(isConauto)  ' Auto connect
            DatabaseFile.Close()
        End Using

        MessageBox.Show("บันทึก Database option เสร็จสมบรูณ์ ! ", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
End Class
