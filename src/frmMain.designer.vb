Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Ribbon
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SplashScreenManager2 As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(frmWaiting), True, True)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.rbMain = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.btnNew = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.btnOpen = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator1 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BackstageViewTabItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewButtonItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.bbiAbout = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator2 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.btnExit = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.bbiNewProject = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSaveProject = New DevExpress.XtraBars.BarButtonItem()
        Me.pupSave = New DevExpress.XtraBars.PopupMenu(Me._components)
        Me.bbiSavePup = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSaveAsPup = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiNewTable = New DevExpress.XtraBars.BarButtonItem()
        Me.pupNewTable = New DevExpress.XtraBars.PopupMenu(Me._components)
        Me.bbiNewTablePup = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiInsertTable = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiEditTable = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiImport = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDeleteTable = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAddColumn = New DevExpress.XtraBars.BarButtonItem()
        Me.pupNewColumn = New DevExpress.XtraBars.PopupMenu(Me._components)
        Me.bbiNewColumnPup = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiInsertColumnPup = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiEditColumn = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDeleteColumn = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSortTable = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiReportAll = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiReportSelected = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportToSQLite = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiCodesVB = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiHelpModule = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDropAndCreate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.beiProgressAction = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.bbiProjectPath = New DevExpress.XtraBars.BarButtonItem()
        Me.rgbiSkins = New DevExpress.XtraBars.SkinRibbonGalleryBarItem()
        Me.bbiDetails = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiColumnDetails = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiReloadObjects = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiScheme = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiCreateSql = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiImportSQL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiClose = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSelectedSchema = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiFilter = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSelect = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPaste = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgDetails = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgTables = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgColumns = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage5 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgVBNet = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgSQL = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgReport = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage6 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.pupSQL = New DevExpress.XtraBars.PopupMenu(Me._components)
        Me.dlfSkin = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me._components)
        Me.btnMoveDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPaste = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInsert = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCopy = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMoveUp = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.tlColumns = New DevExpress.XtraTreeList.TreeList()
        Me.TreeListColumn13 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn14 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.TreeListColumn15 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn16 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn17 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn18 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn19 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.TreeListColumn20 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn21 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me._components)
        Me.tlTables = New DevExpress.XtraTreeList.TreeList()
        Me.TreeListColumn10 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn11 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn12 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlShortCuts = New DevExpress.XtraEditors.PanelControl()
        Me.gbColumn = New DevExpress.XtraEditors.GroupControl()
        Me.chkNullable = New DevExpress.XtraEditors.CheckEdit()
        Me.btnColumnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtColumnDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtColumnName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDataLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDataType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.gbTable = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnTableApply = New DevExpress.XtraEditors.SimpleButton()
        Me.txtIdentityColumn = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtTableDescription = New DevExpress.XtraEditors.TextEdit()
        Me.txtTableName = New DevExpress.XtraEditors.TextEdit()
        Me.tlScheme = New DevExpress.XtraTreeList.TreeList()
        Me.TreeListBand1 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListBand2 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.chkPrimery = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.TreeListBand3 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TreeListBand4 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TreeListColumn4 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn9 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListBand5 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TreeListBand6 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TreeListColumn5 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn6 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListBand7 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TreeListBand8 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn7 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.chkNull = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.TreeListBand9 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TreeListColumn8 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.tmrTimer = New System.Windows.Forms.Timer(Me._components)
        Me.MenuMine = New DevExpress.XtraBars.PopupMenu(Me._components)
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me._components)
        CType(Me.rbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewControl1.SuspendLayout()
        Me.BackstageViewClientControl1.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pupSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pupNewTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pupNewColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pupSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.tlColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pnlShortCuts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlShortCuts.SuspendLayout()
        CType(Me.gbColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbColumn.SuspendLayout()
        CType(Me.chkNullable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumnDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumnName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTable.SuspendLayout()
        CType(Me.txtIdentityColumn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTableDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTableName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlScheme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrimery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuMine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbMain
        '
        Me.rbMain.ApplicationButtonDropDownControl = Me.BackstageViewControl1
        Me.rbMain.ExpandCollapseItem.Id = 0
        Me.rbMain.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rbMain.ExpandCollapseItem, Me.bbiNewProject, Me.bbiOpen, Me.bbiSaveProject, Me.bbiSavePup, Me.bbiSaveAsPup, Me.bbiInfo, Me.bbiNewTable, Me.bbiEditTable, Me.bbiImport, Me.bbiDeleteTable, Me.bbiAddColumn, Me.bbiEditColumn, Me.bbiDeleteColumn, Me.bbiSortTable, Me.bbiReportAll, Me.bbiReportSelected, Me.bbiExportToSQLite, Me.BarButtonItem14, Me.BarButtonItem15, Me.bbiCodesVB, Me.bbiHelpModule, Me.BarButtonItem20, Me.bbiDrop, Me.bbiDropAndCreate, Me.bbiNewTablePup, Me.bbiInsertTable, Me.bbiNewColumnPup, Me.bbiInsertColumnPup, Me.BarButtonItem31, Me.BarButtonItem32, Me.beiProgressAction, Me.bbiProjectPath, Me.rgbiSkins, Me.bbiDetails, Me.bbiColumnDetails, Me.bbiReloadObjects, Me.bbiScheme, Me.bbiCreateSql, Me.bbiImportSQL, Me.BarButtonItem2, Me.BarButtonItem3, Me.bbiClose, Me.bbiSelectedSchema, Me.bbiFilter, Me.bbiSelect, Me.bbiCopy, Me.bbiPaste})
        Me.rbMain.Location = New System.Drawing.Point(0, 0)
        Me.rbMain.MaxItemId = 61
        Me.rbMain.Name = "rbMain"
        Me.rbMain.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage5, Me.RibbonPage4, Me.RibbonPage6})
        Me.rbMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1})
        Me.rbMain.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.MacOffice
        Me.rbMain.Size = New System.Drawing.Size(959, 147)
        Me.rbMain.StatusBar = Me.RibbonStatusBar
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiNewProject)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiOpen)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiSavePup)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiCodesVB)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiFilter)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiReportAll)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiCreateSql)
        '
        'BackstageViewControl1
        '
        Me.BackstageViewControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.[Default]
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.BackstageViewControl1.Items.Add(Me.btnNew)
        Me.BackstageViewControl1.Items.Add(Me.btnOpen)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator1)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem1)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewButtonItem1)
        Me.BackstageViewControl1.Items.Add(Me.bbiAbout)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator2)
        Me.BackstageViewControl1.Items.Add(Me.btnExit)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(113, 12)
        Me.BackstageViewControl1.Name = "BackstageViewControl1"
        Me.BackstageViewControl1.Ribbon = Me.rbMain
        Me.BackstageViewControl1.SelectedTab = Me.BackstageViewTabItem1
        Me.BackstageViewControl1.SelectedTabIndex = 3
        Me.BackstageViewControl1.Size = New System.Drawing.Size(167, 129)
        Me.BackstageViewControl1.TabIndex = 10
        Me.BackstageViewControl1.Text = "BackstageViewControl1"
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Controls.Add(Me.LayoutControl2)
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(161, 63)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(5, 65)
        Me.BackstageViewClientControl1.TabIndex = 0
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.MemoEdit1)
        Me.LayoutControl2.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl2.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl2.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControl2.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LayoutControl2.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(5, 65)
        Me.LayoutControl2.TabIndex = 1
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.EditValue = resources.GetString("MemoEdit1.EditValue")
        Me.MemoEdit1.Location = New System.Drawing.Point(12, 28)
        Me.MemoEdit1.MenuManager = Me.rbMain
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Size = New System.Drawing.Size(242, 20)
        Me.MemoEdit1.StyleController = Me.LayoutControl2
        Me.MemoEdit1.TabIndex = 4
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(22, 52)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(134, 22)
        Me.SimpleButton2.StyleController = Me.LayoutControl2
        Me.SimpleButton2.TabIndex = 0
        Me.SimpleButton2.Text = "تسريع اليجاد الاعمدة"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(160, 52)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(94, 22)
        Me.SimpleButton1.StyleController = Me.LayoutControl2
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "فحص الاوبجكتس"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(266, 86)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.MemoEdit1
        Me.LayoutControlItem5.CustomizationFormText = "معلومات النظام"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(246, 40)
        Me.LayoutControlItem5.Text = "معلومات النظام"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.SimpleButton1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(148, 40)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(98, 26)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(98, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(98, 26)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SimpleButton2
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(10, 40)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(138, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(138, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(138, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'btnNew
        '
        Me.btnNew.Caption = "الجديد"
        Me.btnNew.Glyph = CType(resources.GetObject("btnNew.Glyph"), System.Drawing.Image)
        Me.btnNew.Name = "btnNew"
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "فتح"
        Me.btnOpen.Glyph = CType(resources.GetObject("btnOpen.Glyph"), System.Drawing.Image)
        Me.btnOpen.Name = "btnOpen"
        '
        'BackstageViewItemSeparator1
        '
        Me.BackstageViewItemSeparator1.Name = "BackstageViewItemSeparator1"
        '
        'BackstageViewTabItem1
        '
        Me.BackstageViewTabItem1.Caption = "معلومات"
        Me.BackstageViewTabItem1.ContentControl = Me.BackstageViewClientControl1
        Me.BackstageViewTabItem1.Glyph = CType(resources.GetObject("BackstageViewTabItem1.Glyph"), System.Drawing.Image)
        Me.BackstageViewTabItem1.Name = "BackstageViewTabItem1"
        Me.BackstageViewTabItem1.Selected = True
        '
        'BackstageViewButtonItem1
        '
        Me.BackstageViewButtonItem1.Caption = "معلومات متقدمة"
        Me.BackstageViewButtonItem1.Glyph = CType(resources.GetObject("BackstageViewButtonItem1.Glyph"), System.Drawing.Image)
        Me.BackstageViewButtonItem1.Name = "BackstageViewButtonItem1"
        '
        'bbiAbout
        '
        Me.bbiAbout.Caption = "عن البرنامج"
        Me.bbiAbout.Glyph = CType(resources.GetObject("bbiAbout.Glyph"), System.Drawing.Image)
        Me.bbiAbout.Name = "bbiAbout"
        '
        'BackstageViewItemSeparator2
        '
        Me.BackstageViewItemSeparator2.Name = "BackstageViewItemSeparator2"
        '
        'btnExit
        '
        Me.btnExit.Caption = "خروج"
        Me.btnExit.Glyph = CType(resources.GetObject("btnExit.Glyph"), System.Drawing.Image)
        Me.btnExit.Name = "btnExit"
        '
        'bbiNewProject
        '
        Me.bbiNewProject.Caption = "الجديد"
        Me.bbiNewProject.Glyph = CType(resources.GetObject("bbiNewProject.Glyph"), System.Drawing.Image)
        Me.bbiNewProject.Id = 1
        Me.bbiNewProject.LargeGlyph = CType(resources.GetObject("bbiNewProject.LargeGlyph"), System.Drawing.Image)
        Me.bbiNewProject.Name = "bbiNewProject"
        '
        'bbiOpen
        '
        Me.bbiOpen.Caption = "فتح"
        Me.bbiOpen.Glyph = CType(resources.GetObject("bbiOpen.Glyph"), System.Drawing.Image)
        Me.bbiOpen.Id = 2
        Me.bbiOpen.LargeGlyph = CType(resources.GetObject("bbiOpen.LargeGlyph"), System.Drawing.Image)
        Me.bbiOpen.Name = "bbiOpen"
        '
        'bbiSaveProject
        '
        Me.bbiSaveProject.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.bbiSaveProject.Caption = "الحفظ"
        Me.bbiSaveProject.Description = "حفظ التغيرات"
        Me.bbiSaveProject.DropDownControl = Me.pupSave
        Me.bbiSaveProject.Glyph = CType(resources.GetObject("bbiSaveProject.Glyph"), System.Drawing.Image)
        Me.bbiSaveProject.Id = 3
        Me.bbiSaveProject.LargeGlyph = CType(resources.GetObject("bbiSaveProject.LargeGlyph"), System.Drawing.Image)
        Me.bbiSaveProject.Name = "bbiSaveProject"
        '
        'pupSave
        '
        Me.pupSave.ItemLinks.Add(Me.bbiSavePup)
        Me.pupSave.ItemLinks.Add(Me.bbiSaveAsPup)
        Me.pupSave.Name = "pupSave"
        Me.pupSave.Ribbon = Me.rbMain
        Me.pupSave.ShowNavigationHeader = DevExpress.Utils.DefaultBoolean.[True]
        '
        'bbiSavePup
        '
        Me.bbiSavePup.Caption = "الحفظ"
        Me.bbiSavePup.CategoryGuid = New System.Guid("7d67184f-b118-4ee4-9f9d-8d5399108b4f")
        Me.bbiSavePup.Glyph = CType(resources.GetObject("bbiSavePup.Glyph"), System.Drawing.Image)
        Me.bbiSavePup.Id = 5
        Me.bbiSavePup.LargeGlyph = CType(resources.GetObject("bbiSavePup.LargeGlyph"), System.Drawing.Image)
        Me.bbiSavePup.Name = "bbiSavePup"
        '
        'bbiSaveAsPup
        '
        Me.bbiSaveAsPup.Caption = "حفظ باسم"
        Me.bbiSaveAsPup.CategoryGuid = New System.Guid("7d67184f-b118-4ee4-9f9d-8d5399108b4f")
        Me.bbiSaveAsPup.Glyph = CType(resources.GetObject("bbiSaveAsPup.Glyph"), System.Drawing.Image)
        Me.bbiSaveAsPup.Id = 6
        Me.bbiSaveAsPup.LargeGlyph = CType(resources.GetObject("bbiSaveAsPup.LargeGlyph"), System.Drawing.Image)
        Me.bbiSaveAsPup.Name = "bbiSaveAsPup"
        '
        'bbiInfo
        '
        Me.bbiInfo.Caption = "معلومات"
        Me.bbiInfo.Glyph = CType(resources.GetObject("bbiInfo.Glyph"), System.Drawing.Image)
        Me.bbiInfo.Id = 8
        Me.bbiInfo.LargeGlyph = CType(resources.GetObject("bbiInfo.LargeGlyph"), System.Drawing.Image)
        Me.bbiInfo.Name = "bbiInfo"
        Me.bbiInfo.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiNewTable
        '
        Me.bbiNewTable.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.bbiNewTable.Caption = "جدول جديد"
        Me.bbiNewTable.DropDownControl = Me.pupNewTable
        Me.bbiNewTable.Glyph = CType(resources.GetObject("bbiNewTable.Glyph"), System.Drawing.Image)
        Me.bbiNewTable.Id = 9
        Me.bbiNewTable.LargeGlyph = CType(resources.GetObject("bbiNewTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiNewTable.Name = "bbiNewTable"
        Me.bbiNewTable.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'pupNewTable
        '
        Me.pupNewTable.ItemLinks.Add(Me.bbiNewTablePup)
        Me.pupNewTable.ItemLinks.Add(Me.bbiInsertTable)
        Me.pupNewTable.Name = "pupNewTable"
        Me.pupNewTable.Ribbon = Me.rbMain
        '
        'bbiNewTablePup
        '
        Me.bbiNewTablePup.Caption = "جدول جديد"
        Me.bbiNewTablePup.CategoryGuid = New System.Guid("7d67184f-b118-4ee4-9f9d-8d5399108b4f")
        Me.bbiNewTablePup.Glyph = CType(resources.GetObject("bbiNewTablePup.Glyph"), System.Drawing.Image)
        Me.bbiNewTablePup.Id = 35
        Me.bbiNewTablePup.LargeGlyph = CType(resources.GetObject("bbiNewTablePup.LargeGlyph"), System.Drawing.Image)
        Me.bbiNewTablePup.Name = "bbiNewTablePup"
        '
        'bbiInsertTable
        '
        Me.bbiInsertTable.Caption = "ادراج جدول"
        Me.bbiInsertTable.CategoryGuid = New System.Guid("7d67184f-b118-4ee4-9f9d-8d5399108b4f")
        Me.bbiInsertTable.Glyph = CType(resources.GetObject("bbiInsertTable.Glyph"), System.Drawing.Image)
        Me.bbiInsertTable.Id = 36
        Me.bbiInsertTable.LargeGlyph = CType(resources.GetObject("bbiInsertTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiInsertTable.Name = "bbiInsertTable"
        '
        'bbiEditTable
        '
        Me.bbiEditTable.Caption = "تعديل الجدول"
        Me.bbiEditTable.Glyph = CType(resources.GetObject("bbiEditTable.Glyph"), System.Drawing.Image)
        Me.bbiEditTable.Id = 10
        Me.bbiEditTable.LargeGlyph = CType(resources.GetObject("bbiEditTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiEditTable.Name = "bbiEditTable"
        Me.bbiEditTable.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiImport
        '
        Me.bbiImport.Caption = "استيراد"
        Me.bbiImport.Glyph = CType(resources.GetObject("bbiImport.Glyph"), System.Drawing.Image)
        Me.bbiImport.Id = 11
        Me.bbiImport.LargeGlyph = CType(resources.GetObject("bbiImport.LargeGlyph"), System.Drawing.Image)
        Me.bbiImport.Name = "bbiImport"
        Me.bbiImport.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.bbiImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiDeleteTable
        '
        Me.bbiDeleteTable.Caption = "مسح الجدول"
        Me.bbiDeleteTable.Glyph = CType(resources.GetObject("bbiDeleteTable.Glyph"), System.Drawing.Image)
        Me.bbiDeleteTable.Id = 12
        Me.bbiDeleteTable.LargeGlyph = CType(resources.GetObject("bbiDeleteTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiDeleteTable.Name = "bbiDeleteTable"
        Me.bbiDeleteTable.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiAddColumn
        '
        Me.bbiAddColumn.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.bbiAddColumn.Caption = "اضافة عمود"
        Me.bbiAddColumn.DropDownControl = Me.pupNewColumn
        Me.bbiAddColumn.Glyph = CType(resources.GetObject("bbiAddColumn.Glyph"), System.Drawing.Image)
        Me.bbiAddColumn.Id = 13
        Me.bbiAddColumn.LargeGlyph = CType(resources.GetObject("bbiAddColumn.LargeGlyph"), System.Drawing.Image)
        Me.bbiAddColumn.Name = "bbiAddColumn"
        Me.bbiAddColumn.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'pupNewColumn
        '
        Me.pupNewColumn.ItemLinks.Add(Me.bbiNewColumnPup)
        Me.pupNewColumn.ItemLinks.Add(Me.bbiInsertColumnPup)
        Me.pupNewColumn.Name = "pupNewColumn"
        Me.pupNewColumn.Ribbon = Me.rbMain
        '
        'bbiNewColumnPup
        '
        Me.bbiNewColumnPup.Caption = "اضافة عمود"
        Me.bbiNewColumnPup.CategoryGuid = New System.Guid("7d67184f-b118-4ee4-9f9d-8d5399108b4f")
        Me.bbiNewColumnPup.Glyph = CType(resources.GetObject("bbiNewColumnPup.Glyph"), System.Drawing.Image)
        Me.bbiNewColumnPup.Id = 37
        Me.bbiNewColumnPup.LargeGlyph = CType(resources.GetObject("bbiNewColumnPup.LargeGlyph"), System.Drawing.Image)
        Me.bbiNewColumnPup.Name = "bbiNewColumnPup"
        '
        'bbiInsertColumnPup
        '
        Me.bbiInsertColumnPup.Caption = "ادراج عمود"
        Me.bbiInsertColumnPup.CategoryGuid = New System.Guid("7d67184f-b118-4ee4-9f9d-8d5399108b4f")
        Me.bbiInsertColumnPup.Glyph = CType(resources.GetObject("bbiInsertColumnPup.Glyph"), System.Drawing.Image)
        Me.bbiInsertColumnPup.Id = 38
        Me.bbiInsertColumnPup.LargeGlyph = CType(resources.GetObject("bbiInsertColumnPup.LargeGlyph"), System.Drawing.Image)
        Me.bbiInsertColumnPup.Name = "bbiInsertColumnPup"
        '
        'bbiEditColumn
        '
        Me.bbiEditColumn.Caption = "تعديل العمود"
        Me.bbiEditColumn.Glyph = CType(resources.GetObject("bbiEditColumn.Glyph"), System.Drawing.Image)
        Me.bbiEditColumn.Id = 14
        Me.bbiEditColumn.LargeGlyph = CType(resources.GetObject("bbiEditColumn.LargeGlyph"), System.Drawing.Image)
        Me.bbiEditColumn.Name = "bbiEditColumn"
        Me.bbiEditColumn.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiDeleteColumn
        '
        Me.bbiDeleteColumn.Caption = "مسح العامود"
        Me.bbiDeleteColumn.Glyph = CType(resources.GetObject("bbiDeleteColumn.Glyph"), System.Drawing.Image)
        Me.bbiDeleteColumn.Id = 15
        Me.bbiDeleteColumn.LargeGlyph = CType(resources.GetObject("bbiDeleteColumn.LargeGlyph"), System.Drawing.Image)
        Me.bbiDeleteColumn.Name = "bbiDeleteColumn"
        Me.bbiDeleteColumn.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiSortTable
        '
        Me.bbiSortTable.Caption = "فرز"
        Me.bbiSortTable.Glyph = CType(resources.GetObject("bbiSortTable.Glyph"), System.Drawing.Image)
        Me.bbiSortTable.Id = 16
        Me.bbiSortTable.LargeGlyph = CType(resources.GetObject("bbiSortTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiSortTable.Name = "bbiSortTable"
        Me.bbiSortTable.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.bbiSortTable.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiReportAll
        '
        Me.bbiReportAll.Caption = "طباعة المخطط"
        Me.bbiReportAll.Glyph = CType(resources.GetObject("bbiReportAll.Glyph"), System.Drawing.Image)
        Me.bbiReportAll.Id = 17
        Me.bbiReportAll.LargeGlyph = CType(resources.GetObject("bbiReportAll.LargeGlyph"), System.Drawing.Image)
        Me.bbiReportAll.Name = "bbiReportAll"
        Me.bbiReportAll.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiReportSelected
        '
        Me.bbiReportSelected.Caption = "طباعة حدد"
        Me.bbiReportSelected.Glyph = CType(resources.GetObject("bbiReportSelected.Glyph"), System.Drawing.Image)
        Me.bbiReportSelected.Id = 18
        Me.bbiReportSelected.LargeGlyph = CType(resources.GetObject("bbiReportSelected.LargeGlyph"), System.Drawing.Image)
        Me.bbiReportSelected.Name = "bbiReportSelected"
        Me.bbiReportSelected.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiExportToSQLite
        '
        Me.bbiExportToSQLite.Caption = "تصدير الى اكسس"
        Me.bbiExportToSQLite.Glyph = CType(resources.GetObject("bbiExportToSQLite.Glyph"), System.Drawing.Image)
        Me.bbiExportToSQLite.Id = 20
        Me.bbiExportToSQLite.LargeGlyph = CType(resources.GetObject("bbiExportToSQLite.LargeGlyph"), System.Drawing.Image)
        Me.bbiExportToSQLite.Name = "bbiExportToSQLite"
        Me.bbiExportToSQLite.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "تصدير الي العملاء"
        Me.BarButtonItem14.Id = 21
        Me.BarButtonItem14.Name = "BarButtonItem14"
        Me.BarButtonItem14.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.BarButtonItem14.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "تصدير الي الناشرين"
        Me.BarButtonItem15.Id = 22
        Me.BarButtonItem15.Name = "BarButtonItem15"
        Me.BarButtonItem15.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.BarButtonItem15.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiCodesVB
        '
        Me.bbiCodesVB.Caption = "اكواد جاهزة"
        Me.bbiCodesVB.Glyph = CType(resources.GetObject("bbiCodesVB.Glyph"), System.Drawing.Image)
        Me.bbiCodesVB.Id = 23
        Me.bbiCodesVB.LargeGlyph = CType(resources.GetObject("bbiCodesVB.LargeGlyph"), System.Drawing.Image)
        Me.bbiCodesVB.Name = "bbiCodesVB"
        Me.bbiCodesVB.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiHelpModule
        '
        Me.bbiHelpModule.Caption = "مساعدة"
        Me.bbiHelpModule.Glyph = CType(resources.GetObject("bbiHelpModule.Glyph"), System.Drawing.Image)
        Me.bbiHelpModule.Id = 25
        Me.bbiHelpModule.LargeGlyph = CType(resources.GetObject("bbiHelpModule.LargeGlyph"), System.Drawing.Image)
        Me.bbiHelpModule.Name = "bbiHelpModule"
        Me.bbiHelpModule.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "انشاء كود"
        Me.BarButtonItem20.Glyph = CType(resources.GetObject("BarButtonItem20.Glyph"), System.Drawing.Image)
        Me.BarButtonItem20.Id = 27
        Me.BarButtonItem20.LargeGlyph = CType(resources.GetObject("BarButtonItem20.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        Me.BarButtonItem20.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.BarButtonItem20.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiDrop
        '
        Me.bbiDrop.Caption = "حذف طبع"
        Me.bbiDrop.Glyph = CType(resources.GetObject("bbiDrop.Glyph"), System.Drawing.Image)
        Me.bbiDrop.Id = 28
        Me.bbiDrop.LargeGlyph = CType(resources.GetObject("bbiDrop.LargeGlyph"), System.Drawing.Image)
        Me.bbiDrop.Name = "bbiDrop"
        Me.bbiDrop.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiDropAndCreate
        '
        Me.bbiDropAndCreate.Caption = "حذف وانشاء طبع"
        Me.bbiDropAndCreate.Glyph = CType(resources.GetObject("bbiDropAndCreate.Glyph"), System.Drawing.Image)
        Me.bbiDropAndCreate.Id = 29
        Me.bbiDropAndCreate.LargeGlyph = CType(resources.GetObject("bbiDropAndCreate.LargeGlyph"), System.Drawing.Image)
        Me.bbiDropAndCreate.Name = "bbiDropAndCreate"
        Me.bbiDropAndCreate.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.bbiDropAndCreate.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "انشاء الجدول"
        Me.BarButtonItem31.CategoryGuid = New System.Guid("7d67184f-b118-4ee4-9f9d-8d5399108b4f")
        Me.BarButtonItem31.Id = 39
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "حذف الجدول"
        Me.BarButtonItem32.CategoryGuid = New System.Guid("7d67184f-b118-4ee4-9f9d-8d5399108b4f")
        Me.BarButtonItem32.Id = 40
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'beiProgressAction
        '
        Me.beiProgressAction.Caption = "تقدم العمل"
        Me.beiProgressAction.Edit = Me.RepositoryItemProgressBar1
        Me.beiProgressAction.Id = 41
        Me.beiProgressAction.Name = "beiProgressAction"
        Me.beiProgressAction.Width = 150
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        Me.RepositoryItemProgressBar1.ShowTitle = True
        '
        'bbiProjectPath
        '
        Me.bbiProjectPath.Caption = "مسار المشروع"
        Me.bbiProjectPath.Id = 42
        Me.bbiProjectPath.Name = "bbiProjectPath"
        '
        'rgbiSkins
        '
        Me.rgbiSkins.Caption = "اشكال"
        Me.rgbiSkins.Id = 43
        Me.rgbiSkins.Name = "rgbiSkins"
        '
        'bbiDetails
        '
        Me.bbiDetails.Id = 44
        Me.bbiDetails.Name = "bbiDetails"
        '
        'bbiColumnDetails
        '
        Me.bbiColumnDetails.Id = 45
        Me.bbiColumnDetails.Name = "bbiColumnDetails"
        '
        'bbiReloadObjects
        '
        Me.bbiReloadObjects.Caption = "المخطط"
        Me.bbiReloadObjects.Glyph = CType(resources.GetObject("bbiReloadObjects.Glyph"), System.Drawing.Image)
        Me.bbiReloadObjects.Id = 46
        Me.bbiReloadObjects.LargeGlyph = CType(resources.GetObject("bbiReloadObjects.LargeGlyph"), System.Drawing.Image)
        Me.bbiReloadObjects.Name = "bbiReloadObjects"
        Me.bbiReloadObjects.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiScheme
        '
        Me.bbiScheme.Caption = "المخطط"
        Me.bbiScheme.Glyph = CType(resources.GetObject("bbiScheme.Glyph"), System.Drawing.Image)
        Me.bbiScheme.Id = 47
        Me.bbiScheme.LargeGlyph = CType(resources.GetObject("bbiScheme.LargeGlyph"), System.Drawing.Image)
        Me.bbiScheme.Name = "bbiScheme"
        Me.bbiScheme.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiCreateSql
        '
        Me.bbiCreateSql.Caption = "انشاء نص"
        Me.bbiCreateSql.Glyph = CType(resources.GetObject("bbiCreateSql.Glyph"), System.Drawing.Image)
        Me.bbiCreateSql.Id = 48
        Me.bbiCreateSql.LargeGlyph = CType(resources.GetObject("bbiCreateSql.LargeGlyph"), System.Drawing.Image)
        Me.bbiCreateSql.Name = "bbiCreateSql"
        Me.bbiCreateSql.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiImportSQL
        '
        Me.bbiImportSQL.Caption = "استيراد نص"
        Me.bbiImportSQL.Glyph = CType(resources.GetObject("bbiImportSQL.Glyph"), System.Drawing.Image)
        Me.bbiImportSQL.Id = 49
        Me.bbiImportSQL.LargeGlyph = CType(resources.GetObject("bbiImportSQL.LargeGlyph"), System.Drawing.Image)
        Me.bbiImportSQL.Name = "bbiImportSQL"
        Me.bbiImportSQL.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "عملاء"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 50
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "الناشرين"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 51
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiClose
        '
        Me.bbiClose.Caption = "اغلاق"
        Me.bbiClose.Glyph = CType(resources.GetObject("bbiClose.Glyph"), System.Drawing.Image)
        Me.bbiClose.Id = 52
        Me.bbiClose.LargeGlyph = CType(resources.GetObject("bbiClose.LargeGlyph"), System.Drawing.Image)
        Me.bbiClose.Name = "bbiClose"
        Me.bbiClose.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiSelectedSchema
        '
        Me.bbiSelectedSchema.Caption = "نسخ الي مخطط التحديد"
        Me.bbiSelectedSchema.Glyph = CType(resources.GetObject("bbiSelectedSchema.Glyph"), System.Drawing.Image)
        Me.bbiSelectedSchema.Id = 53
        Me.bbiSelectedSchema.LargeGlyph = CType(resources.GetObject("bbiSelectedSchema.LargeGlyph"), System.Drawing.Image)
        Me.bbiSelectedSchema.Name = "bbiSelectedSchema"
        Me.bbiSelectedSchema.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiFilter
        '
        Me.bbiFilter.Caption = "عرض/اخفاء"
        Me.bbiFilter.Glyph = CType(resources.GetObject("bbiFilter.Glyph"), System.Drawing.Image)
        Me.bbiFilter.Id = 57
        Me.bbiFilter.LargeGlyph = CType(resources.GetObject("bbiFilter.LargeGlyph"), System.Drawing.Image)
        Me.bbiFilter.Name = "bbiFilter"
        Me.bbiFilter.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiSelect
        '
        Me.bbiSelect.Caption = "تحديد"
        Me.bbiSelect.Glyph = CType(resources.GetObject("bbiSelect.Glyph"), System.Drawing.Image)
        Me.bbiSelect.Id = 58
        Me.bbiSelect.LargeGlyph = CType(resources.GetObject("bbiSelect.LargeGlyph"), System.Drawing.Image)
        Me.bbiSelect.Name = "bbiSelect"
        Me.bbiSelect.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.bbiSelect.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiCopy
        '
        Me.bbiCopy.Caption = "نسخ"
        Me.bbiCopy.Glyph = CType(resources.GetObject("bbiCopy.Glyph"), System.Drawing.Image)
        Me.bbiCopy.Id = 59
        Me.bbiCopy.LargeGlyph = CType(resources.GetObject("bbiCopy.LargeGlyph"), System.Drawing.Image)
        Me.bbiCopy.Name = "bbiCopy"
        '
        'bbiPaste
        '
        Me.bbiPaste.Caption = "لصق"
        Me.bbiPaste.Glyph = CType(resources.GetObject("bbiPaste.Glyph"), System.Drawing.Image)
        Me.bbiPaste.Id = 60
        Me.bbiPaste.LargeGlyph = CType(resources.GetObject("bbiPaste.LargeGlyph"), System.Drawing.Image)
        Me.bbiPaste.Name = "bbiPaste"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.rpgDetails, Me.rpgTables, Me.rpgColumns})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "المحرر"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiNewProject)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiOpen)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiSaveProject)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiClose)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "ملف"
        '
        'rpgDetails
        '
        Me.rpgDetails.Enabled = False
        Me.rpgDetails.ItemLinks.Add(Me.bbiInfo)
        Me.rpgDetails.ItemLinks.Add(Me.bbiImport)
        Me.rpgDetails.ItemLinks.Add(Me.bbiReloadObjects)
        Me.rpgDetails.Name = "rpgDetails"
        Me.rpgDetails.ShowCaptionButton = False
        Me.rpgDetails.Text = "قاعدة البيانات"
        '
        'rpgTables
        '
        Me.rpgTables.Enabled = False
        Me.rpgTables.ItemLinks.Add(Me.bbiNewTable)
        Me.rpgTables.ItemLinks.Add(Me.bbiEditTable)
        Me.rpgTables.ItemLinks.Add(Me.bbiDeleteTable)
        Me.rpgTables.ItemLinks.Add(Me.bbiSortTable)
        Me.rpgTables.Name = "rpgTables"
        Me.rpgTables.ShowCaptionButton = False
        Me.rpgTables.Text = "الجداول"
        '
        'rpgColumns
        '
        Me.rpgColumns.Enabled = False
        Me.rpgColumns.ItemLinks.Add(Me.bbiAddColumn)
        Me.rpgColumns.ItemLinks.Add(Me.bbiEditColumn)
        Me.rpgColumns.ItemLinks.Add(Me.bbiDeleteColumn)
        Me.rpgColumns.Name = "rpgColumns"
        Me.rpgColumns.ShowCaptionButton = False
        Me.rpgColumns.Text = "الاعمدة"
        '
        'RibbonPage5
        '
        Me.RibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgVBNet, Me.rpgSQL})
        Me.RibbonPage5.Name = "RibbonPage5"
        Me.RibbonPage5.Text = "أث.نت"
        '
        'rpgVBNet
        '
        Me.rpgVBNet.ItemLinks.Add(Me.bbiCodesVB)
        Me.rpgVBNet.ItemLinks.Add(Me.bbiHelpModule)
        Me.rpgVBNet.ItemLinks.Add(Me.bbiFilter)
        Me.rpgVBNet.ItemLinks.Add(Me.bbiSelect)
        Me.rpgVBNet.ItemLinks.Add(Me.bbiScheme, True)
        Me.rpgVBNet.ItemLinks.Add(Me.bbiSelectedSchema)
        Me.rpgVBNet.Name = "rpgVBNet"
        Me.rpgVBNet.ShowCaptionButton = False
        Me.rpgVBNet.Text = "فيجول بيسك أدوات"
        '
        'rpgSQL
        '
        Me.rpgSQL.ItemLinks.Add(Me.bbiCreateSql)
        Me.rpgSQL.ItemLinks.Add(Me.BarButtonItem20)
        Me.rpgSQL.ItemLinks.Add(Me.bbiDrop)
        Me.rpgSQL.ItemLinks.Add(Me.bbiDropAndCreate)
        Me.rpgSQL.Name = "rpgSQL"
        Me.rpgSQL.ShowCaptionButton = False
        Me.rpgSQL.Text = "اس كيو ال"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.rpgReport, Me.RibbonPageGroup6})
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "ادارة"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.bbiImportSQL)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "استيراد/تصدير"
        '
        'rpgReport
        '
        Me.rpgReport.ItemLinks.Add(Me.bbiReportAll)
        Me.rpgReport.ItemLinks.Add(Me.bbiReportSelected)
        Me.rpgReport.ItemLinks.Add(Me.BarButtonItem2)
        Me.rpgReport.ItemLinks.Add(Me.BarButtonItem3)
        Me.rpgReport.Name = "rpgReport"
        Me.rpgReport.ShowCaptionButton = False
        Me.rpgReport.Text = "طباعة"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.bbiExportToSQLite)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "تصدير"
        '
        'RibbonPage6
        '
        Me.RibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10})
        Me.RibbonPage6.Name = "RibbonPage6"
        Me.RibbonPage6.Text = "View"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.rgbiSkins)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        Me.RibbonPageGroup10.Text = "اشكال"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.beiProgressAction)
        Me.RibbonStatusBar.ItemLinks.Add(Me.bbiProjectPath)
        Me.RibbonStatusBar.ItemLinks.Add(Me.bbiDetails)
        Me.RibbonStatusBar.ItemLinks.Add(Me.bbiColumnDetails)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 520)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.rbMain
        Me.RibbonStatusBar.Size = New System.Drawing.Size(959, 29)
        '
        'pupSQL
        '
        Me.pupSQL.ItemLinks.Add(Me.BarButtonItem31)
        Me.pupSQL.ItemLinks.Add(Me.BarButtonItem32)
        Me.pupSQL.Name = "pupSQL"
        Me.pupSQL.Ribbon = Me.rbMain
        '
        'dlfSkin
        '
        Me.dlfSkin.EnableBonusSkins = True
        Me.dlfSkin.LookAndFeel.SkinName = "DevExpress Style"
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMoveDown.Image = CType(resources.GetObject("btnMoveDown.Image"), System.Drawing.Image)
        Me.btnMoveDown.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMoveDown.Location = New System.Drawing.Point(37, 4)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(30, 30)
        Me.btnMoveDown.TabIndex = 0
        Me.btnMoveDown.ToolTip = "Select the Down arrow to move your currently selected column down one column in t" & _
            "he column enumeration list."
        Me.btnMoveDown.ToolTipTitle = "ترقية العمود"
        '
        'btnPaste
        '
        Me.btnPaste.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPaste.Location = New System.Drawing.Point(103, 4)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(30, 30)
        Me.btnPaste.TabIndex = 0
        Me.btnPaste.ToolTip = "Paste a column that has been already copied to your clipboard."
        Me.btnPaste.ToolTipTitle = "لصف"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDelete.Location = New System.Drawing.Point(136, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(30, 30)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.ToolTip = "Deleting a column."
        Me.btnDelete.ToolTipTitle = "مسح"
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEdit.Location = New System.Drawing.Point(202, 4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(30, 30)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.ToolTip = "Click here to edit the column."
        Me.btnEdit.ToolTipTitle = "تعديل"
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnInsert.Image = CType(resources.GetObject("btnInsert.Image"), System.Drawing.Image)
        Me.btnInsert.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnInsert.Location = New System.Drawing.Point(169, 4)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(30, 30)
        Me.btnInsert.TabIndex = 0
        Me.btnInsert.ToolTip = "Insert a new column above the currently selected column"
        Me.btnInsert.ToolTipTitle = "اضافة"
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCopy.Location = New System.Drawing.Point(70, 4)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(30, 30)
        Me.btnCopy.TabIndex = 0
        Me.btnCopy.ToolTip = "Copy the currently selected column to memory."
        Me.btnCopy.ToolTipTitle = "نسخ"
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMoveUp.Image = CType(resources.GetObject("btnMoveUp.Image"), System.Drawing.Image)
        Me.btnMoveUp.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMoveUp.Location = New System.Drawing.Point(4, 4)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(30, 30)
        Me.btnMoveUp.TabIndex = 0
        Me.btnMoveUp.ToolTip = "Select the up arrow to move your currently selected column up the column enumerat" & _
            "ion list."
        Me.btnMoveUp.ToolTipTitle = "تقليل العمود"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tlColumns)
        Me.LayoutControl1.Controls.Add(Me.tlTables)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.pnlShortCuts)
        Me.LayoutControl1.Controls.Add(Me.gbColumn)
        Me.LayoutControl1.Controls.Add(Me.gbTable)
        Me.LayoutControl1.Controls.Add(Me.tlScheme)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(828, 213, 250, 350)
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(959, 373)
        Me.LayoutControl1.TabIndex = 7
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tlColumns
        '
        Me.tlColumns.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.75!)
        Me.tlColumns.Appearance.EvenRow.Options.UseFont = True
        Me.tlColumns.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.75!)
        Me.tlColumns.Appearance.OddRow.Options.UseFont = True
        Me.tlColumns.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.tlColumns.Appearance.Row.Options.UseFont = True
        Me.tlColumns.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn13, Me.TreeListColumn14, Me.TreeListColumn15, Me.TreeListColumn16, Me.TreeListColumn17, Me.TreeListColumn18, Me.TreeListColumn19, Me.TreeListColumn20, Me.TreeListColumn21})
        Me.tlColumns.Location = New System.Drawing.Point(579, 18)
        Me.tlColumns.Name = "tlColumns"
        Me.tlColumns.OptionsBehavior.PopulateServiceColumns = True
        Me.tlColumns.OptionsView.EnableAppearanceEvenRow = True
        Me.tlColumns.OptionsView.EnableAppearanceOddRow = True
        Me.tlColumns.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        Me.tlColumns.RowHeight = 30
        Me.tlColumns.SelectImageList = Me.ImageCollection1
        Me.tlColumns.Size = New System.Drawing.Size(137, 353)
        Me.tlColumns.TabIndex = 10
        '
        'TreeListColumn13
        '
        Me.TreeListColumn13.Caption = "العمود"
        Me.TreeListColumn13.FieldName = "العمود"
        Me.TreeListColumn13.MinWidth = 33
        Me.TreeListColumn13.Name = "TreeListColumn13"
        Me.TreeListColumn13.OptionsColumn.AllowEdit = False
        Me.TreeListColumn13.Visible = True
        Me.TreeListColumn13.VisibleIndex = 0
        Me.TreeListColumn13.Width = 85
        '
        'TreeListColumn14
        '
        Me.TreeListColumn14.Caption = "مفتاح"
        Me.TreeListColumn14.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.TreeListColumn14.FieldName = "مفتاح"
        Me.TreeListColumn14.Name = "TreeListColumn14"
        Me.TreeListColumn14.OptionsColumn.AllowEdit = False
        Me.TreeListColumn14.Visible = True
        Me.TreeListColumn14.VisibleIndex = 1
        Me.TreeListColumn14.Width = 84
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'TreeListColumn15
        '
        Me.TreeListColumn15.Caption = "نوع"
        Me.TreeListColumn15.FieldName = "نوع"
        Me.TreeListColumn15.Name = "TreeListColumn15"
        Me.TreeListColumn15.OptionsColumn.AllowEdit = False
        Me.TreeListColumn15.Visible = True
        Me.TreeListColumn15.VisibleIndex = 2
        Me.TreeListColumn15.Width = 65
        '
        'TreeListColumn16
        '
        Me.TreeListColumn16.Caption = "ملاحظة"
        Me.TreeListColumn16.FieldName = "ملاحظة"
        Me.TreeListColumn16.Name = "TreeListColumn16"
        Me.TreeListColumn16.OptionsColumn.AllowEdit = False
        Me.TreeListColumn16.Visible = True
        Me.TreeListColumn16.VisibleIndex = 3
        Me.TreeListColumn16.Width = 157
        '
        'TreeListColumn17
        '
        Me.TreeListColumn17.Caption = "التعليق"
        Me.TreeListColumn17.FieldName = "التعليق"
        Me.TreeListColumn17.Name = "TreeListColumn17"
        Me.TreeListColumn17.OptionsColumn.AllowEdit = False
        Me.TreeListColumn17.Visible = True
        Me.TreeListColumn17.VisibleIndex = 4
        Me.TreeListColumn17.Width = 138
        '
        'TreeListColumn18
        '
        Me.TreeListColumn18.Caption = "افتراضي"
        Me.TreeListColumn18.FieldName = "افتراضي"
        Me.TreeListColumn18.Name = "TreeListColumn18"
        Me.TreeListColumn18.OptionsColumn.AllowEdit = False
        Me.TreeListColumn18.Visible = True
        Me.TreeListColumn18.VisibleIndex = 5
        Me.TreeListColumn18.Width = 136
        '
        'TreeListColumn19
        '
        Me.TreeListColumn19.Caption = "فارغ"
        Me.TreeListColumn19.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.TreeListColumn19.FieldName = "فارغ"
        Me.TreeListColumn19.Name = "TreeListColumn19"
        Me.TreeListColumn19.OptionsColumn.AllowEdit = False
        Me.TreeListColumn19.Visible = True
        Me.TreeListColumn19.VisibleIndex = 6
        Me.TreeListColumn19.Width = 134
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'TreeListColumn20
        '
        Me.TreeListColumn20.Caption = "العلامات"
        Me.TreeListColumn20.FieldName = "العلامات"
        Me.TreeListColumn20.Name = "TreeListColumn20"
        Me.TreeListColumn20.OptionsColumn.AllowEdit = False
        Me.TreeListColumn20.Visible = True
        Me.TreeListColumn20.VisibleIndex = 7
        Me.TreeListColumn20.Width = 134
        '
        'TreeListColumn21
        '
        Me.TreeListColumn21.Caption = "العلامة"
        Me.TreeListColumn21.FieldName = "العلامة"
        Me.TreeListColumn21.Name = "TreeListColumn21"
        Me.TreeListColumn21.OptionsColumn.AllowEdit = False
        Me.TreeListColumn21.Visible = True
        Me.TreeListColumn21.VisibleIndex = 8
        Me.TreeListColumn21.Width = 134
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Table.gif")
        Me.ImageCollection1.Images.SetKeyName(1, "Field.gif")
        '
        'tlTables
        '
        Me.tlTables.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.tlTables.Appearance.EvenRow.Options.UseFont = True
        Me.tlTables.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.tlTables.Appearance.OddRow.Options.UseFont = True
        Me.tlTables.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.tlTables.Appearance.Row.Options.UseFont = True
        Me.tlTables.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn10, Me.TreeListColumn11, Me.TreeListColumn12})
        Me.tlTables.Location = New System.Drawing.Point(361, 18)
        Me.tlTables.Name = "tlTables"
        Me.tlTables.OptionsView.EnableAppearanceEvenRow = True
        Me.tlTables.OptionsView.EnableAppearanceOddRow = True
        Me.tlTables.RowHeight = 25
        Me.tlTables.SelectImageList = Me.ImageCollection1
        Me.tlTables.Size = New System.Drawing.Size(207, 353)
        Me.tlTables.TabIndex = 9
        '
        'TreeListColumn10
        '
        Me.TreeListColumn10.Caption = "الجدول"
        Me.TreeListColumn10.FieldName = "الجدول"
        Me.TreeListColumn10.MinWidth = 33
        Me.TreeListColumn10.Name = "TreeListColumn10"
        Me.TreeListColumn10.OptionsColumn.AllowEdit = False
        Me.TreeListColumn10.Visible = True
        Me.TreeListColumn10.VisibleIndex = 0
        '
        'TreeListColumn11
        '
        Me.TreeListColumn11.Caption = "TreeListColumn11"
        Me.TreeListColumn11.FieldName = "TreeListColumn11"
        Me.TreeListColumn11.Name = "TreeListColumn11"
        '
        'TreeListColumn12
        '
        Me.TreeListColumn12.Caption = "TreeListColumn12"
        Me.TreeListColumn12.FieldName = "TreeListColumn12"
        Me.TreeListColumn12.Name = "TreeListColumn12"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SimpleButton3)
        Me.PanelControl1.Location = New System.Drawing.Point(720, 338)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(237, 33)
        Me.PanelControl1.TabIndex = 8
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(5, 5)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(227, 23)
        Me.SimpleButton3.TabIndex = 0
        Me.SimpleButton3.Text = "يجب عمل نسخة احتياطية منتظمة"
        '
        'pnlShortCuts
        '
        Me.pnlShortCuts.Controls.Add(Me.btnDelete)
        Me.pnlShortCuts.Controls.Add(Me.btnPaste)
        Me.pnlShortCuts.Controls.Add(Me.btnEdit)
        Me.pnlShortCuts.Controls.Add(Me.btnMoveDown)
        Me.pnlShortCuts.Controls.Add(Me.btnInsert)
        Me.pnlShortCuts.Controls.Add(Me.btnMoveUp)
        Me.pnlShortCuts.Controls.Add(Me.btnCopy)
        Me.pnlShortCuts.Location = New System.Drawing.Point(720, 296)
        Me.pnlShortCuts.MaximumSize = New System.Drawing.Size(237, 38)
        Me.pnlShortCuts.MinimumSize = New System.Drawing.Size(237, 38)
        Me.pnlShortCuts.Name = "pnlShortCuts"
        Me.pnlShortCuts.Size = New System.Drawing.Size(237, 38)
        Me.pnlShortCuts.TabIndex = 7
        '
        'gbColumn
        '
        Me.gbColumn.Controls.Add(Me.chkNullable)
        Me.gbColumn.Controls.Add(Me.btnColumnApply)
        Me.gbColumn.Controls.Add(Me.LabelControl6)
        Me.gbColumn.Controls.Add(Me.LabelControl5)
        Me.gbColumn.Controls.Add(Me.txtColumnDescription)
        Me.gbColumn.Controls.Add(Me.LabelControl7)
        Me.gbColumn.Controls.Add(Me.txtColumnName)
        Me.gbColumn.Controls.Add(Me.LabelControl4)
        Me.gbColumn.Controls.Add(Me.txtDataLength)
        Me.gbColumn.Controls.Add(Me.txtDataType)
        Me.gbColumn.Location = New System.Drawing.Point(720, 136)
        Me.gbColumn.MaximumSize = New System.Drawing.Size(237, 150)
        Me.gbColumn.MinimumSize = New System.Drawing.Size(237, 156)
        Me.gbColumn.Name = "gbColumn"
        Me.gbColumn.Size = New System.Drawing.Size(237, 156)
        Me.gbColumn.TabIndex = 6
        Me.gbColumn.Text = "اضافة عمود"
        '
        'chkNullable
        '
        Me.chkNullable.Location = New System.Drawing.Point(80, 130)
        Me.chkNullable.MenuManager = Me.rbMain
        Me.chkNullable.Name = "chkNullable"
        Me.chkNullable.Properties.Caption = "فارغ"
        Me.chkNullable.Size = New System.Drawing.Size(75, 19)
        Me.chkNullable.TabIndex = 6
        '
        'btnColumnApply
        '
        Me.btnColumnApply.Location = New System.Drawing.Point(157, 128)
        Me.btnColumnApply.Name = "btnColumnApply"
        Me.btnColumnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnColumnApply.TabIndex = 5
        Me.btnColumnApply.Text = "تطبيق"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(5, 79)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "Data Length"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(5, 53)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Data Type"
        '
        'txtColumnDescription
        '
        Me.txtColumnDescription.Location = New System.Drawing.Point(80, 102)
        Me.txtColumnDescription.Name = "txtColumnDescription"
        Me.txtColumnDescription.Size = New System.Drawing.Size(152, 20)
        Me.txtColumnDescription.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(5, 105)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Description"
        '
        'txtColumnName
        '
        Me.txtColumnName.Location = New System.Drawing.Point(80, 24)
        Me.txtColumnName.Name = "txtColumnName"
        Me.txtColumnName.Size = New System.Drawing.Size(152, 20)
        Me.txtColumnName.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Column Name"
        '
        'txtDataLength
        '
        Me.txtDataLength.Location = New System.Drawing.Point(80, 76)
        Me.txtDataLength.Name = "txtDataLength"
        Me.txtDataLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataLength.Size = New System.Drawing.Size(152, 20)
        Me.txtDataLength.TabIndex = 2
        '
        'txtDataType
        '
        Me.txtDataType.Location = New System.Drawing.Point(80, 50)
        Me.txtDataType.Name = "txtDataType"
        Me.txtDataType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataType.Properties.Items.AddRange(New Object() {"bigint", "binary", "bit", "char", "datetime", "decimal", "float", "image", "int", "money", "nchar", "ntext", "numeric", "real", "smalldatetime", "smallint", "smallmoney", "sql_variant", "sysname", "text", "timestamp", "tinyint", "uniqueidentifier", "varbinary", "varchar", "xml"})
        Me.txtDataType.Size = New System.Drawing.Size(152, 20)
        Me.txtDataType.TabIndex = 2
        '
        'gbTable
        '
        Me.gbTable.Controls.Add(Me.LabelControl3)
        Me.gbTable.Controls.Add(Me.LabelControl2)
        Me.gbTable.Controls.Add(Me.LabelControl1)
        Me.gbTable.Controls.Add(Me.btnTableApply)
        Me.gbTable.Controls.Add(Me.txtIdentityColumn)
        Me.gbTable.Controls.Add(Me.txtTableDescription)
        Me.gbTable.Controls.Add(Me.txtTableName)
        Me.gbTable.Location = New System.Drawing.Point(720, 2)
        Me.gbTable.MaximumSize = New System.Drawing.Size(237, 130)
        Me.gbTable.MinimumSize = New System.Drawing.Size(237, 130)
        Me.gbTable.Name = "gbTable"
        Me.gbTable.Size = New System.Drawing.Size(237, 130)
        Me.gbTable.TabIndex = 5
        Me.gbTable.Text = "معلومات الجدول"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 79)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "حقول فارغة"
        Me.LabelControl3.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(5, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Description"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Table Name"
        '
        'btnTableApply
        '
        Me.btnTableApply.Location = New System.Drawing.Point(157, 102)
        Me.btnTableApply.Name = "btnTableApply"
        Me.btnTableApply.Size = New System.Drawing.Size(75, 23)
        Me.btnTableApply.TabIndex = 3
        Me.btnTableApply.Text = "تطبيق"
        '
        'txtIdentityColumn
        '
        Me.txtIdentityColumn.Location = New System.Drawing.Point(67, 76)
        Me.txtIdentityColumn.MenuManager = Me.rbMain
        Me.txtIdentityColumn.Name = "txtIdentityColumn"
        Me.txtIdentityColumn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIdentityColumn.Size = New System.Drawing.Size(165, 20)
        Me.txtIdentityColumn.TabIndex = 2
        Me.txtIdentityColumn.Visible = False
        '
        'txtTableDescription
        '
        Me.txtTableDescription.Location = New System.Drawing.Point(67, 50)
        Me.txtTableDescription.MenuManager = Me.rbMain
        Me.txtTableDescription.Name = "txtTableDescription"
        Me.txtTableDescription.Size = New System.Drawing.Size(165, 20)
        Me.txtTableDescription.TabIndex = 1
        '
        'txtTableName
        '
        Me.txtTableName.Location = New System.Drawing.Point(67, 24)
        Me.txtTableName.MenuManager = Me.rbMain
        Me.txtTableName.Name = "txtTableName"
        Me.txtTableName.Size = New System.Drawing.Size(165, 20)
        Me.txtTableName.TabIndex = 0
        '
        'tlScheme
        '
        Me.tlScheme.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.75!)
        Me.tlScheme.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.tlScheme.Appearance.EvenRow.Options.UseFont = True
        Me.tlScheme.Appearance.EvenRow.Options.UseForeColor = True
        Me.tlScheme.Appearance.EvenRow.Options.UseTextOptions = True
        Me.tlScheme.Appearance.EvenRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tlScheme.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.75!)
        Me.tlScheme.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.tlScheme.Appearance.OddRow.Options.UseFont = True
        Me.tlScheme.Appearance.OddRow.Options.UseForeColor = True
        Me.tlScheme.Appearance.OddRow.Options.UseTextOptions = True
        Me.tlScheme.Appearance.OddRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tlScheme.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.75!)
        Me.tlScheme.Appearance.Row.Options.UseFont = True
        Me.tlScheme.Appearance.Row.Options.UseTextOptions = True
        Me.tlScheme.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tlScheme.Bands.AddRange(New DevExpress.XtraTreeList.Columns.TreeListBand() {Me.TreeListBand1, Me.TreeListBand2, Me.TreeListBand3, Me.TreeListBand5, Me.TreeListBand7, Me.TreeListBand9})
        Me.tlScheme.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn1, Me.TreeListColumn2, Me.TreeListColumn3, Me.TreeListColumn4, Me.TreeListColumn5, Me.TreeListColumn6, Me.TreeListColumn7, Me.TreeListColumn8, Me.TreeListColumn9})
        Me.tlScheme.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.tlScheme.Location = New System.Drawing.Point(2, 2)
        Me.tlScheme.Name = "tlScheme"
        Me.tlScheme.OptionsCustomization.AllowChangeBandParent = True
        Me.tlScheme.OptionsCustomization.AllowChangeColumnParent = True
        Me.tlScheme.OptionsSelection.MultiSelect = True
        Me.tlScheme.OptionsView.AllowBandColumnsMultiRow = True
        Me.tlScheme.OptionsView.AllowHtmlDrawHeaders = True
        Me.tlScheme.OptionsView.EnableAppearanceEvenRow = True
        Me.tlScheme.OptionsView.EnableAppearanceOddRow = True
        Me.tlScheme.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkPrimery, Me.chkNull, Me.RepositoryItemMemoEdit1})
        Me.tlScheme.SelectImageList = Me.ImageCollection1
        Me.tlScheme.Size = New System.Drawing.Size(355, 369)
        Me.tlScheme.TabIndex = 4
        '
        'TreeListBand1
        '
        Me.TreeListBand1.Caption = "العمود"
        Me.TreeListBand1.Columns.Add(Me.TreeListColumn1)
        Me.TreeListBand1.MinWidth = 51
        Me.TreeListBand1.Name = "TreeListBand1"
        Me.TreeListBand1.OptionsBand.FixedWidth = True
        Me.TreeListBand1.Width = 158
        '
        'TreeListColumn1
        '
        Me.TreeListColumn1.Caption = "العمود"
        Me.TreeListColumn1.FieldName = "العمود"
        Me.TreeListColumn1.MinWidth = 51
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.OptionsColumn.AllowEdit = False
        Me.TreeListColumn1.OptionsColumn.AllowFocus = False
        Me.TreeListColumn1.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn1.OptionsColumn.AllowSort = False
        Me.TreeListColumn1.OptionsColumn.ReadOnly = True
        Me.TreeListColumn1.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 0
        Me.TreeListColumn1.Width = 158
        '
        'TreeListBand2
        '
        Me.TreeListBand2.Caption = "مفتاح"
        Me.TreeListBand2.Columns.Add(Me.TreeListColumn2)
        Me.TreeListBand2.Name = "TreeListBand2"
        Me.TreeListBand2.OptionsBand.FixedWidth = True
        Me.TreeListBand2.Width = 90
        '
        'TreeListColumn2
        '
        Me.TreeListColumn2.Caption = "مفتاح"
        Me.TreeListColumn2.ColumnEdit = Me.chkPrimery
        Me.TreeListColumn2.FieldName = "مفتاح"
        Me.TreeListColumn2.Name = "TreeListColumn2"
        Me.TreeListColumn2.OptionsColumn.AllowEdit = False
        Me.TreeListColumn2.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn2.OptionsColumn.AllowSort = False
        Me.TreeListColumn2.OptionsColumn.ReadOnly = True
        Me.TreeListColumn2.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn2.Visible = True
        Me.TreeListColumn2.VisibleIndex = 1
        Me.TreeListColumn2.Width = 90
        '
        'chkPrimery
        '
        Me.chkPrimery.AutoHeight = False
        Me.chkPrimery.Name = "chkPrimery"
        '
        'TreeListBand3
        '
        Me.TreeListBand3.Bands.AddRange(New DevExpress.XtraTreeList.Columns.TreeListBand() {Me.TreeListBand4})
        Me.TreeListBand3.Caption = "ملاحظة"
        Me.TreeListBand3.Name = "TreeListBand3"
        Me.TreeListBand3.Width = 340
        '
        'TreeListBand4
        '
        Me.TreeListBand4.Caption = "العلامة"
        Me.TreeListBand4.Columns.Add(Me.TreeListColumn4)
        Me.TreeListBand4.Columns.Add(Me.TreeListColumn9)
        Me.TreeListBand4.MinWidth = 51
        Me.TreeListBand4.Name = "TreeListBand4"
        Me.TreeListBand4.Width = 340
        '
        'TreeListColumn4
        '
        Me.TreeListColumn4.Caption = "ملاحظة"
        Me.TreeListColumn4.FieldName = "TreeListColumn4"
        Me.TreeListColumn4.Name = "TreeListColumn4"
        Me.TreeListColumn4.OptionsColumn.AllowEdit = False
        Me.TreeListColumn4.OptionsColumn.AllowFocus = False
        Me.TreeListColumn4.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn4.OptionsColumn.AllowSort = False
        Me.TreeListColumn4.OptionsColumn.ReadOnly = True
        Me.TreeListColumn4.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn4.Visible = True
        Me.TreeListColumn4.VisibleIndex = 2
        Me.TreeListColumn4.Width = 340
        '
        'TreeListColumn9
        '
        Me.TreeListColumn9.Caption = "العلامة"
        Me.TreeListColumn9.FieldName = "TreeListColumn9"
        Me.TreeListColumn9.Name = "TreeListColumn9"
        Me.TreeListColumn9.OptionsColumn.AllowEdit = False
        Me.TreeListColumn9.OptionsColumn.AllowFocus = False
        Me.TreeListColumn9.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn9.OptionsColumn.AllowSort = False
        Me.TreeListColumn9.OptionsColumn.ReadOnly = True
        Me.TreeListColumn9.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn9.RowIndex = 1
        Me.TreeListColumn9.Visible = True
        Me.TreeListColumn9.VisibleIndex = 3
        Me.TreeListColumn9.Width = 340
        '
        'TreeListBand5
        '
        Me.TreeListBand5.Bands.AddRange(New DevExpress.XtraTreeList.Columns.TreeListBand() {Me.TreeListBand6})
        Me.TreeListBand5.Caption = "افتراضي"
        Me.TreeListBand5.Name = "TreeListBand5"
        Me.TreeListBand5.OptionsBand.FixedWidth = True
        Me.TreeListBand5.Width = 99
        '
        'TreeListBand6
        '
        Me.TreeListBand6.Caption = "افتراضي"
        Me.TreeListBand6.Columns.Add(Me.TreeListColumn5)
        Me.TreeListBand6.Columns.Add(Me.TreeListColumn6)
        Me.TreeListBand6.MinWidth = 51
        Me.TreeListBand6.Name = "TreeListBand6"
        Me.TreeListBand6.OptionsBand.FixedWidth = True
        Me.TreeListBand6.Width = 99
        '
        'TreeListColumn5
        '
        Me.TreeListColumn5.Caption = "التعليق"
        Me.TreeListColumn5.FieldName = "TreeListColumn5"
        Me.TreeListColumn5.Name = "TreeListColumn5"
        Me.TreeListColumn5.OptionsColumn.AllowEdit = False
        Me.TreeListColumn5.OptionsColumn.AllowFocus = False
        Me.TreeListColumn5.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn5.OptionsColumn.AllowSort = False
        Me.TreeListColumn5.OptionsColumn.ReadOnly = True
        Me.TreeListColumn5.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn5.Visible = True
        Me.TreeListColumn5.VisibleIndex = 4
        Me.TreeListColumn5.Width = 99
        '
        'TreeListColumn6
        '
        Me.TreeListColumn6.Caption = "افتراضي"
        Me.TreeListColumn6.FieldName = "TreeListColumn6"
        Me.TreeListColumn6.Name = "TreeListColumn6"
        Me.TreeListColumn6.OptionsColumn.AllowEdit = False
        Me.TreeListColumn6.OptionsColumn.AllowFocus = False
        Me.TreeListColumn6.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn6.OptionsColumn.AllowSort = False
        Me.TreeListColumn6.OptionsColumn.ReadOnly = True
        Me.TreeListColumn6.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn6.RowIndex = 1
        Me.TreeListColumn6.Visible = True
        Me.TreeListColumn6.VisibleIndex = 5
        Me.TreeListColumn6.Width = 99
        '
        'TreeListBand7
        '
        Me.TreeListBand7.Bands.AddRange(New DevExpress.XtraTreeList.Columns.TreeListBand() {Me.TreeListBand8})
        Me.TreeListBand7.Caption = "مميز"
        Me.TreeListBand7.Name = "TreeListBand7"
        Me.TreeListBand7.OptionsBand.FixedWidth = True
        Me.TreeListBand7.Width = 66
        '
        'TreeListBand8
        '
        Me.TreeListBand8.Caption = "فارغ"
        Me.TreeListBand8.Columns.Add(Me.TreeListColumn3)
        Me.TreeListBand8.Columns.Add(Me.TreeListColumn7)
        Me.TreeListBand8.MinWidth = 51
        Me.TreeListBand8.Name = "TreeListBand8"
        Me.TreeListBand8.Width = 90
        '
        'TreeListColumn3
        '
        Me.TreeListColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.TreeListColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TreeListColumn3.Caption = "نوع"
        Me.TreeListColumn3.FieldName = "نوع"
        Me.TreeListColumn3.Name = "TreeListColumn3"
        Me.TreeListColumn3.OptionsColumn.AllowEdit = False
        Me.TreeListColumn3.OptionsColumn.AllowFocus = False
        Me.TreeListColumn3.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn3.OptionsColumn.AllowSort = False
        Me.TreeListColumn3.OptionsColumn.ReadOnly = True
        Me.TreeListColumn3.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn3.Visible = True
        Me.TreeListColumn3.VisibleIndex = 6
        Me.TreeListColumn3.Width = 66
        '
        'TreeListColumn7
        '
        Me.TreeListColumn7.Caption = "فارغ"
        Me.TreeListColumn7.ColumnEdit = Me.chkNull
        Me.TreeListColumn7.FieldName = "TreeListColumn7"
        Me.TreeListColumn7.Name = "TreeListColumn7"
        Me.TreeListColumn7.OptionsColumn.AllowEdit = False
        Me.TreeListColumn7.OptionsColumn.AllowFocus = False
        Me.TreeListColumn7.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn7.OptionsColumn.AllowSort = False
        Me.TreeListColumn7.OptionsColumn.ReadOnly = True
        Me.TreeListColumn7.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn7.RowIndex = 1
        Me.TreeListColumn7.Visible = True
        Me.TreeListColumn7.VisibleIndex = 7
        Me.TreeListColumn7.Width = 90
        '
        'chkNull
        '
        Me.chkNull.AutoHeight = False
        Me.chkNull.Name = "chkNull"
        '
        'TreeListBand9
        '
        Me.TreeListBand9.Caption = "العلامات"
        Me.TreeListBand9.Columns.Add(Me.TreeListColumn8)
        Me.TreeListBand9.Name = "TreeListBand9"
        Me.TreeListBand9.Width = 308
        '
        'TreeListColumn8
        '
        Me.TreeListColumn8.AppearanceCell.Options.UseTextOptions = True
        Me.TreeListColumn8.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListColumn8.Caption = "العلامات"
        Me.TreeListColumn8.FieldName = "TreeListColumn8"
        Me.TreeListColumn8.Name = "TreeListColumn8"
        Me.TreeListColumn8.OptionsColumn.AllowEdit = False
        Me.TreeListColumn8.OptionsColumn.AllowFocus = False
        Me.TreeListColumn8.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn8.OptionsColumn.AllowSort = False
        Me.TreeListColumn8.OptionsColumn.ReadOnly = True
        Me.TreeListColumn8.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn8.Visible = True
        Me.TreeListColumn8.VisibleIndex = 8
        Me.TreeListColumn8.Width = 308
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "LayoutControlGroup1"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.SplitterItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "LayoutControlGroup1"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Size = New System.Drawing.Size(959, 373)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tlScheme
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(359, 373)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.gbTable
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(718, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(241, 134)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.gbColumn
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(718, 134)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(241, 160)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.pnlShortCuts
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(718, 294)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(241, 42)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.PanelControl1
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(718, 336)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(241, 37)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(241, 37)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(241, 37)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        Me.LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.tlTables
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(359, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(211, 373)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.tlColumns
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(577, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(141, 373)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(570, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(7, 373)
        '
        'tmrTimer
        '
        Me.tmrTimer.Enabled = True
        '
        'MenuMine
        '
        Me.MenuMine.ItemLinks.Add(Me.bbiCopy)
        Me.MenuMine.ItemLinks.Add(Me.bbiPaste)
        Me.MenuMine.ItemLinks.Add(Me.bbiEditTable, True)
        Me.MenuMine.ItemLinks.Add(Me.bbiEditColumn)
        Me.MenuMine.ItemLinks.Add(Me.bbiInsertTable, True)
        Me.MenuMine.ItemLinks.Add(Me.bbiInsertColumnPup)
        Me.MenuMine.ItemLinks.Add(Me.bbiSelectedSchema, True)
        Me.MenuMine.Name = "MenuMine"
        Me.MenuMine.Ribbon = Me.rbMain
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(959, 549)
        Me.Controls.Add(Me.BackstageViewControl1)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.rbMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(910, 500)
        Me.Name = "frmMain"
        Me.Ribbon = Me.rbMain
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "ترابط :: مخطط قاعدة بيانات سهلة باستخدام اس كيو ال سيرفر"
        CType(Me.rbMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewControl1.ResumeLayout(False)
        Me.BackstageViewClientControl1.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pupSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pupNewTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pupNewColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pupSQL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.tlColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlTables, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.pnlShortCuts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlShortCuts.ResumeLayout(False)
        CType(Me.gbColumn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbColumn.ResumeLayout(False)
        Me.gbColumn.PerformLayout()
        CType(Me.chkNullable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumnDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumnName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTable.ResumeLayout(False)
        Me.gbTable.PerformLayout()
        CType(Me.txtIdentityColumn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTableDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTableName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlScheme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrimery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuMine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
