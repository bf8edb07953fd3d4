' Declares a designer-generated Windows Forms form whose partial class holds the control fields
' for several DevExpress banded grids plus a few text editors and labels. The constructor's only
' step is InitializeComponent. Dispose releases the tracked component container before handing off
' to the base Form. Each grid field group follows one pattern: a GridControl, an
' AdvBandedGridView, two GridBands, several BandedGridColumns and a RepositoryItemTextEdit.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PEP02
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor, so breakpoints meant for
    ''' form setup belong in handlers rather than here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base Form is disposed even if disposing the component
        ' container throws.
        Try
            ' A False value signals a finalizer call, where managed components must not be
            ' touched, so only the base cleanup runs in that case.
            If disposing Then
                ' The container may be Nothing when the form tracks no components, and the guard
                ' avoids a NullReferenceException.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Form's own Dispose releases the window handle and child controls, so this call must
            ' stay last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in the class attach to these objects' events through Handles
    ''' clauses, and renaming a field breaks any such clause.
    ''' </summary>
    Friend WithEvents AdvBandedGridView4 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colLN_BEGIN As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colLN_END As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLN_DETAIL As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Each GridControl shows one AdvBandedGridView, whose bands group the BandedGridColumns
    ''' beneath them.
    ''' </summary>
    Friend WithEvents GridControl5 As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView5 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BandedGridColumn6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn7 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridControl6 As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView6 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn8 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn9 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemTextEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BandedGridColumn10 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridControl7 As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView7 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn12 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand14 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colSP_DATE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSP_MONTH As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemTextEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' The TbxSM_ editors and their LabelControls sit outside the grids as standalone inputs.
    ''' </summary>
    Friend WithEvents TbxSM_END As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxSM_BEGIN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxSM_TOTAL As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Repository items are shared editor templates, so one can be assigned to columns in more than
    ''' one view.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
#End Region

End Class
