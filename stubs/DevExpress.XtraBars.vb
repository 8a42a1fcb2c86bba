' Stand-in for the DevExpress ribbon, bars, backstage view and alerts, an outside component that
' cannot be had here. Built on Windows Forms controls: a ribbon page is a tab, a group a group
' box and an item link a button. Only the members that the program calls exist.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarButtonStyle
        [Default]
        DropDown
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    ''' <summary>
    ''' A command. Each link of it is a control that shows its caption, state and visibility.
    ''' </summary>
    Public MustInherit Class BarItem
        Inherits Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Protected ReadOnly Links As New List(Of Control)

        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Public Property Id As Integer
        Public Property Name As String
        Public Property Description As String
        Public Property CategoryGuid As Guid
        Public Property Glyph As Image
        Public Property LargeGlyph As Image
        Public Property RibbonStyle As RibbonItemStyles

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                If value = _caption Then Exit Property
                _caption = value
                For Each link As Control In Links
                    ShowCaption(link)
                Next
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                For Each link As Control In Links
                    link.Enabled = value
                Next
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(ByVal value As BarItemVisibility)
                _visibility = value
                For Each link As Control In Links
                    link.Visible = (value = BarItemVisibility.Always)
                Next
            End Set
        End Property

        Public Sub PerformClick()
            If _enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Protected Overridable Sub ShowCaption(ByVal link As Control)
            link.Text = _caption
        End Sub

        Protected MustOverride Function NewLinkControl() As Control

        Friend Function CreateLink() As Control
            Dim link As Control = NewLinkControl()
            ShowCaption(link)
            link.Enabled = _enabled
            link.Visible = (_visibility = BarItemVisibility.Always)
            Links.Add(link)
            Return link
        End Function

        Friend Function CreateMenuItem() As ToolStripMenuItem
            Dim menuItem As New ToolStripMenuItem(_caption)
            menuItem.Enabled = _enabled
            menuItem.Visible = (_visibility = BarItemVisibility.Always)
            AddHandler menuItem.Click, Sub() PerformClick()
            Return menuItem
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupMenu

        ''' <summary>
        ''' A button, and for the drop-down style an arrow beside it that opens the drop-down menu.
        ''' </summary>
        Protected Overrides Function NewLinkControl() As Control
            Dim button As New Button With {.AutoSize = True}
            AddHandler button.Click, Sub() PerformClick()
            If ButtonStyle <> BarButtonStyle.DropDown OrElse DropDownControl Is Nothing Then Return button
            Dim panel As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = Padding.Empty}
            Dim arrow As New Button With {.Text = "▼", .Width = 24}
            AddHandler arrow.Click, Sub() DropDownControl.ShowPopup(arrow.PointToScreen(New Point(0, arrow.Height)))
            panel.Controls.Add(button)
            panel.Controls.Add(arrow)
            Return panel
        End Function

        Protected Overrides Sub ShowCaption(ByVal link As Control)
            If TypeOf link Is FlowLayoutPanel Then link = link.Controls(0)
            link.Text = Caption
        End Sub
    End Class

    ''' <summary>
    ''' An editor on a bar; with a progress bar editor its value goes from 0 to 100.
    ''' </summary>
    Public Class BarEditItem
        Inherits BarItem

        Private _editValue As Object
        Private ReadOnly _bars As New List(Of ProgressBar)

        Public Property Edit As RepositoryItem
        Public Property Width As Integer

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(ByVal value As Object)
                _editValue = value
                ' A value that is not a number (0 / 0 too) shows as 0, as a progress bar shows it.
                Dim percent As Double = If(IsNumeric(value), CDbl(value), 0)
                If Double.IsNaN(percent) Then percent = 0
                For Each bar As ProgressBar In _bars
                    bar.Value = CInt(Math.Max(0, Math.Min(100, percent)))
                Next
            End Set
        End Property

        Protected Overrides Function NewLinkControl() As Control
            Dim panel As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
            panel.Controls.Add(New Label With {.AutoSize = True})
            Dim bar As New ProgressBar With {.Width = Width, .Minimum = 0, .Maximum = 100}
            _bars.Add(bar)
            panel.Controls.Add(bar)
            Return panel
        End Function

        Protected Overrides Sub ShowCaption(ByVal link As Control)
            link.Controls(0).Text = Caption
        End Sub
    End Class

    ''' <summary>
    ''' Offers the skin names; choosing one raises GalleryItemClick with it as the item's caption.
    ''' </summary>
    Public Class SkinRibbonGalleryBarItem
        Inherits BarItem

        ''' <summary>
        ''' A fixed list of five names, whereas the DevExpress gallery offers the skins that are
        ''' registered with the application.
        ''' </summary>
        Private Shared ReadOnly SkinNames As String() = {"DevExpress Style", "Office 2010 Blue", "Office 2010 Black", "Office 2010 Silver", "Seven Classic"}

        Public Event GalleryItemClick(ByVal sender As Object, ByVal e As GalleryItemClickEventArgs)

        ''' <summary>
        ''' Only raises GalleryItemClick. The DevExpress gallery also applies the chosen skin
        ''' itself, so in this stub the skin changes only if a handler sets it.
        ''' </summary>
        Private Sub ChooseSkin(ByVal skinName As String)
            RaiseEvent GalleryItemClick(Me, New GalleryItemClickEventArgs(New GalleryItem With {.Caption = skinName}))
        End Sub

        Protected Overrides Function NewLinkControl() As Control
            Dim button As New Button With {.AutoSize = True}
            Dim menu As New ContextMenuStrip
            For Each skinName As String In SkinNames
                Dim name As String = skinName
                menu.Items.Add(name, Nothing, Sub() ChooseSkin(name))
            Next
            AddHandler button.Click, Sub() menu.Show(button, New Point(0, button.Height))
            Return button
        End Function
    End Class

    Public Class BarItemLink
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    ''' <summary>
    ''' The links of a bar, group or menu. Where the owner shows its links at once, each link's
    ''' control goes into the owner's panel as it is added.
    ''' </summary>
    Public Class BarItemLinkCollection
        Inherits List(Of BarItemLink)

        Private ReadOnly _panel As Control

        Public Sub New(ByVal panel As Control)
            _panel = panel
        End Sub

        Public Overloads Function Add(ByVal item As BarItem, Optional ByVal beginGroup As Boolean = False) As BarItemLink
            Dim link As New BarItemLink With {.Item = item, .BeginGroup = beginGroup}
            MyBase.Add(link)
            ' BeginGroup is only stored here. A link added to a panel gets no separator before it,
            ' whereas DevExpress draws one before a link that begins a group. Only
            ' PopupMenu.ShowPopup acts on it.
            If _panel IsNot Nothing Then _panel.Controls.Add(item.CreateLink())
            Return link
        End Function
    End Class

    ''' <summary>
    ''' A menu of item links, opened where ShowPopup says.
    ''' </summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection(Nothing)
        Public Property Name As String
        Public Property Ribbon As RibbonControl
        Public Property ShowNavigationHeader As DefaultBoolean

        Public Sub ShowPopup(ByVal screenPoint As Point)
            Dim menu As New ContextMenuStrip
            For Each link As BarItemLink In ItemLinks
                If link.BeginGroup AndAlso menu.Items.Count > 0 Then menu.Items.Add(New ToolStripSeparator)
                menu.Items.Add(link.Item.CreateMenuItem())
            Next
            menu.Show(screenPoint)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    <Flags()>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
    End Enum

    Public Enum RibbonControlStyle
        [Default]
        MacOffice
    End Enum

    Public Enum RibbonControlColorScheme
        [Default]
    End Enum

    Public Class GalleryItem
        Public Property Caption As String
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal item As GalleryItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As GalleryItem
    End Class

    ''' <summary>
    ''' A form that shows its ribbon at the top and its status bar at the bottom.
    ''' </summary>
    Public Class RibbonForm
        Inherits Form

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonPageGroup
        Inherits GroupBox

        Private ReadOnly _panel As New FlowLayoutPanel With {.Location = New Point(3, 16), .AutoSize = True, .WrapContents = False}

        Public Sub New()
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            Controls.Add(_panel)
            ItemLinks = New BarItemLinkCollection(_panel)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public Property ShowCaptionButton As Boolean
    End Class

    Public Class RibbonPageGroupCollection
        Inherits List(Of RibbonPageGroup)

        Private ReadOnly _panel As Control

        Public Sub New(ByVal panel As Control)
            _panel = panel
        End Sub

        Public Overloads Sub AddRange(ByVal groups As RibbonPageGroup())
            MyBase.AddRange(groups)
            _panel.Controls.AddRange(groups)
        End Sub
    End Class

    Public Class RibbonPage
        Inherits TabPage

        Private ReadOnly _panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}

        Public Sub New()
            Controls.Add(_panel)
            Groups = New RibbonPageGroupCollection(_panel)
        End Sub

        Public ReadOnly Property Groups As RibbonPageGroupCollection
    End Class

    Public Class RibbonPageCollection
        Inherits List(Of RibbonPage)

        Private ReadOnly _tabs As TabControl

        Public Sub New(ByVal tabs As TabControl)
            _tabs = tabs
        End Sub

        Public Overloads Sub AddRange(ByVal pages As RibbonPage())
            MyBase.AddRange(pages)
            _tabs.TabPages.AddRange(pages)
        End Sub
    End Class

    Public Class RibbonToolbar
        Public Sub New(ByVal panel As Control)
            ItemLinks = New BarItemLinkCollection(panel)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
    End Class

    Public Class RibbonExpandCollapseItem
        Inherits BarButtonItem
    End Class

    ''' <summary>
    ''' The ribbon: an application button that opens the backstage view, the quick access toolbar
    ''' beside it, and a tab per page.
    ''' </summary>
    Public Class RibbonControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly _topBar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .WrapContents = False}

        Public Sub New()
            Dock = DockStyle.Top
            Dim applicationButton As New Button With {.Text = "File", .AutoSize = True}
            AddHandler applicationButton.Click, Sub() ApplicationButtonDropDownControl?.ShowBackstage()
            _topBar.Controls.Add(applicationButton)
            Controls.Add(_tabs)
            Controls.Add(_topBar)
            Pages = New RibbonPageCollection(_tabs)
            Toolbar = New RibbonToolbar(_topBar)
        End Sub

        Public Property ApplicationButtonDropDownControl As BackstageViewControl
        Public ReadOnly Property ExpandCollapseItem As New RibbonExpandCollapseItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As RibbonPageCollection
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property Toolbar As RibbonToolbar
        Public Property MaxItemId As Integer
        Public Property RibbonStyle As RibbonControlStyle
        Public Property StatusBar As RibbonStatusBar

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' The status bar: its item links in a row at the bottom of the form.
    ''' </summary>
    Public Class RibbonStatusBar
        Inherits FlowLayoutPanel

        Public Sub New()
            Dock = DockStyle.Bottom
            AutoSize = True
            WrapContents = False
            ItemLinks = New BarItemLinkCollection(Me)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public Property Ribbon As RibbonControl
    End Class

    Public Class BackstageViewItemEventArgs
        Inherits EventArgs

        Public Sub New(ByVal item As BackstageViewItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BackstageViewItem
    End Class

    Public Class BackstageViewItem
        Inherits Component

        Private _caption As String
        Friend LinkButton As Button

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                If LinkButton IsNot Nothing Then LinkButton.Text = value
            End Set
        End Property

        Public Property Glyph As Image
        Public Property Name As String
    End Class

    Public Class BackstageViewButtonItem
        Inherits BackstageViewItem

        Public Event ItemClick(ByVal sender As Object, ByVal e As BackstageViewItemEventArgs)

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New BackstageViewItemEventArgs(Me))
        End Sub
    End Class

    Public Class BackstageViewTabItem
        Inherits BackstageViewItem

        Public Property ContentControl As BackstageViewClientControl
        Public Property Selected As Boolean
    End Class

    Public Class BackstageViewItemSeparator
        Inherits BackstageViewItem
    End Class

    Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    ''' <summary>
    ''' The backstage view: a column of its items beside the content of the chosen tab item. A
    ''' button item closes the view and raises its ItemClick.
    ''' </summary>
    Public Class BackstageViewControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _itemPanel As New FlowLayoutPanel With {.Dock = DockStyle.Left, .FlowDirection = FlowDirection.TopDown, .Width = 160}

        Public Sub New()
            Visible = False
            Dock = DockStyle.Fill
            Dim backButton As New Button With {.Text = "←", .Width = 150}
            AddHandler backButton.Click, Sub() Visible = False
            _itemPanel.Controls.Add(backButton)
            Controls.Add(_itemPanel)
        End Sub

        Public ReadOnly Property Items As New BackstageViewItemCollection(Me)
        Public Property ColorScheme As RibbonControlColorScheme
        Public Property Ribbon As RibbonControl
        Public Property SelectedTab As BackstageViewTabItem
        Public Property SelectedTabIndex As Integer

        Friend Sub ShowBackstage()
            Visible = True
            BringToFront()
            If SelectedTab IsNot Nothing Then ShowTab(SelectedTab)
        End Sub

        Private Sub ShowTab(ByVal tab As BackstageViewTabItem)
            SelectedTab = tab
            For Each content As Control In Controls
                If content IsNot _itemPanel Then content.Visible = (content Is tab.ContentControl)
            Next
            tab.ContentControl.Dock = DockStyle.Fill
            tab.ContentControl.BringToFront()
        End Sub

        Friend Sub AddItemButton(ByVal item As BackstageViewItem)
            If TypeOf item Is BackstageViewItemSeparator Then
                _itemPanel.Controls.Add(New Label With {.BorderStyle = BorderStyle.Fixed3D, .Height = 2, .Width = 150})
                Exit Sub
            End If
            Dim button As New Button With {.Text = item.Caption, .Width = 150}
            item.LinkButton = button
            AddHandler button.Click, Sub()
                                         If TypeOf item Is BackstageViewTabItem Then
                                             ShowTab(CType(item, BackstageViewTabItem))
                                         Else
                                             Visible = False
                                             CType(item, BackstageViewButtonItem).PerformClick()
                                         End If
                                     End Sub
            _itemPanel.Controls.Add(button)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BackstageViewItemCollection
        Inherits List(Of BackstageViewItem)

        Private ReadOnly _owner As BackstageViewControl

        Public Sub New(ByVal owner As BackstageViewControl)
            _owner = owner
        End Sub

        Public Overloads Sub Add(ByVal item As BackstageViewItem)
            MyBase.Add(item)
            _owner.AddItemButton(item)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Alerter

    ''' <summary>
    ''' Shows a short message in a small window near the owner's lower right corner that closes by
    ''' itself and does not block.
    ''' </summary>
    Public Class AlertControl
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String)
            Dim alert As New Form With {.Text = caption, .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual, .Size = New Size(300, 120), .TopMost = True}
            alert.Controls.Add(New Label With {.Text = text, .Dock = DockStyle.Fill})
            alert.Location = New Point(owner.Right - alert.Width - 10, owner.Bottom - alert.Height - 10)
            Dim closer As New Timer With {.Interval = 5000}
            AddHandler closer.Tick, Sub()
                                        closer.Stop()
                                        alert.Close()
                                    End Sub
            alert.Show(owner)
            closer.Start()
        End Sub
    End Class

End Namespace
