' Declares the controls of the main menu window as form fields: a DevExpress tab control with its
' pages, several navigation bars with groups and items, labels, a panel, pictures and a button. It
' also holds one LoginForm instance for the lifetime of the menu. The constructor runs
' InitializeComponent, and Dispose releases the designer's component container before handing off
' to the base Form. Controls are reached through these Friend WithEvents fields, so event handlers
' declared with Handles on them bind automatically.
Imports DevExpress.XtraNavBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field starts as Nothing. Any Handles clause on it only fires once an
    ''' instance is assigned, and assigning a new instance moves those handler bindings to the new
    ''' object.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    ''' <summary>
    ''' The navigation items are separate fields rather than a collection, so code and Handles
    ''' clauses refer to each link by its own field name. Renaming or removing one breaks every
    ''' handler that names it.
    ''' </summary>
    Friend WithEvents NavPR_PED00 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED07 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED08 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED09 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED10 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED19 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED21 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED22 As DevExpress.XtraNavBar.NavBarItem
    ''' <summary>
    ''' Friend access lets other classes in the same assembly read or set these labels directly
    ''' through the form instance.
    ''' </summary>
    Friend WithEvents LblCurrentConnection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLoginUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Each NavBarControl is an independent navigation bar with its own groups and items. Selecting
    ''' an item in one bar does not affect the state of another.
    ''' </summary>
    Friend WithEvents NavBarControl2 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavGroup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPER00 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER04A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER07 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER08 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER09 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER10 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl4 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPER41 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER42 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER43 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER44 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER45 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl5 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPEP01B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER31 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER32 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER33 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER34 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER39 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER40 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER38 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavHOLIDAY As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavTA04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NavTA04_1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBCR02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBCR03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents NavTA03B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PRP01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER50 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBCR03_EDIT As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavTA05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPR_PED12_EDIT As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER24A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER51 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER52 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavTA03B2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER53 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER54 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroup7 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup8 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents BtnManual As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NavPER55 As DevExpress.XtraNavBar.NavBarItem

    ''' <summary>
    ''' The As New initializer creates one LoginForm for each MainMenu. In Visual Basic this runs as
    ''' part of construction, after the base Form constructor and before the body of Sub New, so it
    ''' exists before InitializeComponent is called.
    ''' </summary>
    Private FormLogin As New LoginForm

    ''' <summary>
    ''' InitializeComponent must run first, since every control field above stays Nothing until
    ''' something assigns it. Code added after this call can rely on the field initializers having
    ''' already run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that MyBase.Dispose runs even if disposing the component
        ' container throws, so the form's own handle and child controls are still released.
        Try
            ' When disposing is False, the call comes from finalization and managed objects must
            ' not be touched, so the container is skipped. The Nothing check covers a form where
            ' no component ever needed the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposal runs on every path, whether disposing is True or False.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
