Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Preview
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTab

Partial Public Class TA01
    Inherits System.Windows.Forms.Form

End Class
