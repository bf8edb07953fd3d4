' The MainMenu form keeps itself hidden behind a login dialog when it loads, then opens child
' windows from navigation-bar link clicks. Locale and skin are set before the login appears. Most
' link handlers create a new form, disable the clicked link before showing it modelessly, and
' attach no close handler. The TA04 pair is re-enabled here, through a FormClosed handler that is
' attached before the form is shown. Report links open a ReportViewerForm and stay enabled.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraNavBar
Imports BrimeLia.Configuration
Imports System.Threading

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    Private Sub MainMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting en-US on the UI thread before any other form is created makes later number and
        ' date formatting and parsing on this thread follow en-US rules, whatever the machine's
        ' regional settings are.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

        ' Set up the LookAndFeel object for the main window.
        Dim globalLook As New DefaultLookAndFeel()
        ' Naming the skin on a DefaultLookAndFeel makes DevExpress controls that follow the
        ' default look draw with that skin, so the login dialog shown next is skinned too.
        globalLook.LookAndFeel.SkinName = "Black"
        Me.Icon = My.Resources.BrimeLia
        ' The form is hidden first so that only the login dialog is visible while Load runs; the
        ' menu appears only after a successful login.
        Me.Hide()

        ' Any result other than OK, such as cancelling or closing the dialog, reaches the End
        ' statement, which ends the process at once without raising the form's closing events.
        ' LoginUser is read only on the OK path.
        If FormLogin.ShowDialog() = Windows.Forms.DialogResult.OK Then
            LblLoginUser.Text = LoginUser
            Me.Show()
        Else
            End
        End If

    End Sub


#Region "MainMenu Group เวลา (TA)"


    Private Sub NavTA01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTA01.LinkClicked
        Dim frmMDI As New TA01()
        ' Disabling the link stops a second click from opening a duplicate window. No FormClosed
        ' handler is attached, so closing TA01 does not re-enable the link by itself.
        NavTA01.Enabled = False
        frmMDI.Show()

    End Sub

    Private Sub NavTA02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTA02.LinkClicked
        Dim frmMDI As New TA02()

        NavTA02.Enabled = False
        frmMDI.Show()
    End Sub

    Private Sub NavTA03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTA03.LinkClicked
        Dim frmMDI As New TA03()

        NavTA03.Enabled = False
        frmMDI.Show()

    End Sub

    Private Sub NavTA03B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTA03B.LinkClicked
        Dim frmMDI As New TA03B()

        NavTA03B.Enabled = False
        frmMDI.Show()

    End Sub

    Private Sub NavTA03B2_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTA03B2.LinkClicked

        ' This opens the same TA03B form type as NavTA03B but disables only its own link, so the
        ' two links together can have two TA03B windows open at once.
        Dim frmMDI As New TA03B
        NavTA03B2.Enabled = False
        frmMDI.Show()

    End Sub

    ''' <summary>
    ''' This handler serves both NavTA04 and NavTA04_1 and disables both while a TA04 is open.
    ''' Both are enabled again when that TA04 closes.
    ''' </summary>
    Private Sub NavTA04_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTA04.LinkClicked, NavTA04_1.LinkClicked
        Dim frmMDI As New TA04()

        NavTA04.Enabled = False
        NavTA04_1.Enabled = False
        ' The handler is attached before Show so that it is in place for any close. Clicking
        ' either link disables both, which keeps at most one TA04 opened from this pair at a time.
        AddHandler frmMDI.FormClosed, AddressOf TA04_FormClosed
        frmMDI.Show()

    End Sub

    ''' <summary>
    ''' The sender is ignored, so both links are re-enabled whichever one opened the closing TA04.
    ''' </summary>
    Private Sub TA04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        NavTA04.Enabled = True
        NavTA04_1.Enabled = True
    End Sub

    Private Sub NavTA05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTA05.LinkClicked
        Dim frmMDI As New TA05()

        NavTA05.Enabled = False
        frmMDI.Show()

    End Sub

#End Region

#Region "MainMenu Group ข้อมูลพนักงาน"
    Private Sub NavBCR03_EDIT_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBCR03_EDIT.LinkClicked

        Dim frmMDI As New BCR03_EDIT()

        NavBCR03_EDIT.Enabled = False
        frmMDI.Show()


    End Sub

    Private Sub NavBCR03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBCR03.LinkClicked

        ' Report links are never disabled, so each click opens another viewer. Each viewer gets a
        ' report code, its own new report instance, an empty Hashtable and a window caption.
        Dim frmMDI As New ReportViewerForm("BCR03", New BCR03_Report, New Hashtable, "[BCR03] เวลามาทำงานของพนักงาน")
        frmMDI.Show()
    End Sub

    Private Sub NavBCR02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBCR02.LinkClicked

        Dim frmMDI As New ReportViewerForm("BCR02", New BCR02_Report, New Hashtable, "[BCR02] เวลามาทำงานของพนักงาน")
        frmMDI.Show()
    End Sub
#End Region

#Region "MainMenu Group เงินเดือน"

    Private Sub NavPRR02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR02.LinkClicked
        ' This follows the same viewer pattern as the BCR reports: the link stays enabled and each
        ' click builds a fresh report instance.
        Dim frmMDI As New ReportViewerForm("PRR02", New PRR02_Report, New Hashtable, "[PRR02] เวลามาทำงานของพนักงาน")
        frmMDI.Show()
    End Sub

    Private Sub NavPRP02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP02.LinkClicked
        ' This is the one-window pattern: the link is disabled before showing, with no close
        ' handler to re-enable it.
        Dim frmMDI As New PRP02()

        NavPRP02.Enabled = False
        frmMDI.Show()
    End Sub

    Private Sub NavPRP06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP06.LinkClicked
        Dim frmMDI As New PRP06()

        NavPRP06.Enabled = False
        frmMDI.Show()
    End Sub


#End Region

#Region "MainMenu Group ยืมค่าเดินทาง"

    Private Sub NavHOLIDAY_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavHOLIDAY.LinkClicked

        Dim frmMDI As New HOLIDAY()

        NavHOLIDAY.Enabled = False
        frmMDI.Show()
    End Sub


    ''' <summary>
    ''' Every PED handler below follows the same disable-then-show pattern, one link per form type,
    ''' with no close handler attached.
    ''' </summary>
    Private Sub NavPR_PED00_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED00.LinkClicked

        Dim frmMDI As New PED00()

        NavPR_PED00.Enabled = False
        frmMDI.Show()
    End Sub

    Private Sub NavPR_PED01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED01.LinkClicked
        Dim frmMDI As New PED01()

        NavPR_PED01.Enabled = False
        frmMDI.Show()
    End Sub

    Private Sub NavPR_PED02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED02.LinkClicked
        Dim frmMDI As New PED02()

        NavPR_PED02.Enabled = False
        frmMDI.Show()
    End Sub

    Private Sub NavPR_PED04_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED04.LinkClicked
        Dim frmMDI As New PED04()

        NavPR_PED04.Enabled = False
        frmMDI.Show()
    End Sub

    Private Sub NavPR_PED06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED06.LinkClicked
        Dim frmMDI As New PED06()

        NavPR_PED06.Enabled = False
        frmMDI.Show()
    End Sub


    Private Sub NavPR_PED07_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED07.LinkClicked
        Dim frmMDI As New PED07()

        NavPR_PED07.Enabled = False
        frmMDI.Show()
    End Sub

    Private Sub NavPR_PED08_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED08.LinkClicked
        Dim frmMDI As New PED08()

        NavPR_PED08.Enabled = False
        frmMDI.Show()
    End Sub

    Private Sub NavPR_PED09_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED09.LinkClicked
        Dim frmMDI As New PED09()

        NavPR_PED09.Enabled = False
        frmMDI.Show()
    End Sub

    Private Sub NavPR_PED10_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED10.LinkClicked
        Dim frmMDI As New PED10()

        NavPR_PED10.Enabled = False
        frmMDI.Show()
    End Sub


    ''' <summary>
    ''' The edit form follows the same rule: after the first click, the link stays disabled even
    ''' once the form closes, unless something else re-enables it.
    ''' </summary>
    Private Sub NavPR_PED12_EDIT_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED12_EDIT.LinkClicked
        Dim frmMDI As New PED12_EDIT()

        NavPR_PED12_EDIT.Enabled = False
        frmMDI.Show()
    End Sub

#End Region

End Class
