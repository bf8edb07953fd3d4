' Wires the main menu's navigation-bar links to the screens they open, using two patterns.
' Processing links (PED, PRP and PEP codes) each build their own form, disable the clicked link,
' then show the form modelessly, so a link opens at most one form while it stays disabled. Report
' links (PER codes) build a ReportViewerForm from a code string, a fresh report object, an empty
' Hashtable and a bracketed title, and leave the link enabled, so repeated clicks open separate
' viewers. A button opens the manual PDF through the shell and shows any failure in a message box.
Imports DevExpress.XtraNavBar

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens PED19. The form is constructed before the link is touched, so if its constructor
    ''' throws, the exception leaves this handler with the link still enabled.
    ''' </summary>
    Private Sub NavPR_PED19_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED19.LinkClicked
        Dim ObjPED19 As PED19
        ObjPED19 = New PED19
        ' Disabling happens before Show, so further clicks on this link raise no event until the
        ' link is enabled again. This handler only disables the link and never enables it.
        Me.NavPR_PED19.Enabled = False
        ' Show is modeless: the handler returns at once. The form stays open after the local
        ' variable goes out of scope, because Windows Forms keeps references to open forms.
        ObjPED19.Show()
    End Sub
    ''' <summary>
    ''' Uses the same create, disable, show order as PED19, keyed to its own link, so disabling it
    ''' leaves every other link clickable.
    ''' </summary>
    Private Sub NavPR_PED21_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED21.LinkClicked
        Dim ObjPED21 As PED21
        ObjPED21 = New PED21
        ' Only NavPR_PED21 is disabled here, so PED21 can be open at the same time as PED19 or
        ' PED22.
        Me.NavPR_PED21.Enabled = False
        ObjPED21.Show()
    End Sub
    ''' <summary>
    ''' Uses the same create, disable, show sequence for PED22; the form instance is local, so the
    ''' menu holds no reference to it after this handler returns.
    ''' </summary>
    Private Sub NavPR_PED22_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PED22.LinkClicked
        Dim ObjPED22 As PED22
        ObjPED22 = New PED22
        Me.NavPR_PED22.Enabled = False
        ObjPED22.Show()
    End Sub

    ''' <summary>
    ''' PRP01 follows the processing pattern exactly: construct, disable the link, show modelessly.
    ''' </summary>
    Private Sub NavPR_PRP01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPR_PRP01.LinkClicked
        Dim ObjPRP01 As PRP01
        ObjPRP01 = New PRP01
        Me.NavPR_PRP01.Enabled = False
        ObjPRP01.Show()
    End Sub

    ''' <summary>
    ''' From here on the handlers name the link without Me.; inside the class this resolves to the
    ''' same WithEvents field, so the behaviour matches the PED handlers.
    ''' </summary>
    Private Sub NavPEP02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP02.LinkClicked
        Dim ObjPEP02 As PEP02
        ObjPEP02 = New PEP02
        NavPEP02.Enabled = False
        ObjPEP02.Show()
    End Sub
    ''' <summary>
    ''' Opens PEP03 once. Its link stays disabled after the form appears, so a second click does
    ''' nothing.
    ''' </summary>
    Private Sub NavPEP03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP03.LinkClicked
        Dim ObjPEP03 As PEP03
        ObjPEP03 = New PEP03
        NavPEP03.Enabled = False
        ObjPEP03.Show()
    End Sub
    ''' <summary>
    ''' Uses the same pattern for PEP05: the new form is built first, then NavPEP05 is disabled,
    ''' then the form is shown without blocking the menu.
    ''' </summary>
    Private Sub NavPEP05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP05.LinkClicked
        Dim ObjPEP05 As PEP05
        ObjPEP05 = New PEP05
        NavPEP05.Enabled = False
        ObjPEP05.Show()
    End Sub
    ''' <summary>
    ''' Opens PEP06. A failing constructor propagates out of this event handler before NavPEP06 is
    ''' disabled.
    ''' </summary>
    Private Sub NavPEP06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP06.LinkClicked
        Dim ObjPEP06 As PEP06
        ObjPEP06 = New PEP06
        NavPEP06.Enabled = False
        ObjPEP06.Show()
    End Sub
    ''' <summary>
    ''' Opens PEP08 through its own link; disabling NavPEP08 does not affect the neighbouring PEP
    ''' links.
    ''' </summary>
    Private Sub NavPEP08_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP08.LinkClicked
        Dim ObjPEP08 As PEP08
        ObjPEP08 = New PEP08
        NavPEP08.Enabled = False
        ObjPEP08.Show()
    End Sub
    ''' <summary>
    ''' Opens PEP09 and disables NavPEP09 before showing, matching every other processing handler in
    ''' this class.
    ''' </summary>
    Private Sub NavPEP09_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP09.LinkClicked
        Dim ObjPEP09 As PEP09
        ObjPEP09 = New PEP09
        NavPEP09.Enabled = False
        ObjPEP09.Show()
    End Sub
    ''' <summary>
    ''' Opens PEP11. Because Show does not wait, the user can keep opening other screens while PEP11
    ''' is open.
    ''' </summary>
    Private Sub NavPEP11_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP11.LinkClicked
        Dim ObjPEP11 As PEP11
        ObjPEP11 = New PEP11
        NavPEP11.Enabled = False
        ObjPEP11.Show()
    End Sub
    ''' <summary>
    ''' Opens PEP14 with the same single-instance guard, which holds only as long as NavPEP14 stays
    ''' disabled.
    ''' </summary>
    Private Sub NavPEP14_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP14.LinkClicked
        Dim ObjPEP14 As PEP14
        ObjPEP14 = New PEP14
        NavPEP14.Enabled = False
        ObjPEP14.Show()
    End Sub
    ''' <summary>
    ''' Opens PEP15; it is the last handler that disables its link. The report handlers below do
    ''' not.
    ''' </summary>
    Private Sub NavPEP15_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP15.LinkClicked
        Dim ObjPEP15 As PEP15
        ObjPEP15 = New PEP15
        NavPEP15.Enabled = False
        ObjPEP15.Show()
    End Sub

    ''' <summary>
    ''' Report links differ from processing links: nothing is disabled, so each click builds a new
    ''' ReportViewerForm with a new report object, and several viewers for the same report can be
    ''' open at once.
    ''' </summary>
    Private Sub NavPER00_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER00.LinkClicked
        Dim ObjPER00 As ReportViewerForm
        ' The arguments are, in order: the report code, a new report instance for this viewer
        ' only, an empty Hashtable carrying no entries from the menu, and the window title. The
        ' title starts with the same code in brackets; for example, code PER00 gives a title
        ' beginning "[PER00]".
        ObjPER00 = New ReportViewerForm("PER00", _
                                        New PER00_Report, _
                                        New Hashtable, _
                                        "[PER00] รายละเอียดรหัสหน่วยงาน")
        ' Shown modelessly, so the menu stays usable while the report viewer is open.
        ObjPER00.Show()
    End Sub

    ''' <summary>
    ''' Each click creates a new PER01_Report, so no report instance is shared between two open
    ''' viewers.
    ''' </summary>
    Private Sub NavPER01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER01.LinkClicked
        Dim ObjPER01 As ReportViewerForm
        ObjPER01 = New ReportViewerForm("PER01", _
                                        New PER01_Report, _
                                        New Hashtable, _
                                        "[PER01] พิมพ์รายชื่อพนักงาน")
        ObjPER01.Show()
    End Sub
    ''' <summary>
    ''' Follows the same four-argument pattern; only the code, the report class and the title
    ''' change. When editing, keep the code string and the bracketed prefix of the title identical.
    ''' </summary>
    Private Sub NavPER02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER02.LinkClicked
        Dim ObjPER02 As ReportViewerForm
        ObjPER02 = New ReportViewerForm("PER02", _
                                        New PER02_Report, _
                                        New Hashtable, _
                                        "[PER02] พิมพ์รายชื่อพนักงานตามตัวอักษร")
        ObjPER02.Show()
    End Sub
    ''' <summary>
    ''' The Hashtable is created empty here, so anything the viewer needs beyond the code, report
    ''' and title does not come from this menu.
    ''' </summary>
    Private Sub NavPER03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER03.LinkClicked
        Dim ObjPER03 As ReportViewerForm
        ObjPER03 = New ReportViewerForm("PER03", _
                                        New PER03_Report, _
                                        New Hashtable, _
                                        "[PER03] พิมพ์รายชื่อพนักงานตามฝ่าย")
        ObjPER03.Show()
    End Sub
    ''' <summary>
    ''' PER04 and PER04A have the same description text in their titles, so only the bracketed code
    ''' tells their windows apart.
    ''' </summary>
    Private Sub NavPER04_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER04.LinkClicked
        Dim ObjPER04 As ReportViewerForm
        ObjPER04 = New ReportViewerForm("PER04", _
                                        New PER04_Report, _
                                        New Hashtable, _
                                        "[PER04] พิมพ์รายชื่อพนักงานตามแผนก")
        ObjPER04.Show()
    End Sub
    ''' <summary>
    ''' A code with an A suffix is a separate report class (PER04A_Report), not an option of PER04.
    ''' Adding such a variant means changing the code string, the class and the bracketed title
    ''' together.
    ''' </summary>
    Private Sub NavPER04A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER04A.LinkClicked
        Dim ObjPER04A As ReportViewerForm
        ObjPER04A = New ReportViewerForm("PER04A", _
                                        New PER04A_Report, _
                                        New Hashtable, _
                                        "[PER04A] พิมพ์รายชื่อพนักงานตามแผนก")
        ObjPER04A.Show()
    End Sub
    ''' <summary>
    ''' Unlike the processing links, this link is not disabled, so two quick clicks open two PER05
    ''' viewers.
    ''' </summary>
    Private Sub NavPER05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER05.LinkClicked
        Dim ObjPER05 As ReportViewerForm
        ObjPER05 = New ReportViewerForm("PER05", _
                                        New PER05_Report, _
                                        New Hashtable, _
                                        "[PER05] พิมพ์รายชื่อพนักงาน (วุฒิ,วันเข้า)")
        ObjPER05.Show()
    End Sub
    ''' <summary>
    ''' The title is passed through unchanged as the fourth argument; a long description like this
    ''' one is not shortened here.
    ''' </summary>
    Private Sub NavPER06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER06.LinkClicked
        Dim ObjPER06 As ReportViewerForm
        ObjPER06 = New ReportViewerForm("PER06", _
                                        New PER06_Report, _
                                        New Hashtable, _
                                        "[PER06] พิมพ์ รายชื่อพนักงาน (อายุ,วุฒิ,วันเข้าทำงาน,อายุงาน,หน่วยงาน)")
        ObjPER06.Show()
    End Sub
    ''' <summary>
    ''' Opens PER07 in its own viewer, with a new PER07_Report and an empty Hashtable.
    ''' </summary>
    Private Sub NavPER07_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER07.LinkClicked
        Dim ObjPER07 As ReportViewerForm
        ObjPER07 = New ReportViewerForm("PER07", _
                                        New PER07_Report, _
                                        New Hashtable, _
                                        "[PER07] รายชื่อพนักงานประจำปี (ช/ญ,อายุ,ตำแหน่ง,หน่วยงาน)")
        ObjPER07.Show()
    End Sub
    ''' <summary>
    ''' Opens PER08 in a new viewer; the local ObjPER08 is dropped when the handler returns, while
    ''' the viewer stays open.
    ''' </summary>
    Private Sub NavPER08_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER08.LinkClicked
        Dim ObjPER08 As ReportViewerForm
        ObjPER08 = New ReportViewerForm("PER08", _
                                        New PER08_Report, _
                                        New Hashtable, _
                                        "[PER08] พิมพ์รายชื่อพนักงาน (พิมพ์คู่)")
        ObjPER08.Show()
    End Sub
    ''' <summary>
    ''' Follows the same report wiring for PER09: the code "PER09", a new PER09_Report and an empty
    ''' Hashtable.
    ''' </summary>
    Private Sub NavPER09_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER09.LinkClicked
        Dim ObjPER09 As ReportViewerForm
        ObjPER09 = New ReportViewerForm("PER09", _
                                        New PER09_Report, _
                                        New Hashtable, _
                                        "[PER09] ")
        ObjPER09.Show()
    End Sub
    ''' <summary>
    ''' Opens PER10. Nothing here checks for an existing PER10 viewer before creating another.
    ''' </summary>
    Private Sub NavPER10_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER10.LinkClicked
        Dim ObjPER10 As ReportViewerForm
        ObjPER10 = New ReportViewerForm("PER10", _
                                        New PER10_Report, _
                                        New Hashtable, _
                                        "[PER10] พิมพ์รายชื่อพนักงานตามวุฒิ")
        ObjPER10.Show()
    End Sub
    ''' <summary>
    ''' Opens PER11 with a fresh report object, so each viewer works from its own report instance.
    ''' </summary>
    Private Sub NavPER11_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER11.LinkClicked
        Dim ObjPER11 As ReportViewerForm
        ObjPER11 = New ReportViewerForm("PER11", _
                                        New PER11_Report, _
                                        New Hashtable, _
                                        "[PER11] พิมพ์รายงานการหยุดงานประจำวัน")
        ObjPER11.Show()
    End Sub
    ''' <summary>
    ''' Opens PER12 in an independent viewer, built the same way as PER11.
    ''' </summary>
    Private Sub NavPER12_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER12.LinkClicked
        Dim ObjPER12 As ReportViewerForm
        ObjPER12 = New ReportViewerForm("PER12", _
                                        New PER12_Report, _
                                        New Hashtable, _
                                        "[PER12] พิมพ์รายงานการหยุดงานและ OT ประจำวัน")
        ObjPER12.Show()
    End Sub
    ''' <summary>
    ''' Opens PER13. The code passed first, "PER13", matches the bracketed prefix of its title.
    ''' </summary>
    Private Sub NavPER13_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER13.LinkClicked
        Dim ObjPER13 As ReportViewerForm
        ObjPER13 = New ReportViewerForm("PER13", _
                                        New PER13_Report, _
                                        New Hashtable, _
                                        "[PER13] รายงานการมาทำงานของพนักงาน ประจำวัน")
        ObjPER13.Show()
    End Sub
    ''' <summary>
    ''' Opens PER14 in a new viewer on each click.
    ''' </summary>
    Private Sub NavPER14_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER14.LinkClicked
        Dim ObjPER14 As ReportViewerForm
        ObjPER14 = New ReportViewerForm("PER14", _
                                        New PER14_Report, _
                                        New Hashtable, _
                                        "[PER14] รายงานการหยุดงานแต่ละบุคคล")
        ObjPER14.Show()
    End Sub
    ''' <summary>
    ''' Opens PER15. The only per-report data the menu supplies is the code, the report class and
    ''' the title text.
    ''' </summary>
    Private Sub NavPER15_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER15.LinkClicked
        Dim ObjPER15 As ReportViewerForm
        ObjPER15 = New ReportViewerForm("PER15", _
                                        New PER15_Report, _
                                        New Hashtable, _
                                        "[PER15] สรุปการหยุดงานประจำเดือน")
        ObjPER15.Show()
    End Sub
    ''' <summary>
    ''' Opens PER16 in a modeless viewer, so it can sit beside other report windows.
    ''' </summary>
    Private Sub NavPER16_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER16.LinkClicked
        Dim ObjPER16 As ReportViewerForm
        ObjPER16 = New ReportViewerForm("PER16", _
                                        New PER16_Report, _
                                        New Hashtable, _
                                        "[PER16] สรุปการหยุดงานและ OT ประจำเดือน แต่ละแผนก")
        ObjPER16.Show()
    End Sub
    ''' <summary>
    ''' Opens PER17, paired in this menu with PER18 below; each has its own report class and viewer.
    ''' </summary>
    Private Sub NavPER17_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER17.LinkClicked
        Dim ObjPER17 As ReportViewerForm
        ObjPER17 = New ReportViewerForm("PER17", _
                                        New PER17_Report, _
                                        New Hashtable, _
                                        "[PER17] พิมพ์ตรวจสอบรายชื่อผู้ได้รับเบี้ยขยัน")
        ObjPER17.Show()
    End Sub
    ''' <summary>
    ''' Opens PER18 with a new PER18_Report; it shares nothing with a PER17 viewer that may already
    ''' be open.
    ''' </summary>
    Private Sub NavPER18_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER18.LinkClicked
        Dim ObjPER18 As ReportViewerForm
        ObjPER18 = New ReportViewerForm("PER18", _
                                        New PER18_Report, _
                                        New Hashtable, _
                                        "[PER18] พิมพ์รายชื่อผู้ได้รับเบี้ยขยัน")
        ObjPER18.Show()
    End Sub
    ''' <summary>
    ''' PER19 and PER29 carry the same description text, so only the bracketed code distinguishes
    ''' their windows.
    ''' </summary>
    Private Sub NavPER19_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER19.LinkClicked
        Dim ObjPER19 As ReportViewerForm
        ObjPER19 = New ReportViewerForm("PER19", _
                                        New PER19_Report, _
                                        New Hashtable, _
                                        "[PER19] รายงานการมาทำงานของพนักงานแต่ละแผนก")
        ObjPER19.Show()
    End Sub
    ''' <summary>
    ''' Opens PER20 through the same constructor call, with an empty parameter table.
    ''' </summary>
    Private Sub NavPER20_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER20.LinkClicked
        Dim ObjPER20 As ReportViewerForm
        ObjPER20 = New ReportViewerForm("PER20", _
                                        New PER20_Report, _
                                        New Hashtable, _
                                        "[PER20] รายงานการหยุดงานแต่ละบุคคลประจำปี")
        ObjPER20.Show()
    End Sub
    ''' <summary>
    ''' Opens PER21 in a new viewer each time the link is clicked.
    ''' </summary>
    Private Sub NavPER21_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER21.LinkClicked
        Dim ObjPER21 As ReportViewerForm
        ObjPER21 = New ReportViewerForm("PER21", _
                                        New PER21_Report, _
                                        New Hashtable, _
                                        "[PER21] สรุปการหยุดงานและ OT ประจำงวด")
        ObjPER21.Show()
    End Sub
    ''' <summary>
    ''' Opens PER22; the English-titled variant below uses a different report class, PER22A_Report.
    ''' </summary>
    Private Sub NavPER22_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER22.LinkClicked
        Dim ObjPER22 As ReportViewerForm
        ObjPER22 = New ReportViewerForm("PER22", _
                                        New PER22_Report, _
                                        New Hashtable, _
                                        "[PER22] สรุปการหยุดงานในรอบปีโบนัส")
        ObjPER22.Show()
    End Sub
    ''' <summary>
    ''' Opens PER22A. As with PER04A, the suffix is carried consistently in the code, the class name
    ''' and the title.
    ''' </summary>
    Private Sub NavPER22A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER22A.LinkClicked
        Dim ObjPER22A As ReportViewerForm
        ObjPER22A = New ReportViewerForm("PER22A", _
                                        New PER22A_Report, _
                                        New Hashtable, _
                                        "[PER22A] สรุปการหยุดงานในรอบปีโบนัส (ภาษาอังกฤษ)")
        ObjPER22A.Show()
    End Sub
    ''' <summary>
    ''' Opens PER23; the menu passes an empty Hashtable, as for every report here.
    ''' </summary>
    Private Sub NavPER23_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER23.LinkClicked
        Dim ObjPER23 As ReportViewerForm
        ObjPER23 = New ReportViewerForm("PER23", _
                                        New PER23_Report, _
                                        New Hashtable, _
                                        "[PER23] สรุปหยุดงาน ไม่เกิน ?? วัน")
        ObjPER23.Show()
    End Sub
    ''' <summary>
    ''' Opens PER24 with its own PER24_Report instance.
    ''' </summary>
    Private Sub NavPER24_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER24.LinkClicked
        Dim ObjPER24 As ReportViewerForm
        ObjPER24 = New ReportViewerForm("PER24", _
                                        New PER24_Report, _
                                        New Hashtable, _
                                        "[PER24] พิมพ์พนักงานที่หยุดงานตั้งแต่ (??) วันขึ้นไป")
        ObjPER24.Show()
    End Sub
    ''' <summary>
    ''' Opens PER24A, a separate class from PER24, with the suffix kept in the code string and the
    ''' title.
    ''' </summary>
    Private Sub NavPER24A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER24A.LinkClicked
        Dim ObjPER24A As ReportViewerForm
        ObjPER24A = New ReportViewerForm("PER24A", _
                                        New PER24A_Report, _
                                        New Hashtable, _
                                        "[PER24A] พิมพ์พนักงานที่หยุดงานตั้งแต่ (??) ชม.ขึ้นไป")
        ObjPER24A.Show()
    End Sub
    ''' <summary>
    ''' Opens PER25 in its own modeless viewer.
    ''' </summary>
    Private Sub NavPER25_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER25.LinkClicked
        Dim ObjPER25 As ReportViewerForm
        ObjPER25 = New ReportViewerForm("PER25", _
                                        New PER25_Report, _
                                        New Hashtable, _
                                        "[PER25] พิมพ์สุปการหยุดงานเฉพาะผู้ที่เข้าทำงานไม่ครบรอบปีโบนัส")
        ObjPER25.Show()
    End Sub
    ''' <summary>
    ''' Opens PER26, built like every other report link: code, new report, empty table, bracketed
    ''' title.
    ''' </summary>
    Private Sub NavPER26_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER26.LinkClicked
        Dim ObjPER26 As ReportViewerForm
        ObjPER26 = New ReportViewerForm("PER26", _
                                        New PER26_Report, _
                                        New Hashtable, _
                                        "[PER26] พิมพ์สรุปการหยุดงานในรอบปีปฏิทิน")
        ObjPER26.Show()
    End Sub
    ''' <summary>
    ''' Opens PER27; the viewer receives a new PER27_Report on each click.
    ''' </summary>
    Private Sub NavPER27_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER27.LinkClicked
        Dim ObjPER27 As ReportViewerForm
        ObjPER27 = New ReportViewerForm("PER27", _
                                        New PER27_Report, _
                                        New Hashtable, _
                                        "[PER27] พิมพ์รายชื่อผู้มีสิทธิ์หยุดพักผ่อนประจำปี")
        ObjPER27.Show()
    End Sub
    ''' <summary>
    ''' Opens PER28 in a new viewer, independent of any open PER27 window.
    ''' </summary>
    Private Sub NavPER28_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER28.LinkClicked
        Dim ObjPER28 As ReportViewerForm
        ObjPER28 = New ReportViewerForm("PER28", _
                                        New PER28_Report, _
                                        New Hashtable, _
                                        "[PER28] พิมพ์รายชื่อผู้มีสิทธิ์ขอหยุดพักผ่อนประจำปี")
        ObjPER28.Show()
    End Sub
    ''' <summary>
    ''' Opens PER29, whose description matches PER19's; the different code and report class keep
    ''' them separate.
    ''' </summary>
    Private Sub NavPER29_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER29.LinkClicked
        Dim ObjPER29 As ReportViewerForm
        ObjPER29 = New ReportViewerForm("PER29", _
                                        New PER29_Report, _
                                        New Hashtable, _
                                        "[PER29] รายงานการมาทำงานของพนักงานแต่ละแผนก")
        ObjPER29.Show()
    End Sub
    ''' <summary>
    ''' Opens PER32 with a fresh report object and an empty parameter table.
    ''' </summary>
    Private Sub NavPER32_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER32.LinkClicked
        Dim ObjPER32 As ReportViewerForm
        ObjPER32 = New ReportViewerForm("PER32", _
                                        New PER32_Report, _
                                        New Hashtable, _
                                        "[PER32] พิมพ์ตรวจสอบข้อมูลเกรด")
        ObjPER32.Show()
    End Sub
    ''' <summary>
    ''' Opens PER33 in its own viewer window.
    ''' </summary>
    Private Sub NavPER33_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER33.LinkClicked
        Dim ObjPER33 As ReportViewerForm
        ObjPER33 = New ReportViewerForm("PER33", _
                                        New PER33_Report, _
                                        New Hashtable, _
                                        "[PER33] พิมพ์รายชื่อผู้ที่ได้เกรดต่าง ๆ เป็นรายปี")
        ObjPER33.Show()
    End Sub
    ''' <summary>
    ''' Opens PER34. The blank line inside the handler has no effect on behaviour.
    ''' </summary>
    Private Sub NavPER34_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER34.LinkClicked

        Dim ObjPER34 As ReportViewerForm
        ObjPER34 = New ReportViewerForm("PER34", _
                                        New PER34_Report, _
                                        New Hashtable, _
                                        "[PER34] พิมพ์รายชื่อผู้ที่ได้เกรดต่าง ๆ ตามแผนก")
        ObjPER34.Show()
    End Sub
    ''' <summary>
    ''' Opens PER35. From here the arguments are aligned differently, but the call has the same four
    ''' arguments in the same order.
    ''' </summary>
    Private Sub NavPER35_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER35.LinkClicked
        Dim ObjPER35 As ReportViewerForm
        ObjPER35 = New ReportViewerForm("PER35", _
        New PER35_Report, _
        New Hashtable, _
        "[PER35] พิมพ์ตรวจสอบ เลขบัตร,รหัสหน่วยงาน ใหม่")
        ObjPER35.Show()
    End Sub
    ''' <summary>
    ''' Opens PER36 with a new PER36_Report on each click.
    ''' </summary>
    Private Sub NavPER36_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER36.LinkClicked
        Dim ObjPER36 As ReportViewerForm
        ObjPER36 = New ReportViewerForm("PER36", _
        New PER36_Report, _
        New Hashtable, _
        "[PER36] พิมพ์รายชื่อพนักงานที่ลาออก")
        ObjPER36.Show()
    End Sub
    ''' <summary>
    ''' Opens PER37 through the same constructor; the link stays enabled afterwards.
    ''' </summary>
    Private Sub NavPER37_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER37.LinkClicked
        Dim ObjPER37 As ReportViewerForm
        ObjPER37 = New ReportViewerForm("PER37", _
        New PER37_Report, _
        New Hashtable, _
        "[PER37] พิมพ์รายชื่อพนักงานตามหน่วยงาน")
        ObjPER37.Show()
    End Sub
    ''' <summary>
    ''' Opens PER40, paired with PER41; each uses its own report class.
    ''' </summary>
    Private Sub NavPER40_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER40.LinkClicked
        Dim ObjPER40 As ReportViewerForm
        ObjPER40 = New ReportViewerForm("PER40", _
        New PER40_Report, _
        New Hashtable, _
        "[PER40] พิมพ์สรุปการทำ OT วันปกติและวันหยุด ตามแผนก")
        ObjPER40.Show()
    End Sub
    ''' <summary>
    ''' Opens PER41 in a viewer separate from any open PER40 window.
    ''' </summary>
    Private Sub NavPER41_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER41.LinkClicked
        Dim ObjPER41 As ReportViewerForm
        ObjPER41 = New ReportViewerForm("PER41", _
        New PER41_Report, _
        New Hashtable, _
        "[PER41] พิมพ์สรุปการทำ OT วันปกติและวันหยุด ตามหน่วย")
        ObjPER41.Show()
    End Sub
    ''' <summary>
    ''' Opens PER46 in a new modeless viewer.
    ''' </summary>
    Private Sub NavPER46_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER46.LinkClicked
        Dim ObjPER46 As ReportViewerForm
        ObjPER46 = New ReportViewerForm("PER46", _
        New PER46_Report, _
        New Hashtable, _
        "[PER46] พิมพ์ประวัติพนักงาน")
        ObjPER46.Show()
    End Sub
    ''' <summary>
    ''' PER50 has the same description text as PER01; the bracketed code and the report class are
    ''' what differ.
    ''' </summary>
    Private Sub NavPER50_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER50.LinkClicked
        Dim ObjPER50 As ReportViewerForm
        ObjPER50 = New ReportViewerForm("PER50", _
        New PER50_Report, _
        New Hashtable, _
        "[PER50] พิมพ์รายชื่อพนักงาน")
        ObjPER50.Show()
    End Sub
    ''' <summary>
    ''' Opens PER51 with a new PER51_Report and no menu-supplied parameters.
    ''' </summary>
    Private Sub NavPER51_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER51.LinkClicked
        Dim ObjPER51 As ReportViewerForm
        ObjPER51 = New ReportViewerForm("PER51", _
        New PER51_Report, _
        New Hashtable, _
        "[PER51] พิมพ์ใบลา")
        ObjPER51.Show()
    End Sub
    ''' <summary>
    ''' Opens PER52 in its own viewer on each click.
    ''' </summary>
    Private Sub NavPER52_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER52.LinkClicked
        Dim ObjPER52 As ReportViewerForm
        ObjPER52 = New ReportViewerForm("PER52", _
        New PER52_Report, _
        New Hashtable, _
        "[PER52] พิมพ์ใบลาพักผ่อนประจำปี")
        ObjPER52.Show()
    End Sub
    ''' <summary>
    ''' Opens PER53; its title is plain English text and is passed through as given.
    ''' </summary>
    Private Sub NavPER53_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER53.LinkClicked
        Dim ObjPER53 As ReportViewerForm
        ObjPER53 = New ReportViewerForm("PER53", _
        New PER53_Report, _
        New Hashtable, _
        "[PER53] EMPLOYEE OVERTIME HOURS")
        ObjPER53.Show()
    End Sub
    ''' <summary>
    ''' Opens PER54, a separate report class from PER53, in its own viewer.
    ''' </summary>
    Private Sub NavPER54_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER54.LinkClicked
        Dim ObjPER54 As ReportViewerForm
        ObjPER54 = New ReportViewerForm("PER54", _
        New PER54_Report, _
        New Hashtable, _
        "[PER54] EMPLOYEE OVERTIME HOURS (WEEK)")
        ObjPER54.Show()
    End Sub
    ''' <summary>
    ''' Opens PER55, the last report link here, using the same constructor pattern.
    ''' </summary>
    Private Sub NavPER55_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER55.LinkClicked
        Dim ObjPER55 As ReportViewerForm
        ObjPER55 = New ReportViewerForm("PER55", _
        New PER55_Report, _
        New Hashtable, _
        "[PER55] ใบรับเงินเดือนและโบนัส")
        ObjPER55.Show()
    End Sub

    ''' <summary>
    ''' Opens the manual through the operating system's file association. The file name has no
    ''' folder, so it is resolved against the current working directory, not the folder of the
    ''' executable.
    ''' </summary>
    Private Sub BtnManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnManual.Click
        Try
            ' Process.Start returns without waiting for the viewer program, so the menu stays
            ' responsive.
            System.Diagnostics.Process.Start("LORROZA Payroll Manual.pdf")
        Catch ex As Exception
            ' Any failure, such as the file being missing or no program being registered for PDF
            ' files, is shown as the exception's message, and the menu keeps running.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
