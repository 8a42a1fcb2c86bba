''' <summary>
''' Column names and type names of the report tables that frmMain fills.
''' </summary>
Public Module Common

    Public Const strPosition As String = "Position"
    Public Const strTableName As String = "TableName"
    Public Const strTableDescription As String = "TableDescription"
    Public Const strColumnName As String = "ColumnName"
    Public Const strPrimaryKey As String = "PrimaryKey"
    Public Const strDataType As String = "DataType"
    Public Const strDataLength As String = "DataLength"
    Public Const strAllowNulls As String = "AllowNulls"
    Public Const strDescription As String = "Description"
    Public Const strRelatedColumn As String = "RelatedColumn"

    Public Const strSystemString As String = "System.String"
    Public Const strSystemBoolean As String = "System.Boolean"

    Public Const strInValidLicense As String = "Your licence is not valid, so this command is not available."

End Module

Public Module Defines

    Public Const ALERT_ACCESS_DENIED As String = "Access denied: your licence does not allow this command."

End Module

Namespace TemplateStrings

    ''' <summary>
    ''' Code templates for String.Format.
    ''' </summary>
    Public Class Formats

        ''' <summary>{0} class name, {1} the class body.</summary>
        Public Const PublicClass As String =
            "Public Class {0}" & vbCrLf &
            "    {1}" & vbCrLf &
            "End Class"

        ''' <summary>{0} the column's position, {1} the column name.</summary>
        Public Const ReadOnlyProperty As String =
            "    Public Shared ReadOnly Property {1}() As Integer" & vbCrLf &
            "        Get" & vbCrLf &
            "            Return {0}" & vbCrLf &
            "        End Get" & vbCrLf &
            "    End Property"

    End Class

End Namespace
