' Plain stand-in for Stimulsoft's report engine (a renderer, not rebuilt here). Load needs the
' report file; Show and Design open a window that lists what the code handed over: the variables
' set through Item and the rows of the data registered.
Imports System.IO
Imports System.Text

Namespace Stimulsoft.Report
    Public Enum StiReportLanguageType
        CSharp
        VB
    End Enum

    Public Class StiReport
        Private mFile As String = ""
        Private ReadOnly mItems As New Dictionary(Of String, Object)
        Private ReadOnly mData As New List(Of DataSet)

        Public Property ScriptLanguage As StiReportLanguageType

        Public Sub Load(ByVal path As String)
            If Not File.Exists(path) Then Throw New FileNotFoundException("Could not find file '" & path & "'.", path)
            mFile = path
        End Sub

        ''' <summary>
        ''' Does nothing here, and ScriptLanguage is never read; the real engine compiles the
        ''' report's script.
        ''' </summary>
        Public Sub Compile()
        End Sub

        Public WriteOnly Property Item(ByVal name As String) As Object
            Set(ByVal value As Object)
                mItems(name) = value
            End Set
        End Property

        Public Sub RegData(ByVal data As DataSet)
            mData.Add(data)
        End Sub

        Public Sub Show()
            ShowWindow("Preview")
        End Sub

        Public Sub Design()
            ShowWindow("Design")
        End Sub

        Private Sub ShowWindow(ByVal mode As String)
            Dim mText As New StringBuilder
            For Each mPair As KeyValuePair(Of String, Object) In mItems
                mText.AppendLine(mPair.Key & " = " & Convert.ToString(mPair.Value))
            Next
            For Each mSet As DataSet In mData
                For Each mTable As DataTable In mSet.Tables
                    mText.AppendLine()
                    mText.AppendLine(String.Join(vbTab, mTable.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                    For Each mRow As DataRow In mTable.Rows
                        mText.AppendLine(String.Join(vbTab, mRow.ItemArray.Select(Function(v) Convert.ToString(v))))
                    Next
                Next
            Next
            Using mForm As New Form
                mForm.Name = "StiReport"
                mForm.Text = mode & " - " & Path.GetFileName(mFile)
                mForm.Size = New Size(800, 600)
                mForm.StartPosition = FormStartPosition.CenterScreen
                mForm.Controls.Add(New TextBox With {.Name = "TxtReport", .Multiline = True, .ReadOnly = True,
                    .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .Text = mText.ToString()})
                mForm.ShowDialog()
            End Using
        End Sub
    End Class
End Namespace
