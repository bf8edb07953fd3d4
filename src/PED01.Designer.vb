<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED01
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As BrimeLia.TextBoxSearchPFRF
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CbxCancel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxCancelDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxENG_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxENG_TITLE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDATE_HIRE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxDATE_HIRE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxBIRTHDAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxENG_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCITIZEN_ID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxRELIGION As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSW_ID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSALARY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxED_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxTAX_ID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPOS_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxATM_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxACCT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxGPOSITION As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxADDRESS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkOWN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkHEAD_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkSW_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkOFFICE_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMB_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkSALARY_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkFUND_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkATM_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkFOREIGN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxFUND_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxEMPLOYEE_CLASS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxEMPLOYEE_TYPE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents TbxFIRST_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxADDRESS2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxEMPLOYEE_BRANCH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxED_BRANCH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LueED_CODE As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RdoSEX As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LueGCODE As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BtnCreateFundNo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ReportViewerMini1 As BrimeLia.ReportViewerMini
    Friend WithEvents btnViewReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxFundNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LueMC_CODE As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageBox1 As BrimeLia.ImageBox
End Class
