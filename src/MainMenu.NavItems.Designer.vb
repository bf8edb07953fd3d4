Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    Friend WithEvents NavPEP03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP08 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP09 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP11 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP14 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP15 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP21 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl6 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavTA01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavTA02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavTA03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl7 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup6 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPER11 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER12 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER14 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER15 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER13 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER16 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER17 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER18 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER19 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER20 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER27 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER28 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER21 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER22 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER22A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER23 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER24 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER25 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER26 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER29 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER35 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER36 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER37 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER46 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER30 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl3 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup

End Class
