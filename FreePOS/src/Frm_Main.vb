' Designer-generated main form, likely for point of sale, holding a DevExpress item grid, total
' labels and action buttons, plus private fields for messages and working state. The constructor
' builds the controls, and Dispose tears them down. Because the class is Partial, control layout
' and event handlers can live in other parts of the same class and share these fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in any part of this partial class attach to these controls'
    ''' events, and the handlers are re-hooked whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LbTotaltax As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LbTotaltrade As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LbAmount As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LbReduceitemmoney As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' GridView is the view inside GridControl, and the GridColumn fields are its columns for each
    ''' line, from code and description through quantity, price, discounts, amount and cost.
    ''' </summary>
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Item As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Stcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Stdes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Usecount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Quan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Price As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Reduceitemmoney As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Amount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Reduceitempercent As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' ButtonEdit repository items give cells a text box with a button, while CalcEdit items give a
    ''' numeric editor with a calculator dropdown.
    ''' </summary>
    Friend WithEvents RpStcode As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RpSN As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RpReduceitemmoney As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RpLocationcode As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RpUscount As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RpQuan As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RpCost As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RpAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RpPrice As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents BtnDelate As System.Windows.Forms.Button
    Friend WithEvents LbComments As System.Windows.Forms.Label
    Friend WithEvents BtnTypetax1 As System.Windows.Forms.Button
    Friend WithEvents BtnTypetax2 As System.Windows.Forms.Button
    Friend WithEvents BtnEnter As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Adddata As System.Windows.Forms.Button
    Friend WithEvents LbNoconnect As System.Windows.Forms.Label
    Friend WithEvents LbConnect As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents LbDataStatus As System.Windows.Forms.Label
    Friend WithEvents TxtTotal As System.Windows.Forms.TextBox
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents LbTotalcost As System.Windows.Forms.Label
    Friend WithEvents Cost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sumcost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label

    ''' <summary>
    ''' These fields hold per-form working state. Flags such as mChkrundoc ("N") and mTaxtype ("1")
    ''' are strings, so any check elsewhere must compare against those exact literals.
    ''' </summary>
    Private mFormtext As String = ""
    Private mChkLoop As Boolean = False
    Private mChkrundoc As String = "N"
    ''' <summary>
    ''' A class-level Dim is Private, so myRow is shared by every method of this form.
    ''' </summary>
    Dim myRow As DataRow
    ''' <summary>
    ''' This Thai error prefix ends with "because " plus a trailing space, so a reason is expected
    ''' to be appended after it.
    ''' </summary>
    Private mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    Private mConnectMsg As String = "ไม่สามารถติดต่อกับฐานข้อมูล โปรดตรวจสอบ ! "
    Private mWarningMsg1 As String = "ไม่มีการป้อนเลขที่เอกสารโปรดตรวจสอบ !"
    Private mNotFoundMsg As String = "ไม่พบข้อมูล โปรดตรวจสอบ !"
    Private mDupMsg2 As String = "ข้อมูลสินค้าซ้ำ ต้องการทำงานต่อ หรือไม่ !"
    Private mDeleteMsg As String = "ต้องการยกเลิกข้อมูลนี้หรือไม่ ? "
    Private mChkstcode As String = ""
    Private mTaxtype As String = "1"

    ''' <summary>
    ''' InitializeComponent must run first, since every control field stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures that the base Form still releases its handle even if disposing the
        ' container throws.
        Try
            ' components can be Nothing when the designer created no container, so the check
            ' avoids a null call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
