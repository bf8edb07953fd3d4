<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED22
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.DataColumn36 = New System.Data.DataColumn
        Me.DataColumn37 = New System.Data.DataColumn
        Me.DataColumn38 = New System.Data.DataColumn
        Me.DataColumn39 = New System.Data.DataColumn
        Me.DataColumn40 = New System.Data.DataColumn
        Me.DataColumn41 = New System.Data.DataColumn
        Me.DataColumn42 = New System.Data.DataColumn
        Me.DataColumn43 = New System.Data.DataColumn
        Me.DataColumn44 = New System.Data.DataColumn
        Me.DataColumn45 = New System.Data.DataColumn
        Me.DataColumn46 = New System.Data.DataColumn
        Me.DataColumn47 = New System.Data.DataColumn
        Me.DataColumn48 = New System.Data.DataColumn
        Me.DataColumn49 = New System.Data.DataColumn
        Me.DataColumn50 = New System.Data.DataColumn
        Me.DataColumn51 = New System.Data.DataColumn
        Me.DataColumn52 = New System.Data.DataColumn
        Me.DataColumn53 = New System.Data.DataColumn
        Me.DataColumn54 = New System.Data.DataColumn
        Me.DataColumn55 = New System.Data.DataColumn
        Me.DataColumn56 = New System.Data.DataColumn
        Me.DataColumn57 = New System.Data.DataColumn
        Me.DataColumn58 = New System.Data.DataColumn
        Me.DataColumn59 = New System.Data.DataColumn
        Me.DataColumn60 = New System.Data.DataColumn
        Me.DataColumn61 = New System.Data.DataColumn
        Me.DataColumn62 = New System.Data.DataColumn
        Me.DataColumn63 = New System.Data.DataColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colUSER_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTRANS_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTRANS_TIME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTRANS_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNUMBER = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colYEAR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFIRST_NAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPNAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colENG_TITLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colENG_NAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEMPLOYEE_BRANCH = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGNAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGPOSITION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSEX_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAGE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRELIGION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBIRTHDAY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDATE_HIRE1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDATE_HIRE2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOUT_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCANCEL_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colADDRESS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colADDRESS2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCT_NO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colATM_AMT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colENG_AMT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPOS_AMT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSALARY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCITIZEN_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTAX_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSW_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colED_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colED_NAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFUND_DAY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFUND_MONTH = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFUND_YEAR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFUND_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMB_OK_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEMPLOYEE_CLASS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEMPLOYEE_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOWN_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFOREIGN_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSALARY_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOFFICE_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHEAD_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colATM_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMB_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFUND_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSW_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResChk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPCODE = New BrimeLia.TextBoxSearchPFRF
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResChk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(885, 602)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "[PED01]  MASTER DATA EMPLOYEE - แฟ้มประวัติพนักงาน"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(12, 95)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(861, 448)
        Me.PanelControl2.TabIndex = 8
        Me.PanelControl2.Text = "PanelControl2"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResChk})
        Me.GridControl1.Size = New System.Drawing.Size(857, 444)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38, Me.DataColumn39, Me.DataColumn40, Me.DataColumn41, Me.DataColumn42, Me.DataColumn43, Me.DataColumn44, Me.DataColumn45, Me.DataColumn46, Me.DataColumn47, Me.DataColumn48, Me.DataColumn49, Me.DataColumn50, Me.DataColumn51, Me.DataColumn52, Me.DataColumn53, Me.DataColumn54, Me.DataColumn55, Me.DataColumn56, Me.DataColumn57, Me.DataColumn58, Me.DataColumn59, Me.DataColumn60, Me.DataColumn61, Me.DataColumn62, Me.DataColumn63})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "USER_ID"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "TRANS_DATE"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "TRANS_TIME"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "TRANS_TYPE"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "PCODE"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "NUMBER"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "YEAR"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "FIRST_NAME"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "PNAME"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "ENG_TITLE"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "ENG_NAME"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "EMPLOYEE_BRANCH"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "GCODE"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "GNAME"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "GPOSITION"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "SEX_FLAG"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "AGE"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "RELIGION"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "BIRTH_DAY"
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "BIRTH_MONTH"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "BIRTH_YEAR"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "BIRTHDAY"
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "HIRE1_DAY"
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "HIRE1_MONTH"
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "HIRE1_YEAR"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "DATE_HIRE1"
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "HIRE2_DAY"
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "HIRE2_MONTH"
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "HIRE2_YEAR"
        '
        'DataColumn30
        '
        Me.DataColumn30.ColumnName = "DATE_HIRE2"
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "OUT_DAY"
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "OUT_MONTH"
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "OUT_YEAR"
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "OUT_DATE"
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "CANCEL_FLAG"
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "ADDRESS"
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "ADDRESS2"
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "ACCT_NO"
        '
        'DataColumn39
        '
        Me.DataColumn39.ColumnName = "ATM_AMT"
        '
        'DataColumn40
        '
        Me.DataColumn40.ColumnName = "ENG_AMT"
        '
        'DataColumn41
        '
        Me.DataColumn41.ColumnName = "POS_AMT"
        '
        'DataColumn42
        '
        Me.DataColumn42.ColumnName = "SALARY"
        '
        'DataColumn43
        '
        Me.DataColumn43.ColumnName = "CITIZEN_ID"
        '
        'DataColumn44
        '
        Me.DataColumn44.ColumnName = "TAX_ID"
        '
        'DataColumn45
        '
        Me.DataColumn45.ColumnName = "SW_ID"
        '
        'DataColumn46
        '
        Me.DataColumn46.ColumnName = "ED_CODE"
        '
        'DataColumn47
        '
        Me.DataColumn47.ColumnName = "ED_NAME"
        '
        'DataColumn48
        '
        Me.DataColumn48.ColumnName = "FUND_DAY"
        '
        'DataColumn49
        '
        Me.DataColumn49.ColumnName = "FUND_MONTH"
        '
        'DataColumn50
        '
        Me.DataColumn50.ColumnName = "FUND_YEAR"
        '
        'DataColumn51
        '
        Me.DataColumn51.ColumnName = "FUND_DATE"
        '
        'DataColumn52
        '
        Me.DataColumn52.ColumnName = "MB_OK_FLAG"
        '
        'DataColumn53
        '
        Me.DataColumn53.ColumnName = "EMPLOYEE_CLASS"
        '
        'DataColumn54
        '
        Me.DataColumn54.ColumnName = "EMPLOYEE_TYPE"
        '
        'DataColumn55
        '
        Me.DataColumn55.ColumnName = "OWN_FLAG"
        '
        'DataColumn56
        '
        Me.DataColumn56.ColumnName = "FOREIGN_FLAG"
        '
        'DataColumn57
        '
        Me.DataColumn57.ColumnName = "SALARY_FLAG"
        '
        'DataColumn58
        '
        Me.DataColumn58.ColumnName = "OFFICE_FLAG"
        '
        'DataColumn59
        '
        Me.DataColumn59.ColumnName = "HEAD_FLAG"
        '
        'DataColumn60
        '
        Me.DataColumn60.ColumnName = "ATM_FLAG"
        '
        'DataColumn61
        '
        Me.DataColumn61.ColumnName = "MB_FLAG"
        '
        'DataColumn62
        '
        Me.DataColumn62.ColumnName = "FUND_FLAG"
        '
        'DataColumn63
        '
        Me.DataColumn63.ColumnName = "SW_FLAG"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUSER_ID, Me.colTRANS_DATE, Me.colTRANS_TIME, Me.colTRANS_TYPE, Me.colPCODE, Me.colNUMBER, Me.colYEAR, Me.colFIRST_NAME, Me.colPNAME, Me.colENG_TITLE, Me.colENG_NAME, Me.colEMPLOYEE_BRANCH, Me.colGCODE, Me.colGNAME, Me.colGPOSITION, Me.colSEX_FLAG, Me.colAGE, Me.colRELIGION, Me.colBIRTHDAY, Me.colDATE_HIRE1, Me.colDATE_HIRE2, Me.colOUT_DATE, Me.colCANCEL_FLAG, Me.colADDRESS, Me.colADDRESS2, Me.colACCT_NO, Me.colATM_AMT, Me.colENG_AMT, Me.colPOS_AMT, Me.colSALARY, Me.colCITIZEN_ID, Me.colTAX_ID, Me.colSW_ID, Me.colED_CODE, Me.colED_NAME, Me.colFUND_DAY, Me.colFUND_MONTH, Me.colFUND_YEAR, Me.colFUND_DATE, Me.colMB_OK_FLAG, Me.colEMPLOYEE_CLASS, Me.colEMPLOYEE_TYPE, Me.colOWN_FLAG, Me.colFOREIGN_FLAG, Me.colSALARY_FLAG, Me.colOFFICE_FLAG, Me.colHEAD_FLAG, Me.colATM_FLAG, Me.colMB_FLAG, Me.colFUND_FLAG, Me.colSW_FLAG})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colUSER_ID
        '
        Me.colUSER_ID.Caption = "USER_ID"
        Me.colUSER_ID.FieldName = "USER_ID"
        Me.colUSER_ID.Name = "colUSER_ID"
        Me.colUSER_ID.Visible = True
        Me.colUSER_ID.VisibleIndex = 0
        Me.colUSER_ID.Width = 100
        '
        'colTRANS_DATE
        '
        Me.colTRANS_DATE.Caption = "TRANS_DATE"
        Me.colTRANS_DATE.FieldName = "TRANS_DATE"
        Me.colTRANS_DATE.Name = "colTRANS_DATE"
        Me.colTRANS_DATE.Visible = True
        Me.colTRANS_DATE.VisibleIndex = 1
        Me.colTRANS_DATE.Width = 100
        '
        'colTRANS_TIME
        '
        Me.colTRANS_TIME.Caption = "TRANS_TIME"
        Me.colTRANS_TIME.FieldName = "TRANS_TIME"
        Me.colTRANS_TIME.Name = "colTRANS_TIME"
        Me.colTRANS_TIME.Visible = True
        Me.colTRANS_TIME.VisibleIndex = 2
        Me.colTRANS_TIME.Width = 100
        '
        'colTRANS_TYPE
        '
        Me.colTRANS_TYPE.Caption = "TRANS_TYPE"
        Me.colTRANS_TYPE.FieldName = "TRANS_TYPE"
        Me.colTRANS_TYPE.Name = "colTRANS_TYPE"
        Me.colTRANS_TYPE.Visible = True
        Me.colTRANS_TYPE.VisibleIndex = 3
        Me.colTRANS_TYPE.Width = 100
        '
        'colPCODE
        '
        Me.colPCODE.Caption = "PCODE"
        Me.colPCODE.FieldName = "PCODE"
        Me.colPCODE.Name = "colPCODE"
        Me.colPCODE.Visible = True
        Me.colPCODE.VisibleIndex = 4
        Me.colPCODE.Width = 100
        '
        'colNUMBER
        '
        Me.colNUMBER.Caption = "NUMBER"
        Me.colNUMBER.FieldName = "NUMBER"
        Me.colNUMBER.Name = "colNUMBER"
        Me.colNUMBER.Visible = True
        Me.colNUMBER.VisibleIndex = 5
        Me.colNUMBER.Width = 100
        '
        'colYEAR
        '
        Me.colYEAR.Caption = "YEAR"
        Me.colYEAR.FieldName = "YEAR"
        Me.colYEAR.Name = "colYEAR"
        Me.colYEAR.Visible = True
        Me.colYEAR.VisibleIndex = 6
        Me.colYEAR.Width = 100
        '
        'colFIRST_NAME
        '
        Me.colFIRST_NAME.Caption = "FIRST_NAME"
        Me.colFIRST_NAME.FieldName = "FIRST_NAME"
        Me.colFIRST_NAME.Name = "colFIRST_NAME"
        Me.colFIRST_NAME.Visible = True
        Me.colFIRST_NAME.VisibleIndex = 7
        Me.colFIRST_NAME.Width = 100
        '
        'colPNAME
        '
        Me.colPNAME.Caption = "PNAME"
        Me.colPNAME.FieldName = "PNAME"
        Me.colPNAME.Name = "colPNAME"
        Me.colPNAME.Visible = True
        Me.colPNAME.VisibleIndex = 8
        Me.colPNAME.Width = 100
        '
        'colENG_TITLE
        '
        Me.colENG_TITLE.Caption = "ENG_TITLE"
        Me.colENG_TITLE.FieldName = "ENG_TITLE"
        Me.colENG_TITLE.Name = "colENG_TITLE"
        Me.colENG_TITLE.Visible = True
        Me.colENG_TITLE.VisibleIndex = 9
        Me.colENG_TITLE.Width = 100
        '
        'colENG_NAME
        '
        Me.colENG_NAME.Caption = "ENG_NAME"
        Me.colENG_NAME.FieldName = "ENG_NAME"
        Me.colENG_NAME.Name = "colENG_NAME"
        Me.colENG_NAME.Visible = True
        Me.colENG_NAME.VisibleIndex = 10
        Me.colENG_NAME.Width = 100
        '
        'colEMPLOYEE_BRANCH
        '
        Me.colEMPLOYEE_BRANCH.Caption = "EMPLOYEE_BRANCH"
        Me.colEMPLOYEE_BRANCH.FieldName = "EMPLOYEE_BRANCH"
        Me.colEMPLOYEE_BRANCH.Name = "colEMPLOYEE_BRANCH"
        Me.colEMPLOYEE_BRANCH.Visible = True
        Me.colEMPLOYEE_BRANCH.VisibleIndex = 11
        Me.colEMPLOYEE_BRANCH.Width = 100
        '
        'colGCODE
        '
        Me.colGCODE.Caption = "GCODE"
        Me.colGCODE.FieldName = "GCODE"
        Me.colGCODE.Name = "colGCODE"
        Me.colGCODE.Visible = True
        Me.colGCODE.VisibleIndex = 12
        Me.colGCODE.Width = 100
        '
        'colGNAME
        '
        Me.colGNAME.Caption = "GNAME"
        Me.colGNAME.FieldName = "GNAME"
        Me.colGNAME.Name = "colGNAME"
        Me.colGNAME.Visible = True
        Me.colGNAME.VisibleIndex = 13
        Me.colGNAME.Width = 100
        '
        'colGPOSITION
        '
        Me.colGPOSITION.Caption = "GPOSITION"
        Me.colGPOSITION.FieldName = "GPOSITION"
        Me.colGPOSITION.Name = "colGPOSITION"
        Me.colGPOSITION.Visible = True
        Me.colGPOSITION.VisibleIndex = 14
        Me.colGPOSITION.Width = 100
        '
        'colSEX_FLAG
        '
        Me.colSEX_FLAG.Caption = "SEX_FLAG"
        Me.colSEX_FLAG.FieldName = "SEX_FLAG"
        Me.colSEX_FLAG.Name = "colSEX_FLAG"
        Me.colSEX_FLAG.Visible = True
        Me.colSEX_FLAG.VisibleIndex = 15
        Me.colSEX_FLAG.Width = 100
        '
        'colAGE
        '
        Me.colAGE.Caption = "AGE"
        Me.colAGE.FieldName = "AGE"
        Me.colAGE.Name = "colAGE"
        Me.colAGE.Visible = True
        Me.colAGE.VisibleIndex = 16
        Me.colAGE.Width = 100
        '
        'colRELIGION
        '
        Me.colRELIGION.Caption = "RELIGION"
        Me.colRELIGION.FieldName = "RELIGION"
        Me.colRELIGION.Name = "colRELIGION"
        Me.colRELIGION.Visible = True
        Me.colRELIGION.VisibleIndex = 17
        Me.colRELIGION.Width = 100
        '
        'colBIRTHDAY
        '
        Me.colBIRTHDAY.Caption = "BIRTHDAY"
        Me.colBIRTHDAY.FieldName = "BIRTHDAY"
        Me.colBIRTHDAY.Name = "colBIRTHDAY"
        Me.colBIRTHDAY.Visible = True
        Me.colBIRTHDAY.VisibleIndex = 18
        Me.colBIRTHDAY.Width = 100
        '
        'colDATE_HIRE1
        '
        Me.colDATE_HIRE1.Caption = "DATE_HIRE1"
        Me.colDATE_HIRE1.FieldName = "DATE_HIRE1"
        Me.colDATE_HIRE1.Name = "colDATE_HIRE1"
        Me.colDATE_HIRE1.Visible = True
        Me.colDATE_HIRE1.VisibleIndex = 19
        Me.colDATE_HIRE1.Width = 100
        '
        'colDATE_HIRE2
        '
        Me.colDATE_HIRE2.Caption = "DATE_HIRE2"
        Me.colDATE_HIRE2.FieldName = "DATE_HIRE2"
        Me.colDATE_HIRE2.Name = "colDATE_HIRE2"
        Me.colDATE_HIRE2.Visible = True
        Me.colDATE_HIRE2.VisibleIndex = 20
        Me.colDATE_HIRE2.Width = 100
        '
        'colOUT_DATE
        '
        Me.colOUT_DATE.Caption = "OUT_DATE"
        Me.colOUT_DATE.FieldName = "OUT_DATE"
        Me.colOUT_DATE.Name = "colOUT_DATE"
        Me.colOUT_DATE.Visible = True
        Me.colOUT_DATE.VisibleIndex = 21
        Me.colOUT_DATE.Width = 100
        '
        'colCANCEL_FLAG
        '
        Me.colCANCEL_FLAG.Caption = "CANCEL_FLAG"
        Me.colCANCEL_FLAG.FieldName = "CANCEL_FLAG"
        Me.colCANCEL_FLAG.Name = "colCANCEL_FLAG"
        Me.colCANCEL_FLAG.Visible = True
        Me.colCANCEL_FLAG.VisibleIndex = 22
        Me.colCANCEL_FLAG.Width = 100
        '
        'colADDRESS
        '
        Me.colADDRESS.Caption = "ADDRESS"
        Me.colADDRESS.FieldName = "ADDRESS"
        Me.colADDRESS.Name = "colADDRESS"
        Me.colADDRESS.Visible = True
        Me.colADDRESS.VisibleIndex = 23
        Me.colADDRESS.Width = 100
        '
        'colADDRESS2
        '
        Me.colADDRESS2.Caption = "ADDRESS2"
        Me.colADDRESS2.FieldName = "ADDRESS2"
        Me.colADDRESS2.Name = "colADDRESS2"
        Me.colADDRESS2.Visible = True
        Me.colADDRESS2.VisibleIndex = 24
        Me.colADDRESS2.Width = 100
        '
        'colACCT_NO
        '
        Me.colACCT_NO.Caption = "ACCT_NO"
        Me.colACCT_NO.FieldName = "ACCT_NO"
        Me.colACCT_NO.Name = "colACCT_NO"
        Me.colACCT_NO.Visible = True
        Me.colACCT_NO.VisibleIndex = 25
        Me.colACCT_NO.Width = 100
        '
        'colATM_AMT
        '
        Me.colATM_AMT.Caption = "ATM_AMT"
        Me.colATM_AMT.FieldName = "ATM_AMT"
        Me.colATM_AMT.Name = "colATM_AMT"
        Me.colATM_AMT.Visible = True
        Me.colATM_AMT.VisibleIndex = 26
        Me.colATM_AMT.Width = 100
        '
        'colENG_AMT
        '
        Me.colENG_AMT.Caption = "ENG_AMT"
        Me.colENG_AMT.FieldName = "ENG_AMT"
        Me.colENG_AMT.Name = "colENG_AMT"
        Me.colENG_AMT.Visible = True
        Me.colENG_AMT.VisibleIndex = 27
        Me.colENG_AMT.Width = 100
        '
        'colPOS_AMT
        '
        Me.colPOS_AMT.Caption = "POS_AMT"
        Me.colPOS_AMT.FieldName = "POS_AMT"
        Me.colPOS_AMT.Name = "colPOS_AMT"
        Me.colPOS_AMT.Visible = True
        Me.colPOS_AMT.VisibleIndex = 28
        Me.colPOS_AMT.Width = 100
        '
        'colSALARY
        '
        Me.colSALARY.Caption = "SALARY"
        Me.colSALARY.FieldName = "SALARY"
        Me.colSALARY.Name = "colSALARY"
        Me.colSALARY.Visible = True
        Me.colSALARY.VisibleIndex = 29
        Me.colSALARY.Width = 100
        '
        'colCITIZEN_ID
        '
        Me.colCITIZEN_ID.Caption = "CITIZEN_ID"
        Me.colCITIZEN_ID.FieldName = "CITIZEN_ID"
        Me.colCITIZEN_ID.Name = "colCITIZEN_ID"
        Me.colCITIZEN_ID.Visible = True
        Me.colCITIZEN_ID.VisibleIndex = 30
        Me.colCITIZEN_ID.Width = 100
        '
        'colTAX_ID
        '
        Me.colTAX_ID.Caption = "TAX_ID"
        Me.colTAX_ID.FieldName = "TAX_ID"
        Me.colTAX_ID.Name = "colTAX_ID"
        Me.colTAX_ID.Visible = True
        Me.colTAX_ID.VisibleIndex = 31
        Me.colTAX_ID.Width = 100
        '
        'colSW_ID
        '
        Me.colSW_ID.Caption = "SW_ID"
        Me.colSW_ID.FieldName = "SW_ID"
        Me.colSW_ID.Name = "colSW_ID"
        Me.colSW_ID.Visible = True
        Me.colSW_ID.VisibleIndex = 32
        Me.colSW_ID.Width = 100
        '
        'colED_CODE
        '
        Me.colED_CODE.Caption = "ED_CODE"
        Me.colED_CODE.FieldName = "ED_CODE"
        Me.colED_CODE.Name = "colED_CODE"
        Me.colED_CODE.Visible = True
        Me.colED_CODE.VisibleIndex = 33
        Me.colED_CODE.Width = 100
        '
        'colED_NAME
        '
        Me.colED_NAME.Caption = "ED_NAME"
        Me.colED_NAME.FieldName = "ED_NAME"
        Me.colED_NAME.Name = "colED_NAME"
        Me.colED_NAME.Visible = True
        Me.colED_NAME.VisibleIndex = 34
        Me.colED_NAME.Width = 100
        '
        'colFUND_DAY
        '
        Me.colFUND_DAY.Caption = "FUND_DAY"
        Me.colFUND_DAY.FieldName = "FUND_DAY"
        Me.colFUND_DAY.Name = "colFUND_DAY"
        Me.colFUND_DAY.Visible = True
        Me.colFUND_DAY.VisibleIndex = 35
        Me.colFUND_DAY.Width = 100
        '
        'colFUND_MONTH
        '
        Me.colFUND_MONTH.Caption = "FUND_MONTH"
        Me.colFUND_MONTH.FieldName = "FUND_MONTH"
        Me.colFUND_MONTH.Name = "colFUND_MONTH"
        Me.colFUND_MONTH.Visible = True
        Me.colFUND_MONTH.VisibleIndex = 36
        Me.colFUND_MONTH.Width = 100
        '
        'colFUND_YEAR
        '
        Me.colFUND_YEAR.Caption = "FUND_YEAR"
        Me.colFUND_YEAR.FieldName = "FUND_YEAR"
        Me.colFUND_YEAR.Name = "colFUND_YEAR"
        Me.colFUND_YEAR.Visible = True
        Me.colFUND_YEAR.VisibleIndex = 37
        Me.colFUND_YEAR.Width = 100
        '
        'colFUND_DATE
        '
        Me.colFUND_DATE.Caption = "FUND_DATE"
        Me.colFUND_DATE.FieldName = "FUND_DATE"
        Me.colFUND_DATE.Name = "colFUND_DATE"
        Me.colFUND_DATE.Visible = True
        Me.colFUND_DATE.VisibleIndex = 38
        Me.colFUND_DATE.Width = 100
        '
        'colMB_OK_FLAG
        '
        Me.colMB_OK_FLAG.Caption = "MB_OK_FLAG"
        Me.colMB_OK_FLAG.FieldName = "MB_OK_FLAG"
        Me.colMB_OK_FLAG.Name = "colMB_OK_FLAG"
        Me.colMB_OK_FLAG.Visible = True
        Me.colMB_OK_FLAG.VisibleIndex = 39
        Me.colMB_OK_FLAG.Width = 100
        '
        'colEMPLOYEE_CLASS
        '
        Me.colEMPLOYEE_CLASS.Caption = "EMPLOYEE_CLASS"
        Me.colEMPLOYEE_CLASS.FieldName = "EMPLOYEE_CLASS"
        Me.colEMPLOYEE_CLASS.Name = "colEMPLOYEE_CLASS"
        Me.colEMPLOYEE_CLASS.Visible = True
        Me.colEMPLOYEE_CLASS.VisibleIndex = 40
        Me.colEMPLOYEE_CLASS.Width = 100
        '
        'colEMPLOYEE_TYPE
        '
        Me.colEMPLOYEE_TYPE.Caption = "EMPLOYEE_TYPE"
        Me.colEMPLOYEE_TYPE.FieldName = "EMPLOYEE_TYPE"
        Me.colEMPLOYEE_TYPE.Name = "colEMPLOYEE_TYPE"
        Me.colEMPLOYEE_TYPE.Visible = True
        Me.colEMPLOYEE_TYPE.VisibleIndex = 41
        Me.colEMPLOYEE_TYPE.Width = 100
        '
        'colOWN_FLAG
        '
        Me.colOWN_FLAG.Caption = "OWN_FLAG"
        Me.colOWN_FLAG.FieldName = "OWN_FLAG"
        Me.colOWN_FLAG.Name = "colOWN_FLAG"
        Me.colOWN_FLAG.Visible = True
        Me.colOWN_FLAG.VisibleIndex = 42
        Me.colOWN_FLAG.Width = 100
        '
        'colFOREIGN_FLAG
        '
        Me.colFOREIGN_FLAG.Caption = "FOREIGN_FLAG"
        Me.colFOREIGN_FLAG.FieldName = "FOREIGN_FLAG"
        Me.colFOREIGN_FLAG.Name = "colFOREIGN_FLAG"
        Me.colFOREIGN_FLAG.Visible = True
        Me.colFOREIGN_FLAG.VisibleIndex = 43
        Me.colFOREIGN_FLAG.Width = 100
        '
        'colSALARY_FLAG
        '
        Me.colSALARY_FLAG.Caption = "SALARY_FLAG"
        Me.colSALARY_FLAG.FieldName = "SALARY_FLAG"
        Me.colSALARY_FLAG.Name = "colSALARY_FLAG"
        Me.colSALARY_FLAG.Visible = True
        Me.colSALARY_FLAG.VisibleIndex = 44
        Me.colSALARY_FLAG.Width = 100
        '
        'colOFFICE_FLAG
        '
        Me.colOFFICE_FLAG.Caption = "OFFICE_FLAG"
        Me.colOFFICE_FLAG.FieldName = "OFFICE_FLAG"
        Me.colOFFICE_FLAG.Name = "colOFFICE_FLAG"
        Me.colOFFICE_FLAG.Visible = True
        Me.colOFFICE_FLAG.VisibleIndex = 45
        Me.colOFFICE_FLAG.Width = 100
        '
        'colHEAD_FLAG
        '
        Me.colHEAD_FLAG.Caption = "HEAD_FLAG"
        Me.colHEAD_FLAG.FieldName = "HEAD_FLAG"
        Me.colHEAD_FLAG.Name = "colHEAD_FLAG"
        Me.colHEAD_FLAG.Visible = True
        Me.colHEAD_FLAG.VisibleIndex = 46
        Me.colHEAD_FLAG.Width = 100
        '
        'colATM_FLAG
        '
        Me.colATM_FLAG.Caption = "ATM_FLAG"
        Me.colATM_FLAG.FieldName = "ATM_FLAG"
        Me.colATM_FLAG.Name = "colATM_FLAG"
        Me.colATM_FLAG.Visible = True
        Me.colATM_FLAG.VisibleIndex = 47
        Me.colATM_FLAG.Width = 100
        '
        'colMB_FLAG
        '
        Me.colMB_FLAG.Caption = "MB_FLAG"
        Me.colMB_FLAG.FieldName = "MB_FLAG"
        Me.colMB_FLAG.Name = "colMB_FLAG"
        Me.colMB_FLAG.Visible = True
        Me.colMB_FLAG.VisibleIndex = 48
        Me.colMB_FLAG.Width = 100
        '
        'colFUND_FLAG
        '
        Me.colFUND_FLAG.Caption = "FUND_FLAG"
        Me.colFUND_FLAG.FieldName = "FUND_FLAG"
        Me.colFUND_FLAG.Name = "colFUND_FLAG"
        Me.colFUND_FLAG.Visible = True
        Me.colFUND_FLAG.VisibleIndex = 49
        Me.colFUND_FLAG.Width = 100
        '
        'colSW_FLAG
        '
        Me.colSW_FLAG.Caption = "SW_FLAG"
        Me.colSW_FLAG.FieldName = "SW_FLAG"
        Me.colSW_FLAG.Name = "colSW_FLAG"
        Me.colSW_FLAG.Visible = True
        Me.colSW_FLAG.VisibleIndex = 50
        Me.colSW_FLAG.Width = 100
        '
        'ResChk
        '
        Me.ResChk.AutoHeight = False
        Me.ResChk.Name = "ResChk"
        Me.ResChk.ValueChecked = "*"
        Me.ResChk.ValueUnchecked = Nothing
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(861, 46)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(79, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "รหัสพนักงาน"
        '
        'TbxPCODE
        '
        Me.TbxPCODE.Location = New System.Drawing.Point(160, 13)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(123, 22)
        Me.TbxPCODE.TabIndex = 0
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(12, 549)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(561, 41)
        Me.PanelControl5.TabIndex = 7
        Me.PanelControl5.Text = "PanelControl5"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl6.Location = New System.Drawing.Point(267, 11)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "วันที่ เวลา"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl5.Location = New System.Drawing.Point(14, 11)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "แก้ไขล่าสุดโดย"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EnterMoveNextControl = True
        Me.TbxUpdateTime.Location = New System.Drawing.Point(324, 9)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.ReadOnly = True
        Me.TbxUpdateTime.Size = New System.Drawing.Size(210, 20)
        Me.TbxUpdateTime.TabIndex = 1
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EnterMoveNextControl = True
        Me.TbxUpdateUser.Location = New System.Drawing.Point(103, 9)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.ReadOnly = True
        Me.TbxUpdateUser.Size = New System.Drawing.Size(136, 20)
        Me.TbxUpdateUser.TabIndex = 1
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(787, 549)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(86, 41)
        Me.BtnClear.TabIndex = 3
        Me.BtnClear.Text = "CLEAR"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'PED22
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 602)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED22"
        Me.Text = "PED22"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResChk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As BrimeLia.TextBoxSearchPFRF
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn29 As System.Data.DataColumn
    Friend WithEvents DataColumn30 As System.Data.DataColumn
    Friend WithEvents DataColumn31 As System.Data.DataColumn
    Friend WithEvents DataColumn32 As System.Data.DataColumn
    Friend WithEvents DataColumn33 As System.Data.DataColumn
    Friend WithEvents DataColumn34 As System.Data.DataColumn
    Friend WithEvents DataColumn35 As System.Data.DataColumn
    Friend WithEvents DataColumn36 As System.Data.DataColumn
    Friend WithEvents DataColumn37 As System.Data.DataColumn
    Friend WithEvents DataColumn38 As System.Data.DataColumn
    Friend WithEvents DataColumn39 As System.Data.DataColumn
    Friend WithEvents DataColumn40 As System.Data.DataColumn
    Friend WithEvents DataColumn41 As System.Data.DataColumn
    Friend WithEvents DataColumn42 As System.Data.DataColumn
    Friend WithEvents DataColumn43 As System.Data.DataColumn
    Friend WithEvents DataColumn44 As System.Data.DataColumn
    Friend WithEvents DataColumn45 As System.Data.DataColumn
    Friend WithEvents DataColumn46 As System.Data.DataColumn
    Friend WithEvents DataColumn47 As System.Data.DataColumn
    Friend WithEvents DataColumn48 As System.Data.DataColumn
    Friend WithEvents DataColumn49 As System.Data.DataColumn
    Friend WithEvents DataColumn50 As System.Data.DataColumn
    Friend WithEvents DataColumn51 As System.Data.DataColumn
    Friend WithEvents DataColumn52 As System.Data.DataColumn
    Friend WithEvents DataColumn53 As System.Data.DataColumn
    Friend WithEvents DataColumn54 As System.Data.DataColumn
    Friend WithEvents DataColumn55 As System.Data.DataColumn
    Friend WithEvents DataColumn56 As System.Data.DataColumn
    Friend WithEvents DataColumn57 As System.Data.DataColumn
    Friend WithEvents DataColumn58 As System.Data.DataColumn
    Friend WithEvents DataColumn59 As System.Data.DataColumn
    Friend WithEvents DataColumn60 As System.Data.DataColumn
    Friend WithEvents DataColumn61 As System.Data.DataColumn
    Friend WithEvents DataColumn62 As System.Data.DataColumn
    Friend WithEvents DataColumn63 As System.Data.DataColumn
    Friend WithEvents colUSER_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTRANS_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTRANS_TIME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTRANS_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNUMBER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYEAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFIRST_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colENG_TITLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colENG_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMPLOYEE_BRANCH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGPOSITION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSEX_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRELIGION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBIRTHDAY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDATE_HIRE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDATE_HIRE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOUT_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCANCEL_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADDRESS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colADDRESS2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCT_NO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colATM_AMT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colENG_AMT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPOS_AMT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSALARY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCITIZEN_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTAX_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSW_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colED_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colED_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFUND_DAY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFUND_MONTH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFUND_YEAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFUND_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMB_OK_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMPLOYEE_CLASS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMPLOYEE_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOWN_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFOREIGN_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSALARY_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOFFICE_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHEAD_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colATM_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMB_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFUND_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSW_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ResChk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
