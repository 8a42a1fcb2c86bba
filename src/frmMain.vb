Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors.Repository
Imports System.Collections.Generic
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList.Nodes
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so a Handles clause can bind to it. If
    ''' WithEvents is dropped from a field, any Handles clause that names it no longer compiles.
    ''' When a new instance is assigned to one of these fields, Handles-bound handlers move to the
    ''' new object and stop receiving events from the old one.
    ''' </summary>
    Friend WithEvents _mainRibbon As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents _mainPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _statusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents _skinLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents _newProjectButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _openButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _saveProjectButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _savePopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents _saveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _saveAsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _infoButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _newTableButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _newTablePopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents _detailsPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _tablesPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _editTableButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _importButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _deleteTableButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _addColumnButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _newColumnPopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents _editColumnButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _columnsPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _deleteColumnButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _sortTableButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _reportPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents bbiReportAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _reportSelectedButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _reportPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _extraPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _exportPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents _exportToSqliteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _unnamedButton14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _unnamedButton15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _vbNetPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _sqlPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _vbCodesButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _helpModuleButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _sqlPopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents _unnamedButton20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _dropButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _dropAndCreateButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _newTableMenuButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _insertTableButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _newColumnMenuButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _insertColumnMenuButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _unnamedButton32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _moveUpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _moveDownButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPaste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _deleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _editButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _insertButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _copyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _progressActionItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents _progressBarRepository As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents _projectPathButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _mainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents _columnGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _tableGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _schemeTreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents _schemeNameColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _schemeTypeColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _primaryCheckRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _schemeColumnThree As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _schemeColumnFour As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _schemeColumnFive As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _schemeColumnSix As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _schemeColumnSeven As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _schemeColumnEight As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _schemeColumnNine As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _rootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _layoutItemOne As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItemTwo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItemThree As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControlTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControlOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tableApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _identityColumnComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _tableDescriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _tableNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _nullCheckRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _skinGalleryItem As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents _settingsPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents _settingsPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _schemeBandOne As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents _schemeBandTwo As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents _schemeBandThree As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents _schemeBandFour As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents _schemeBandFive As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents _schemeBandSix As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents _schemeBandSeven As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents _schemeBandEight As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents _schemeBandNine As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents _imageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents _labelControlSix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControlFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _columnNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControlFour As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dataLengthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _dataTypeComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _columnApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _columnDescriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControlSeven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _shortcutsPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _layoutItemFour As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _nullableCheckEdit As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' This is the Windows Forms timer, not a threading timer. Its Tick event is raised on the UI
    ''' thread, so a Tick handler can read and update the controls on this form directly, without
    ''' Invoke.
    ''' </summary>
    Friend WithEvents _refreshTimer As System.Windows.Forms.Timer
    Friend WithEvents _detailsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _columnDetailsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _reloadObjectsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _schemeButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _createSqlButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _importSqlButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _homePageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _unnamedButton2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _unnamedButton3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _closeButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _backstageView As DevExpress.XtraBars.Ribbon.BackstageViewControl
    Friend WithEvents _backstageClientView As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents _simpleButtonTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButtonOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _newBackstageButton As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents _openBackstageButton As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents _backstageSeparatorOne As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents _backstageTabItem As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents _aboutBackstageButton As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents _backstageSeparatorTwo As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents _exitBackstageButton As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents _backstageLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents _backstageLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _memoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _layoutItemFive As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItemSix As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItemSeven As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _emptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _mainPopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents _selectedSchemaButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _alertControl As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents _memoRepository As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents _filterButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _selectButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _panelControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _simpleButtonThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutItemEight As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _columnsTreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents _tablesTreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents _treeColumnTen As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _treeColumnEleven As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _treeColumnTwelve As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _layoutItemNine As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItemTen As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _treeColumnThirteen As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _treeColumnFourteen As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _checkRepositoryOne As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _treeColumnFifteen As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _treeColumnSixteen As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _treeColumnSeventeen As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _treeColumnEighteen As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _treeColumnNineteen As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _checkEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _treeColumnTwenty As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _treeColumnTwentyOne As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents _splitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents _copyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _pasteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _backstageButtonOne As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem

    ''' <summary>
    ''' Dim at class level makes these fields Private to frmMain. Their initializers run before the
    ''' constructor body, and so before InitializeComponent. Code that reads them can therefore rely
    ''' on them holding an object rather than Nothing, unless something later assigns Nothing. Each
    ''' form instance gets its own _Column object and its own list, and the list starts empty.
    ''' </summary>
    Dim _currentColumn As New _Column
    Dim _columnList As New List(Of _Column)

    ''' <summary>
    ''' The parameterless constructor is the one the form designer uses to build the form at design
    ''' time, so it must stay parameterless and keep calling InitializeComponent.
    ''' </summary>
    Public Sub New()
        ' The RibbonForm base constructor has to finish before any child control is created and
        ' added, which is why this call comes first.
        MyBase.New()

        InitializeComponent()
    End Sub
End Class
