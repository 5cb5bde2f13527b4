' Declares the controls and form-level state of a Windows Forms designer form, built on DevExpress
' editors, grids and layout items. Dispose frees the component container and then always runs the
' base disposal. The form keeps a DataTable, a DataView and a SqlDataAdapter, along with string,
' Boolean and integer fields that its methods share. Its public fields can be read and set by any
' code that holds the form instance.
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form disposal runs even if disposing the component
        ' container throws.
        Try
            ' The container is freed only on an explicit Dispose call (disposing True), and only
            ' when one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets handlers attach to them through Handles clauses; each
    ''' field is Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents chkBL As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTangQua As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblChonNgay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gv3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cobMaXe As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cobTenXe As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblXeTai As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSoChuyen As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdInPhieuGiaoHang As System.Windows.Forms.Button
    Friend WithEvents lblTaiXe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNhanVien As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cobSoChuyen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtGomNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGomNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gPhieuXuat As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gPhieuGiaoHang As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtTaiXe As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtNhanVien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdIn As System.Windows.Forms.Button
    Friend WithEvents txtKH As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These data objects are created with the form, so they are never Nothing, and all of its
    ''' methods share them.
    ''' </summary>
    Dim dt_table As New DataTable
    Dim dt_view As New DataView
    Dim dt_adapter As New SqlDataAdapter
    Dim strcapnhatcu, strcapnhatmoi As String
    Dim moi, sua As Boolean
    Dim indext, idsua As Integer
    Dim indextct, idsuact As Integer
    Dim mamhs, mamhcu As String
    Dim sls As Integer
    Public makhs, makhcu As String
    Public selectcombo As Boolean
    Public tenxe As String
    Public sochuyen As Integer

    ''' <summary>
    ''' InitializeComponent runs first so the control fields are set up before any other code in the
    ''' form uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
