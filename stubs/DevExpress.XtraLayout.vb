' Stand-in for the DevExpress layout control, an outside component that cannot be had here.
' It places each item's control where the designer put it, scaled to the control's size.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils

Namespace DevExpress.XtraLayout.Utils

    Public Enum LayoutVisibility
        Always
        Never
    End Enum

    Public Structure Padding
        Public Left, Right, Top, Bottom As Integer

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
    End Structure

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        Custom
    End Enum

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private _visibility As LayoutVisibility = LayoutVisibility.Always

        Public Property Name As String
        Public Property Text As String
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Locations
        Public Property AllowHotTrack As Boolean

        Public Property Visibility As LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(ByVal value As LayoutVisibility)
                _visibility = value
                ApplyVisibility()
            End Set
        End Property

        Friend Overridable Sub ApplyVisibility()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private _control As Control

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(ByVal value As Control)
                _control = value
                ApplyVisibility()
            End Set
        End Property

        Friend Overrides Sub ApplyVisibility()
            If _control Is Nothing Then Exit Sub
            ' Hiding leaves an empty gap, as the other controls keep their designed places,
            ' whereas in DevExpress the remaining items spread into the freed room.
            _control.Visible = (Visibility = LayoutVisibility.Always)
            If _control.Parent IsNot Nothing Then _control.Parent.PerformLayout()
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New List(Of BaseLayoutItem)
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property GroupBordersVisible As Boolean
        Public Property Padding As Padding
    End Class

    Public Class OptionsPrintBase
        Public ReadOnly Property AppearanceGroupCaption As New AppearanceObject
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ''' <summary>
    ''' Lays out the controls of its root group's items: each at the place and size the designer
    ''' gave its item, stretched in proportion to the room the control has now.
    ''' </summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Public Property Root As LayoutControlGroup
        Public ReadOnly Property OptionsPrint As New OptionsPrintBase
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Root Is Nothing OrElse Root.Size.Width = 0 OrElse Root.Size.Height = 0 Then Exit Sub
            Dim scaleX As Double = ClientSize.Width / Root.Size.Width
            Dim scaleY As Double = ClientSize.Height / Root.Size.Height
            ' Only the root's direct items are placed, and their Text, MinSize and MaxSize are
            ' ignored, whereas DevExpress also lays out nested groups, honours size limits and
            ' shows each item's caption beside its control.
            For Each item As BaseLayoutItem In Root.Items
                Dim controlItem As LayoutControlItem = TryCast(item, LayoutControlItem)
                If controlItem IsNot Nothing AndAlso controlItem.Control IsNot Nothing Then
                    controlItem.Control.SetBounds(CInt(item.Location.X * scaleX), CInt(item.Location.Y * scaleY), CInt(item.Size.Width * scaleX), CInt(item.Size.Height * scaleY))
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
