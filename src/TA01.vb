' Declares the controls of a Windows Forms window built on DevExpress editors. A banded grid view
' holds per-row columns: codes and names, six numbered SCAN_TIME/SCAN_IO pairs, shift, several
' hour figures, status, remarks and audit fields. A panel of GTbx editors mirrors those columns,
' and a second plain grid view lists event records, with buttons and a check box around them. The
' constructor builds the control tree through InitializeComponent, and Dispose releases the
' designer's component container before the base form releases its own resources. Every control
' field is declared WithEvents, so handlers in the other part of the partial class can attach to
' them with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TA01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent assigns it, so any setup that reads
    ''' or changes controls must come after this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form's Dispose run even if disposing the container
        ' throws.
        Try
            ' When disposing is False, managed objects such as the container are left alone, and
            ' the null check covers the case where components was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes each component that was registered in it.
                components.Dispose()
            End If
        Finally
            ' Passing the same flag on keeps the base class's managed-versus-unmanaged split
            ' consistent with the check above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Banded view whose header bands, GridBand1 and GridBand2, can group the BandedGridColumn
    ''' fields declared after them.
    ''' </summary>
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colPCODE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPNAME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' The SCAN_TIME and SCAN_IO columns come in numbered pairs, 1 through 6, and the editor panel
    ''' repeats the same pairing with GTbxSCAN_TIMEn and GTbxSCAN_IOn.
    ''' </summary>
    Friend WithEvents colSCAN_TIME1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_IO1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_TIME2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_IO2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_TIME3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_IO3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_TIME4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_IO4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_TIME5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_IO5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_TIME6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCAN_IO6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSCANS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSHIFT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' These hour columns line up by suffix with the editors GTbxOT1, GTbxOT2, GTbxOT3 and
    ''' GTbxOT_TOTAL, just as colOT_PLUS and colOFF_HOUR line up with GTbxOT_PLUS and GTbxOFF_HOUR.
    ''' </summary>
    Friend WithEvents colOT1_HOUR As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOT2_HOUR As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOT3_HOUR As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOT_HOUR As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOT_PLUS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOFF_HOUR As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSTATUS_CODE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colHOLIDAY_FLAG As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colREMARK As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Field names must be unique in the class, so columns that share a base name across the two
    ''' views differ by a trailing 1: colUSER_ID1 here against colUSER_ID in GridView1, and
    ''' colUPDATE_TIME here against colUPDATE_TIME1 there.
    ''' </summary>
    Friend WithEvents colUSER_ID1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colUPDATE_TIME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' colBRANCH belongs to the banded view, and colBRANCH1 is its counterpart in GridView1.
    ''' </summary>
    Friend WithEvents colBRANCH As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BtnViewReport As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' ReportViewerMini is a type from the BrimeLia namespace, not a library control, so it cannot
    ''' be replaced from the toolbox by name alone.
    ''' </summary>
    Friend WithEvents ReportViewerMini1 As BrimeLia.ReportViewerMini
    Friend WithEvents BtnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GTbxOT_TOTAL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GTbxOT3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GTbxOT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GTbxOT1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Each GTbx editor's suffix repeats the name of a banded-grid column, such as PCODE, PNAME,
    ''' SHIFT or REMARK, so keep the suffixes aligned when adding fields to trace which editor feeds
    ''' which column.
    ''' </summary>
    Friend WithEvents GTbxPCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GTbxREMARK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GTbxOFF_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GTbxOT_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnUpdateRow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GTbxPNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' SHIFT and the six SCAN_IO editors are ComboBoxEdit, offering an item list, while the time
    ''' and hour editors are TextEdit. A ComboBoxEdit still accepts typed text unless its
    ''' TextEditStyle restricts it.
    ''' </summary>
    Friend WithEvents GTbxSHIFT As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Status is edited through a LookUpEdit, so its EditValue is the key taken from the lookup's
    ''' data source, while the visible text comes from the display member. It sits beside
    ''' colSTATUS_CODE in the grid.
    ''' </summary>
    Friend WithEvents GLueStatus As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' DataColumn41 is an ADO.NET column object rather than a grid column, so it belongs to a
    ''' DataTable and not to either view.
    ''' </summary>
    Friend WithEvents DataColumn41 As System.Data.DataColumn
    Friend WithEvents colNEXT_DAY_TIME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BtnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GTbxSCAN_IO1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GTbxSCAN_TIME1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GTbxSCAN_IO6 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GTbxSCAN_IO5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GTbxSCAN_IO4 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GTbxSCAN_IO3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GTbxSCAN_IO2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GTbxSCAN_TIME6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GTbxSCAN_TIME5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GTbxSCAN_TIME4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GTbxSCAN_TIME3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GTbxSCAN_TIME2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' GridView1 is a plain view, not a banded one, so its columns are GridColumn rather than
    ''' BandedGridColumn. They describe per-event records: time, user, department, terminal,
    ''' authentication type, result and function key.
    ''' </summary>
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBRANCH1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEVENT_TIME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSER_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSER_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEPARTMENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTERMINAL_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTERMINAL_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAUTHEN_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRESULT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFUNCTION_KEY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPDATE_USER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPDATE_TIME1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnReprocess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChkShowAll As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A ButtonEdit is a text box with embedded buttons, and pressing one raises ButtonClick, not
    ''' Click, so handlers for it must use that event.
    ''' </summary>
    Friend WithEvents BTbxExcelFile2 As DevExpress.XtraEditors.ButtonEdit
End Class
