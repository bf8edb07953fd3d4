' Declares the designer half of a Windows form: the constructor builds its controls, and Dispose
' releases the designer's component container. The fields hold data-table columns, grid columns,
' an FTP connection and the input controls of one tab page. WithEvents on each field lets event
' handlers declared with Handles clauses attach to whatever instance the field holds.
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository
Imports EnterpriseDT.Net.Ftp
Imports FileHelpers

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TA05
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents field below stays Nothing until
    ''' that call creates and assigns it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form releases its own resources even if disposing the
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not when
            ' called from the finalizer. The Nothing check covers a form whose designer never
            ' created the container.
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
    ''' These DataColumn fields are typed data columns. Reassigning a WithEvents field moves any
    ''' Handles-based handlers to the new instance.
    ''' </summary>
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    ''' <summary>
    ''' Grid columns are declared one per displayed field, for example PCODE, the three
    ''' VACATION_TYPE/VACATION_HOUR pairs, OT0 to OT3 and the audit fields USER_ID and UPDATE_TIME.
    ''' </summary>
    Friend WithEvents colPCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_MONTH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_YEAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNUMBER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_TYPE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_HOUR1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_TYPE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_HOUR2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_TYPE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_HOUR3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT_SEC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMARK_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHOLIDAY_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSECOND_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT_PLUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSUB_GCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSEC_GCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEP_GCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSER_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPDATE_TIME As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' FTP client component from the EnterpriseDT library, declared alongside the form's controls.
    ''' </summary>
    Friend WithEvents FtpConnection1 As EnterpriseDT.Net.Ftp.FTPConnection
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' This block holds the controls of the third tab page: a branch combo box, year and month text
    ''' boxes, begin and end date text boxes, a progress bar, a fetch button, and their labels and
    ''' panel.
    ''' </summary>
    Friend WithEvents CboGetBranch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGetMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGetYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarControl2 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnGetData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGetEDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxGetBDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' Unlike the designer fields, BRANCH starts as an empty string rather than Nothing, so string
    ''' operations on it do not fail before it is assigned.
    ''' </summary>
    Dim BRANCH As String = ""
End Class
