' Stand-in for the DevExpress WinForms utilities, look-and-feel and splash screen parts, an
' outside component that cannot be had here. Only the members that the program calls exist.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
    End Enum

    Public Enum VertAlignment
        [Default]
        Center
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
    End Enum

    Public Enum Locations
        [Default]
        Top
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    ''' <summary>
    ''' Colours, font and text options that the designer sets; nothing draws with them.
    ''' </summary>
    Public Class AppearanceObject
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageKeyNames
        Private ReadOnly _names As New Dictionary(Of Integer, String)

        Public Sub SetKeyName(ByVal index As Integer, ByVal name As String)
            _names(index) = name
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ImageStream As ImageCollectionStreamer
        Public ReadOnly Property Images As New ImageKeyNames

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Property SkinName As String = "DevExpress Style"
    End Class

    ''' <summary>
    ''' Keeps the skin name that the program chooses; the stand-in draws every skin alike.
    ''' </summary>
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property EnableBonusSkins As Boolean
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

End Namespace

Namespace DevExpress.XtraSplashScreen

    ''' <summary>
    ''' Only holds the type of its wait form: nothing shows it.
    ''' </summary>
    Public Class SplashScreenManager
        Private ReadOnly _formType As Type

        Public Sub New(ByVal parentForm As Form, ByVal formType As Type, ByVal useFadeIn As Boolean, ByVal useFadeOut As Boolean)
            _formType = formType
        End Sub
    End Class

End Namespace
