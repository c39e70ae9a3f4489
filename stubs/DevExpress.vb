' Working replacement for DevExpress XtraGrid and XtraEditors (not served here): a grid on a WinForms
' DataGridView and the editors, with only the members that the forms call. Appearance, options,
' formats and masks are plain properties that the designer sets.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum FormatType
        None
        Numeric
    End Enum

    Public Enum HorzAlignment
        [Default]
        Far
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
    End Class

    Public Class KeyShortcut
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
        Public Property Key As Keys
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property GradientMode As LinearGradientMode
        Public Property Options As New AppearanceOptions
        Public Property TextOptions As New TextOptions
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        Office2003
    End Enum

    Public Class UserLookAndFeel
        Public Property Style As LookAndFeelStyle
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        Numeric
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Ellipsis
        Combo
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem
        Public Property Buttons As New List(Of EditorButton)
        Public Property CharacterCasing As CharacterCasing
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean
        Public Property DisplayFormat As New DevExpress.Utils.FormatInfo
        Public Property EditFormat As New DevExpress.Utils.FormatInfo
        Public Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties

        Public Event ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

        Friend Sub RaiseButtonClick()
            ' The event always reports the first button, or a new Ellipsis button if the list is
            ' empty, whichever button was pressed. In DevExpress, ButtonPressedEventArgs.Button is
            ' the button the user actually pressed.
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(If(Buttons.Count > 0, Buttons(0), New EditorButton)))
        End Sub
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit
        Public Property CloseUpKey As DevExpress.Utils.KeyShortcut
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' A numeric field: Value is the Decimal entered, negative values allowed.
    ''' </summary>
    Public Class CalcEdit
        Inherits NumericUpDown
        Public Sub New()
            Minimum = -999999999D
            Maximum = 999999999D
            DecimalPlaces = 2
        End Sub
        Public Property Properties As New RepositoryItemCalcEdit
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        ''' <summary>The column's sum over the rows, as of the last UpdateTotalSummary.</summary>
        Public Property SummaryValue As Object = 0D
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(ByVal summaryType As DevExpress.Data.SummaryItemType)
            Me.SummaryType = summaryType
        End Sub
    End Class

    ''' <summary>
    ''' Shows the DataTable in DataSource through its MainView's visible columns. A click moves the
    ''' view's focused row; a click on a button-edit cell raises that editor's ButtonClick.
    ''' </summary>
    Public Class GridControl
        Inherits DataGridView
        Private mSyncing As Boolean

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            RowHeadersVisible = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        Public Property MainView As GridView
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property RepositoryItems As New List(Of RepositoryItem)
        Public Property ViewCollection As New List(Of Views.Base.BaseView)

        Friend Sub BuildColumns(ByVal view As GridView)
            Columns.Clear()
            For Each mColumn As GridColumn In view.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
                Dim mIsButton As Boolean = TypeOf mColumn.ColumnEdit Is RepositoryItemButtonEdit AndAlso
                    Not TypeOf mColumn.ColumnEdit Is RepositoryItemCalcEdit AndAlso mColumn.OptionsColumn.AllowEdit
                Dim mGridColumn As DataGridViewColumn = If(mIsButton, New DataGridViewButtonColumn, New DataGridViewTextBoxColumn)
                mGridColumn.DataPropertyName = mColumn.FieldName
                mGridColumn.HeaderText = mColumn.Caption
                mGridColumn.Width = mColumn.Width
                mGridColumn.DefaultCellStyle.Format = mColumn.DisplayFormat.FormatString
                mGridColumn.ReadOnly = Not mColumn.OptionsColumn.AllowEdit OrElse mColumn.OptionsColumn.ReadOnly
                mGridColumn.SortMode = DataGridViewColumnSortMode.NotSortable
                mGridColumn.Tag = mColumn
                Columns.Add(mGridColumn)
            Next
        End Sub

        ''' <summary>Moves the current cell to the row; Nothing leaves the cell, as before a row is deleted.</summary>
        Friend Sub ShowFocus(ByVal rowHandle As Integer?)
            If CurrentCellAddress.Y = rowHandle Then Exit Sub
            mSyncing = True
            Try
                If rowHandle Is Nothing Then
                    CurrentCell = Nothing
                ElseIf rowHandle >= 0 AndAlso rowHandle < Rows.Count AndAlso Columns.Count > 0 Then
                    CurrentCell = Rows(rowHandle.Value).Cells(0)
                End If
            Catch
            Finally
                mSyncing = False
            End Try
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If Not mSyncing AndAlso MainView IsNot Nothing AndAlso CurrentCellAddress.Y >= 0 Then
                MainView.FocusedRowHandle = CurrentCellAddress.Y
            End If
        End Sub

        Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not TypeOf Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then Exit Sub
            MainView.FocusedRowHandle = e.RowIndex
            CType(CType(Columns(e.ColumnIndex).Tag, GridColumn).ColumnEdit, RepositoryItemButtonEdit).RaiseButtonClick()
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If MainView IsNot Nothing Then MainView.RaiseFocus(True)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            If MainView IsNot Nothing Then MainView.RaiseFocus(False)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowSort As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumn
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        Public Property DisplayFormat As New DevExpress.Utils.FormatInfo
        Public Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        Public Property OptionsColumn As New OptionsColumn
        Public Property OptionsFilter As New OptionsFilter
        Public Property Summary As New List(Of DevExpress.XtraGrid.GridSummaryItem)

        Public ReadOnly Property SummaryItem As DevExpress.XtraGrid.GridSummaryItem
            Get
                ' With no summary items this gives Nothing. DevExpress's GridColumn.SummaryItem
                ' always returns an item.
                Return Summary.FirstOrDefault()
            End Get
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)
        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Public Property Name As String = ""
        Public Property PaintStyleName As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridViewAppearances
        Public Property ColumnFilterButton As New DevExpress.Utils.AppearanceObject
        Public Property ColumnFilterButtonActive As New DevExpress.Utils.AppearanceObject
        Public Property Empty As New DevExpress.Utils.AppearanceObject
        Public Property EvenRow As New DevExpress.Utils.AppearanceObject
        Public Property FilterCloseButton As New DevExpress.Utils.AppearanceObject
        Public Property FilterPanel As New DevExpress.Utils.AppearanceObject
        Public Property FixedLine As New DevExpress.Utils.AppearanceObject
        Public Property FocusedCell As New DevExpress.Utils.AppearanceObject
        Public Property FocusedRow As New DevExpress.Utils.AppearanceObject
        Public Property FooterPanel As New DevExpress.Utils.AppearanceObject
        Public Property GroupButton As New DevExpress.Utils.AppearanceObject
        Public Property GroupFooter As New DevExpress.Utils.AppearanceObject
        Public Property GroupPanel As New DevExpress.Utils.AppearanceObject
        Public Property GroupRow As New DevExpress.Utils.AppearanceObject
        Public Property HeaderPanel As New DevExpress.Utils.AppearanceObject
        Public Property HideSelectionRow As New DevExpress.Utils.AppearanceObject
        Public Property HorzLine As New DevExpress.Utils.AppearanceObject
        Public Property OddRow As New DevExpress.Utils.AppearanceObject
        Public Property Preview As New DevExpress.Utils.AppearanceObject
        Public Property Row As New DevExpress.Utils.AppearanceObject
        Public Property RowSeparator As New DevExpress.Utils.AppearanceObject
        Public Property SelectedRow As New DevExpress.Utils.AppearanceObject
        Public Property TopNewRow As New DevExpress.Utils.AppearanceObject
        Public Property VertLine As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class OptionsBehavior
        Public Property AutoPopulateColumns As Boolean = True
    End Class

    Public Class OptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowGroup As Boolean = True
    End Class

    Public Class OptionsNavigation
        Public Property AutoFocusNewRow As Boolean
    End Class

    Public Class OptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    ''' <summary>
    ''' Row handles are the positions of the DataSource table's rows that are not deleted. AddNewRow
    ''' adds a row and focuses it; the next AddNewRow keeps it, while DeleteRow of that new row drops
    ''' it again and focuses the last row.
    ''' </summary>
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.BaseView
        Implements ISupportInitialize
        Private mFocusedRowHandle As Integer
        Private mNewRow As DataRow

        Public Property GridControl As DevExpress.XtraGrid.GridControl
        Public Property Columns As New GridColumnCollection
        Public Property Appearance As New GridViewAppearances
        Public Property OptionsBehavior As New OptionsBehavior
        Public Property OptionsCustomization As New OptionsCustomization
        Public Property OptionsNavigation As New OptionsNavigation
        Public Property OptionsView As New OptionsView

        Public Event GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Public Event LostFocus(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If GridControl IsNot Nothing Then GridControl.BuildColumns(Me)
        End Sub

        Friend Sub RaiseFocus(ByVal gotFocus As Boolean)
            If gotFocus Then
                RaiseEvent GotFocus(Me, EventArgs.Empty)
            Else
                RaiseEvent LostFocus(Me, EventArgs.Empty)
            End If
        End Sub

        Private ReadOnly Property Rows As DataView
            Get
                Dim mTable As DataTable = TryCast(GridControl.DataSource, DataTable)
                If mTable Is Nothing Then Return New DataView
                ' Every read of the rows first commits the cell being edited, so even reading
                ' RowCount ends an edit. DevExpress's RowCount has no such side effect.
                GridControl.EndEdit()
                Return mTable.DefaultView
            End Get
        End Property

        Private Function GetRow(ByVal rowHandle As Integer) As DataRow
            Dim mRows As DataView = Rows
            If rowHandle < 0 OrElse rowHandle >= mRows.Count Then Return Nothing
            Return mRows(rowHandle).Row
        End Function

        Public ReadOnly Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                Return mFocusedRowHandle
            End Get
            Set(ByVal value As Integer)
                ' Out-of-range handles are clamped, so an empty grid reports handle 0. DevExpress
                ' uses negative handles such as GridControl.InvalidRowHandle when no data row is
                ' focused.
                mFocusedRowHandle = Math.Max(0, Math.Min(value, RowCount - 1))
                GridControl.ShowFocus(mFocusedRowHandle)
            End Set
        End Property

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            Dim mRow As DataRow = GetRow(rowHandle)
            If mRow Is Nothing Then Return Nothing
            Return mRow(column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, Columns(fieldName))
        End Function

        ''' <summary>The value is converted to the column's type by the DataRow.</summary>
        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            Dim mRow As DataRow = GetRow(rowHandle)
            If mRow Is Nothing Then Exit Sub
            mRow(column.FieldName) = If(value, DBNull.Value)
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal column As GridColumn, ByVal value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Sub MoveFirst()
            FocusedRowHandle = 0
        End Sub

        Public Sub MoveNext()
            FocusedRowHandle = FocusedRowHandle + 1
        End Sub

        Public Sub MoveLast()
            FocusedRowHandle = RowCount - 1
        End Sub

        Public Sub AddNewRow()
            Dim mTable As DataTable = TryCast(GridControl.DataSource, DataTable)
            If mTable Is Nothing Then Exit Sub
            mNewRow = mTable.NewRow()
            ' The row goes into the table at once and is focused by its position at the end. In
            ' DevExpress, the new row is focused under GridControl.NewItemRowHandle and is only
            ' committed to the data source later.
            mTable.Rows.Add(mNewRow)
            MoveLast()
        End Sub

        Public Sub DeleteRow(ByVal rowHandle As Integer)
            Dim mRow As DataRow = GetRow(rowHandle)
            If mRow Is Nothing Then Exit Sub
            GridControl.ShowFocus(Nothing)
            mRow.Delete()
            If mRow Is mNewRow Then
                mNewRow = Nothing
                MoveLast()
            Else
                FocusedRowHandle = rowHandle
            End If
        End Sub

        Public Sub UpdateTotalSummary()
            For Each mColumn As GridColumn In Columns
                For Each mItem As DevExpress.XtraGrid.GridSummaryItem In mColumn.Summary
                    Dim mSum As Decimal = 0
                    For mHandle As Integer = 0 To RowCount - 1
                        Dim mValue As Object = GetRowCellValue(mHandle, mColumn)
                        If Not IsDBNull(mValue) Then mSum += CDec(mValue)
                    Next
                    mItem.SummaryValue = mSum
                Next
            Next
        End Sub
    End Class
End Namespace
