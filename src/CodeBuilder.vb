Imports System.Text
Imports System.Text.RegularExpressions
Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' Builds the texts of the SQL and Visual Basic code commands. The dialogs and AppConfig call it,
''' so each kind of text is built in one place.
''' </summary>
Public Module CodeBuilder

    ' The SQL Server types that take a length; the others are written without one.
    Private ReadOnly SizedTypes As String() = {"binary", "char", "decimal", "nchar", "numeric", "nvarchar", "varbinary", "varchar"}

    Private ReadOnly VbCode As New VBCodeProvider

    ''' <summary>
    ''' The Visual Basic name for a project, table or column name: each character that an
    ''' identifier cannot hold is written as _, and a keyword is escaped with brackets.
    ''' </summary>
    Private Function VbName(ByVal name As String) As String
        Return VbCode.CreateEscapedIdentifier(Regex.Replace(name, "\W", "_"))
    End Function

    ''' <summary>
    ''' The class that CopySchemeToClipboard builds for one table: a read-only property per column
    ''' returning its position.
    ''' </summary>
    Public Function SchemeClass(ByVal table As _Table) As String
        Dim body As New StringBuilder
        For i As Integer = 0 To table.Columns.Count - 1
            body.Append(String.Format(TemplateStrings.Formats.ReadOnlyProperty, i, VbName(table.Columns(i).Name)) & vbCrLf & vbCrLf)
        Next
        Return String.Format(TemplateStrings.Formats.PublicClass, VbName(table.Name), body.ToString.Trim)
    End Function

    Public Function SchemeClasses(ByVal tables As List(Of _Table)) As String
        Dim text As New StringBuilder
        For Each table As _Table In tables
            text.Append(SchemeClass(table) & vbCrLf & vbCrLf)
        Next
        Return text.ToString
    End Function

    ''' <summary>
    ''' A CREATE TABLE statement per table: each column with its type, its length where the type
    ''' takes one and one is given, IDENTITY(1,1) on the table's identity column, NULL or NOT NULL,
    ''' and a PRIMARY KEY of the primary-key columns.
    ''' </summary>
    Public Function CreateScript(ByVal tables As List(Of _Table)) As String
        Dim script As New StringBuilder
        For Each table As _Table In tables
            Dim lines As New List(Of String)
            For Each col As _Column In table.Columns
                Dim line As String = "    [" & col.Name & "] " & col.DataType
                If col.DataLength <> "" AndAlso SizedTypes.Contains(LCase(col.DataType)) Then line &= "(" & col.DataLength & ")"
                If col.Name = table.IdentityColumn Then line &= " IDENTITY(1,1)"
                line &= If(col.AllowNullValues, " NULL", " NOT NULL")
                lines.Add(line)
            Next
            Dim keys As List(Of String) = (From col In table.Columns Where col.PrimeryKey Select "[" & col.Name & "]").ToList
            If keys.Count > 0 Then lines.Add("    CONSTRAINT [PK_" & table.Name & "] PRIMARY KEY (" & String.Join(", ", keys) & ")")
            script.Append("CREATE TABLE [" & table.Name & "] (" & vbCrLf)
            script.Append(String.Join("," & vbCrLf, lines) & vbCrLf)
            script.Append(")" & vbCrLf & "GO" & vbCrLf & vbCrLf)
        Next
        Return script.ToString
    End Function

    Public Function DropScript(ByVal tables As List(Of _Table)) As String
        Dim script As New StringBuilder
        For Each table As _Table In tables
            script.Append("DROP TABLE [" & table.Name & "]" & vbCrLf)
            script.Append("GO" & vbCrLf & vbCrLf)
        Next
        Return script.ToString
    End Function

    Public Function SelectCommand(ByVal table As _Table) As String
        Dim columns As IEnumerable(Of String) = From col In table.Columns Select "[" & col.Name & "]"
        Return "SELECT " & String.Join("," & vbCrLf & "       ", columns) & vbCrLf & "FROM [" & table.Name & "]"
    End Function

    ''' <summary>
    ''' A class per table with a property per column, typed from its SQL type.
    ''' </summary>
    Public Function VbClasses(ByVal tables As List(Of _Table)) As String
        Dim code As New StringBuilder
        For Each table As _Table In tables
            code.Append("Public Class " & VbName(table.Name) & vbCrLf)
            For Each col As _Column In table.Columns
                code.Append("    Public Property " & VbName(col.Name) & " As " & VbType(col.DataType) & vbCrLf)
            Next
            code.Append("End Class" & vbCrLf & vbCrLf)
        Next
        Return code.ToString
    End Function

    Private Function VbType(ByVal sqlType As String) As String
        Select Case LCase(sqlType)
            Case "bigint"
                Return "Long"
            Case "int"
                Return "Integer"
            Case "smallint"
                Return "Short"
            Case "tinyint"
                Return "Byte"
            Case "bit"
                Return "Boolean"
            Case "decimal", "numeric", "money", "smallmoney"
                Return "Decimal"
            Case "float"
                Return "Double"
            Case "real"
                Return "Single"
            Case "date", "datetime", "smalldatetime"
                Return "Date"
            Case "char", "nchar", "varchar", "nvarchar", "text", "ntext", "sysname", "xml"
                Return "String"
            Case "binary", "varbinary", "image", "timestamp"
                Return "Byte()"
            Case "uniqueidentifier"
                Return "Guid"
            Case Else
                Return "Object"
        End Select
    End Function

    ''' <summary>
    ''' A Module named for the project holding a constant per table name.
    ''' </summary>
    Public Function HelperModule(ByVal projectTitle As String, ByVal tables As List(Of _Table)) As String
        Dim code As New StringBuilder
        code.Append("Public Module " & VbName(projectTitle) & vbCrLf)
        For Each table As _Table In tables
            code.Append("    Public Const " & VbName(table.Name) & " As String = """ & table.Name & """" & vbCrLf)
        Next
        code.Append("End Module" & vbCrLf)
        Return code.ToString
    End Function

    ''' <summary>
    ''' Reads the CREATE TABLE statements of a script (as CreateScript writes them) into tables.
    ''' </summary>
    Public Function ParseScript(ByVal script As String) As List(Of _Table)
        Dim tables As New List(Of _Table)
        script = Regex.Replace(script, "--[^\r\n]*", "")
        For Each m As Match In Regex.Matches(script, "CREATE\s+TABLE\s+(?:(?:\[[^\]]+\]|\w+)\s*\.\s*)*(\[[^\]]+\]|\w+)\s*\(", RegexOptions.IgnoreCase)
            Dim table As New _Table With {.Name = m.Groups(1).Value.Trim("["c, "]"c), .Description = "", .IdentityColumn = ""}
            ' The items are the parts between commas outside parentheses, up to the closing one.
            Dim items As New List(Of String)
            Dim start As Integer = m.Index + m.Length
            Dim depth As Integer = 0
            For i As Integer = start To script.Length - 1
                If script(i) = "("c Then
                    depth += 1
                ElseIf script(i) = ")"c AndAlso depth > 0 Then
                    depth -= 1
                ElseIf (script(i) = ","c AndAlso depth = 0) OrElse script(i) = ")"c Then
                    items.Add(script.Substring(start, i - start))
                    start = i + 1
                    If script(i) = ")"c Then Exit For
                End If
            Next

            Dim keys As New List(Of String)
            For Each item As String In items
                Dim key As Match = Regex.Match(item, "^\s*(?:CONSTRAINT\s+\S+\s+)?PRIMARY\s+KEY[^(]*\(([^)]*)\)", RegexOptions.IgnoreCase)
                If key.Success Then
                    ' Each key is named first, and may be followed by ASC or DESC.
                    keys.AddRange(From k In key.Groups(1).Value.Split(","c) Select Regex.Match(k, "^\s*(\[[^\]]+\]|\w+)").Value.Trim.Trim("["c, "]"c))
                    Continue For
                End If
                If Regex.IsMatch(item, "^\s*(CONSTRAINT|FOREIGN|UNIQUE|CHECK|INDEX)\b", RegexOptions.IgnoreCase) Then Continue For
                Dim col As Match = Regex.Match(item, "^\s*(\[[^\]]+\]|\w+)\s+\[?(\w+)\]?\s*(?:\(([^)]*)\))?(.*)$", RegexOptions.Singleline)
                If Not col.Success Then Continue For
                Dim name As String = col.Groups(1).Value.Trim("["c, "]"c)
                Dim rest As String = col.Groups(4).Value
                If Regex.IsMatch(rest, "\bIDENTITY\b", RegexOptions.IgnoreCase) Then table.IdentityColumn = name
                table.AddColumn(table.Columns.Count, Regex.IsMatch(rest, "\bPRIMARY\s+KEY\b", RegexOptions.IgnoreCase), "", name, col.Groups(2).Value, col.Groups(3).Value.Trim, Not Regex.IsMatch(rest, "\bNOT\s+NULL\b", RegexOptions.IgnoreCase), "", "")
            Next
            For Each col As _Column In table.Columns
                If keys.Contains(col.Name) Then col.PrimeryKey = True
            Next
            tables.Add(table)
        Next
        Return tables
    End Function

    ''' <summary>
    ''' Adds a table as the new-table command does: a root node of frmMain.tlScheme (0 name,
    ''' 2 identity column, 7 description) and a node of tlTables (name, identity column, description).
    ''' </summary>
    Public Function AddTable(ByVal name As String, ByVal identityColumn As String, ByVal description As String) As TreeListNode
        With My.Forms.frmMain
            .tlTables.Nodes.Add(name, identityColumn, description)
            Return .tlScheme.Nodes.Add(name, Nothing, identityColumn, Nothing, Nothing, Nothing, Nothing, description, Nothing)
        End With
    End Function

End Module
