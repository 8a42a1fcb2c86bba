''' <summary>
''' A table of the project and its columns, in tree order.
''' </summary>
Public Class _Table

    ''' <summary>
    ''' Holds a column name, not a position: CreateScript adds IDENTITY(1,1) only to the column
    ''' whose Name equals it.
    ''' </summary>
    Public Property Name As String
    Public Property Description As String
    Public Property IdentityColumn As String
    Public Property Columns As New List(Of _Column)

    ''' <summary>
    ''' Appends, so Columns keeps the order of the calls; ID is stored as given and is not checked
    ''' against the column's index.
    ''' </summary>
    Public Sub AddColumn(ByVal ID As Integer, ByVal PrimeryKey As Boolean, ByVal AutoIncrease As String, ByVal Name As String, ByVal DataType As String, ByVal DataLength As String, ByVal AllowNullValues As Boolean, ByVal Description As String, ByVal RelatedColumn As String)
        Columns.Add(New _Column With {.ID = ID, .PrimeryKey = PrimeryKey, .AutoIncrease = AutoIncrease, .Name = Name, .DataType = DataType, .DataLength = DataLength, .AllowNullValues = AllowNullValues, .Description = Description, .RelatedColumn = RelatedColumn})
    End Sub

End Class

Public Class _Column

    ''' <summary>The column's position in its table.</summary>
    Public Property ID As Integer
    Public Property PrimeryKey As Boolean
    Public Property AutoIncrease As String
    Public Property Name As String
    Public Property DataType As String
    ''' <summary>
    ''' Text, not a number: CreateScript writes it in parentheses only when non-empty and the type
    ''' takes a length, e.g. varchar with 50 gives varchar(50).
    ''' </summary>
    Public Property DataLength As String
    Public Property AllowNullValues As Boolean
    Public Property Description As String
    Public Property RelatedColumn As String

End Class
