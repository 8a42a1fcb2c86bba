' Stand-in for the DevExpress WinForms editors, an outside component that cannot be had here.
' Each editor is the matching Windows Forms control; only the members that the program calls
' exist.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Class EditorButton
        ''' <summary>
        ''' The kind is ignored here, unlike DevExpress, where it sets the button's Kind.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>
    ''' The settings of an editor. Those that the editor shows are handed on to its control.
    ''' </summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Friend OwnerEdit As Control

        Public Property Name As String
        Public Property AutoHeight As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Buttons As New List(Of EditorButton)

        ''' <summary>
        ''' Works only on text boxes: for a combo or check box the value is dropped and False is
        ''' read, unlike DevExpress, where every editor can be read-only.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return TypeOf OwnerEdit Is TextBoxBase AndAlso CType(OwnerEdit, TextBoxBase).ReadOnly
            End Get
            Set(ByVal value As Boolean)
                If TypeOf OwnerEdit Is TextBoxBase Then CType(OwnerEdit, TextBoxBase).ReadOnly = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Appearance.Options.UseFont AndAlso OwnerEdit IsNot Nothing Then OwnerEdit.Font = Appearance.Font
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                ' Throws unless the owner is a combo box, for instance for an item kept only in a
                ' tree list's RepositoryItems, whereas a DevExpress item holds its own Items.
                Return CType(OwnerEdit, ComboBox).Items
            End Get
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Property Caption As String
            Get
                Return OwnerEdit.Text
            End Get
            Set(ByVal value As String)
                OwnerEdit.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Public Property ShowTitle As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum ImageLocation
        [Default]
        MiddleCenter
    End Enum

    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties.OwnerEdit = Me
        End Sub

        Public ReadOnly Property Properties As New Repository.RepositoryItem
        Public Property MenuManager As Object
        Public Property StyleController As Object

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                ' A value is kept as its text, so 5 reads back as "5" and Nothing as an empty
                ' string, unlike DevExpress, which returns the object as assigned.
                Text = CStr(value)
            End Set
        End Property
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = Windows.Forms.ScrollBars.Both
            WordWrap = False
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox

        Public Sub New()
            Properties.OwnerEdit = Me
        End Sub

        Public ReadOnly Property Properties As New Repository.RepositoryItemComboBox
        Public Property MenuManager As Object
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties.OwnerEdit = Me
        End Sub

        Public ReadOnly Property Properties As New Repository.RepositoryItemCheckEdit
        Public Property MenuManager As Object
    End Class

    Public Class SimpleButton
        Inherits Button

        Private Shared ReadOnly Tips As New System.Windows.Forms.ToolTip

        Public Property ImageLocation As ImageLocation
        Public Property StyleController As Object
        Public Property ToolTipTitle As String

        ''' <summary>
        ''' Shown when the pointer rests on the button.
        ''' </summary>
        Public Property ToolTip As String
            Get
                Return Tips.GetToolTip(Me)
            End Get
            Set(ByVal value As String)
                Tips.SetToolTip(Me, value)
            End Set
        End Property
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Asks through the Windows Forms message box.
    ''' </summary>
    Public NotInheritable Class XtraMessageBox
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.None) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

End Namespace
