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
    Friend WithEvents rbMain As DevExpress.XtraBars.Ribbon.RibbonControl
    ''' <summary>
    ''' A RibbonPage is one tab of the ribbon and shows its commands only through the
    ''' RibbonPageGroup objects in its Groups collection, so a page with no groups appears as an
    ''' empty tab.
    ''' </summary>
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' RibbonStatusBar docks to the bottom of the form and is tied to a ribbon through its Ribbon
    ''' property. The items it shows belong to that ribbon's item collection, just like the items on
    ''' the ribbon pages.
    ''' </summary>
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    ''' <summary>
    ''' A PopupMenu shows its item links only when it is opened, for example through ShowPopup or by
    ''' being attached as the drop-down of a button. Nothing in it is visible before that.
    ''' </summary>
    Friend WithEvents pupSave As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' A BarButtonItem raises ItemClick for whichever of its links is clicked. One item can be
    ''' linked into several places, such as a ribbon group and a popup menu, and every link runs the
    ''' same handler.
    ''' </summary>
    Friend WithEvents bbiSaveAsPup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiInfo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiNewTable As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pupNewTable As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bbiImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pupNewColumn As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bbiSortTable As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage4 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents bbiReportAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiReportSelected As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage5 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiHelpModule As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pupSQL As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDropAndCreate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiNewTablePup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiNewColumnPup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A disabled SimpleButton raises no Click event, so setting Enabled to False is enough to
    ''' block its action while it does not apply.
    ''' </summary>
    Friend WithEvents btnMoveUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMoveDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPaste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInsert As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Repository items are editor settings, not controls. One instance can be assigned as
    ''' ColumnEdit to several columns, so changing its properties changes every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    ''' <summary>
    ''' LayoutControl positions its child controls through layout items. Each control needs a
    ''' LayoutControlItem, such as LayoutControlItem2 or LayoutControlItem3, to be sized and placed
    ''' by the layout, so moving a control means moving its item rather than setting the control's
    ''' Location.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' A TreeListColumn shows data when its FieldName matches a field of the bound source or when
    ''' values are set on each node. Setting VisibleIndex to -1 hides the column without removing
    ''' it.
    ''' </summary>
    Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    ''' <summary>
    ''' With default settings this check editor stores Boolean True or False in the cell. A cell
    ''' holding some other value shows the indeterminate state unless ValueChecked and
    ''' ValueUnchecked are changed.
    ''' </summary>
    Friend WithEvents chkPrimery As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents TreeListColumn3 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn4 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn5 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn6 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn7 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn8 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn9 As DevExpress.XtraTreeList.Columns.TreeListColumn
    ''' <summary>
    ''' Root is the top LayoutControlGroup of LayoutControl1. A layout item is displayed only if it
    ''' sits inside Root or inside a group nested under it.
    ''' </summary>
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnTableApply As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' chkNull, chkPrimery and RepositoryItemCheckEdit1 are separate repository instances. Changing
    ''' one of them does not affect the columns that use the others.
    ''' </summary>
    Friend WithEvents chkNull As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' SkinRibbonGalleryBarItem lists the available skins itself and applies the chosen one to the
    ''' application's default look and feel, so switching skins needs no handler code.
    ''' </summary>
    Friend WithEvents rgbiSkins As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents RibbonPage6 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Bands group columns under shared headers. When bands are in use, a column is shown only if
    ''' it belongs to a band, so a new column has to be added to one of these bands.
    ''' </summary>
    Friend WithEvents TreeListBand1 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents TreeListBand2 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents TreeListBand3 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents TreeListBand4 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents TreeListBand5 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents TreeListBand6 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents TreeListBand7 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents TreeListBand8 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents TreeListBand9 As DevExpress.XtraTreeList.Columns.TreeListBand
    ''' <summary>
    ''' ImageCollection hands out images by index or by name. Inserting or reordering images changes
    ''' which picture every index-based reference shows.
    ''' </summary>
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnColumnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bbiReloadObjects As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiScheme As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiImportSQL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' BackstageViewControl replaces the ribbon's application menu with a view that covers the
    ''' form's content while it is open.
    ''' </summary>
    Friend WithEvents BackstageViewControl1 As DevExpress.XtraBars.Ribbon.BackstageViewControl
    ''' <summary>
    ''' A BackstageViewClientControl holds the controls shown for one BackstageViewTabItem and is
    ''' visible only while that tab is selected.
    ''' </summary>
    Friend WithEvents BackstageViewClientControl1 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Unlike a tab item, a BackstageViewButtonItem has no content page of its own; it only raises
    ''' ItemClick.
    ''' </summary>
    Friend WithEvents btnNew As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    ''' <summary>
    ''' Separators only draw a dividing line between items in the backstage view; they raise no
    ''' events.
    ''' </summary>
    Friend WithEvents BackstageViewItemSeparator1 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents BackstageViewTabItem1 As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents bbiAbout As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BackstageViewItemSeparator2 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents btnExit As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    ''' <summary>
    ''' LayoutControl2 is a separate layout with its own root group, LayoutControlGroup1. Items
    ''' cannot be moved between it and LayoutControl1 by editing the bounds of a single item.
    ''' </summary>
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' MemoEdit holds text with line breaks, and its Lines property splits Text at those breaks.
    ''' Code that reads Text gets the break characters as part of the string.
    ''' </summary>
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' EmptySpaceItem takes up leftover layout space, so the items around it keep their size
    ''' instead of stretching to fill the group.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents bbiSelectedSchema As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' RepositoryItemMemoEdit lets one cell show and edit text that spans several lines, which a
    ''' plain text editor would show on a single line.
    ''' </summary>
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents bbiSelect As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' PanelControl is a container. Controls placed in it move, hide and get disposed together with
    ''' the panel.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TreeListColumn10 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn11 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn12 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn13 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn14 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents TreeListColumn15 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn16 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn17 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn18 As DevExpress.XtraTreeList.Columns.TreeListColumn

    ''' <summary>
    ''' Dim at class level makes these fields Private to frmMain. Their initializers run before the
    ''' constructor body, and so before InitializeComponent. Code that reads them can therefore rely
    ''' on them holding an object rather than Nothing, unless something later assigns Nothing. Each
    ''' form instance gets its own _Column object and its own list, and the list starts empty.
    ''' </summary>
    Dim _currentColumn As New _Column
    ''' <summary>
    ''' List(Of T) accepts duplicates and Nothing, and it starts with a count of zero. Adding or
    ''' removing entries while a For Each loop runs over the list throws InvalidOperationException.
    ''' If _Column is a class, adding _currentColumn stores a shared reference, so later edits to
    ''' _currentColumn also show up in the list. If _Column is a structure, the list gets a copy
    ''' that later edits do not change.
    ''' </summary>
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
