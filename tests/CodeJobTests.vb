Imports MZEasyDataBaseSchema

''' <summary>
''' Each test opens a project, builds a generator form with New and reads its txtScript text at
''' once, with no Show call. The expected strings rely on the default project holding Customers
''' (CustomerID, FullName) and Orders (OrderID, CustomerID, Placed), in that order.
''' </summary>
Public Class CodeJobTests

    ''' <summary>
    ''' One table with one column of each SQL type family and two key columns, so composite keys and
    ''' a single identity column can be checked. DataLength holds "18,2" and "max" where a length is
    ''' not one number, and bit, smalldatetime and uniqueidentifier have no DataLength at all.
    ''' </summary>
    Private Const ItemsProject As String =
        "<Project Title=""Store"" SolutionPath=""""><Table Name=""Items"" IdentityColumn=""ItemID"">" &
        "<Column ID=""0"" PrimaryKey=""true"" Name=""ItemID"" DataType=""bigint"" DataLength=""8"" AllowNulls=""false"" />" &
        "<Column ID=""1"" PrimaryKey=""true"" Name=""Code"" DataType=""char"" DataLength=""10"" AllowNulls=""false"" />" &
        "<Column ID=""2"" PrimaryKey=""false"" Name=""Price"" DataType=""decimal"" DataLength=""18,2"" AllowNulls=""true"" />" &
        "<Column ID=""3"" PrimaryKey=""false"" Name=""Weight"" DataType=""float"" DataLength=""8"" AllowNulls=""true"" />" &
        "<Column ID=""4"" PrimaryKey=""false"" Name=""Active"" DataType=""bit"" AllowNulls=""false"" />" &
        "<Column ID=""5"" PrimaryKey=""false"" Name=""Added"" DataType=""smalldatetime"" AllowNulls=""true"" />" &
        "<Column ID=""6"" PrimaryKey=""false"" Name=""Photo"" DataType=""varbinary"" DataLength=""max"" AllowNulls=""true"" />" &
        "<Column ID=""7"" PrimaryKey=""false"" Name=""Guid"" DataType=""uniqueidentifier"" AllowNulls=""true"" />" &
        "<Column ID=""8"" PrimaryKey=""false"" Name=""Note"" DataType=""ntext"" AllowNulls=""true"" />" &
        "</Table></Project>"

    ' Names that Visual Basic reads as keywords or cannot hold in an identifier.
    Private Const KeywordsProject As String =
        "<Project Title=""My Shop"" SolutionPath=""""><Table Name=""Order Items"" IdentityColumn="""">" &
        "<Column ID=""0"" PrimaryKey=""true"" Name=""Date"" DataType=""datetime"" AllowNulls=""false"" />" &
        "<Column ID=""1"" PrimaryKey=""false"" Name=""End"" DataType=""int"" AllowNulls=""true"" />" &
        "</Table></Project>"

    <Fact>
    Public Sub CreateScriptShowsATableStatementPerTable()
        OpenProject()
        Dim text As String = New frmCreateSQLScript().txtScript.Text
        ' The full Customers statement: four-space indent, CRLF breaks, the identity column
        ' written IDENTITY(1,1), NULL or NOT NULL from AllowNulls, and a PK_-named constraint as
        ' the last item.
        Assert.Contains("CREATE TABLE [Customers] (" & vbCrLf & "    [CustomerID] int IDENTITY(1,1) NOT NULL," & vbCrLf & "    [FullName] nvarchar(50) NULL," & vbCrLf & "    CONSTRAINT [PK_Customers] PRIMARY KEY ([CustomerID])" & vbCrLf & ")", text)
        Assert.Contains("CREATE TABLE [Orders]", text)
        ' A second, fresh form is checked, so the script box is read-only from construction
        ' onward.
        Assert.True(New frmCreateSQLScript().txtScript.Properties.ReadOnly)
    End Sub

    <Fact>
    Public Sub CreateScriptWritesLengthsNullsIdentityAndKeys()
        OpenProject(ItemsProject)
        Dim text As String = New frmCreateSQLScript().txtScript.Text
        Assert.Contains("[ItemID] bigint IDENTITY(1,1) NOT NULL,", text)
        ' Lengths are kept only for some types: char keeps its 10, but bigint and float both have
        ' DataLength 8 and are written with no length.
        Assert.Contains("[Code] char(10) NOT NULL,", text)
        Assert.Contains("[Price] decimal(18,2) NULL,", text)
        Assert.Contains("[Weight] float NULL,", text)
        Assert.Contains("[Photo] varbinary(max) NULL,", text)
        ' Both key columns go into the one constraint, in column order, not just the identity
        ' column.
        Assert.Contains("PRIMARY KEY ([ItemID], [Code])", text)
        ' Splitting on "IDENTITY" gives one more piece than there are matches, so minus one counts
        ' them: only ItemID has it, although Code is also a key.
        Assert.Equal(1, text.Split({"IDENTITY"}, StringSplitOptions.None).Length - 1)
    End Sub

    <Fact>
    Public Sub DropScriptDropsEveryTable()
        OpenProject()
        ' Each drop, the last included, is followed by GO and a blank line, in project table
        ' order.
        Assert.Equal("DROP TABLE [Customers]" & vbCrLf & "GO" & vbCrLf & vbCrLf & "DROP TABLE [Orders]" & vbCrLf & "GO" & vbCrLf & vbCrLf, New frmDropSQL().txtScript.Text)
    End Sub

    <Fact>
    Public Sub DropAndCreateDropsThenCreates()
        OpenProject()
        Dim text As String = New frmDropAndCreate().txtScript.Text
        ' The combined script is exactly drop then create, so it can run where the tables already
        ' exist.
        Assert.Equal(New frmDropSQL().txtScript.Text & New frmCreateSQLScript().txtScript.Text, text)
    End Sub

    <Fact>
    Public Sub SelectCommandSelectsTheFocusedTable()
        OpenProject()
        ' A column node is focused, the third of Orders. The select still lists every column of
        ' the table that owns it, with later columns indented seven spaces to line up under the
        ' first.
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(1).Nodes(2)
        Assert.Equal("SELECT [OrderID]," & vbCrLf & "       [CustomerID]," & vbCrLf & "       [Placed]" & vbCrLf & "FROM [Orders]", New frmSelectCommand().txtScript.Text)
    End Sub

    <Fact>
    Public Sub ImportedCreateScriptGivesTheSameTables()
        ' Replacing Items' closing tag with ShopProject from its first Table on, which still ends
        ' with its own closing tag, gives three tables: Items, Customers, Orders.
        OpenProject(ItemsProject.Replace("</Project>", ShopProject.Substring(ShopProject.IndexOf("<Table"))))
        Dim script As String = New frmCreateSQLScript().txtScript.Text
        ' An empty project, so the imported script is the only source of tables.
        OpenProject("<Project Title=""Empty"" SolutionPath="""" />")
        Dim import As New frmImportSQL
        import.txtScript.Text = script
        ' The form is shown first because Button.PerformClick raises Click only when the button
        ' can be selected, which needs it visible.
        import.Show()
        import.btnImport.PerformClick()
        import.Close()
        Raise("RefreshTablesAndCaptions")
        Assert.Equal(3, Main.tlScheme.Nodes.Count)
        ' The first three values of the Items row in tlTables: its name, its identity column and
        ' an empty third value.
        Assert.Equal({"Items", "ItemID", ""}, {0, 1, 2}.Select(Function(i) Main.tlTables.Nodes(0).GetValue(i)))
        Assert.Equal("Orders", Main.tlTables.Nodes(2).GetValue(0))
        ' Regenerating from the imported tables gives the same text, so the import keeps types,
        ' lengths, nulls, identity and key order.
        Assert.Equal(script, New frmCreateSQLScript().txtScript.Text)

        ' The form of SQL Server's own "script table": key columns with ASC, and a comment.
        import = New frmImportSQL
        ' The import must read past bracketed type names, a trailing -- comment, CLUSTERED, the
        ' WITH options and ON [PRIMARY].
        import.txtScript.Text = "CREATE TABLE [dbo].[Parts](" & vbCrLf &
            "    [PartID] [int] IDENTITY(1,1) NOT NULL, -- the key, as numbered" & vbCrLf &
            "    [Name] [nvarchar](50) NULL," & vbCrLf &
            " CONSTRAINT [PK_Parts] PRIMARY KEY CLUSTERED" & vbCrLf & "(" & vbCrLf & "    [PartID] ASC" & vbCrLf &
            ")WITH (PAD_INDEX = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & ") ON [PRIMARY]"
        import.Show()
        import.btnImport.PerformClick()
        import.Close()
        Raise("RefreshTablesAndCaptions")
        ' Index 3 because this import adds Parts after the three tables already there, rather than
        ' replacing them.
        Dim parts As _Table = AppContext.AppConfig.ProjectInfo.Tables(3)
        Assert.Equal({"PartID", "Name"}, parts.Columns.Select(Function(c) c.Name))
        ' The key comes from the CONSTRAINT list, where the column is followed by ASC.
        Assert.Equal({True, False}, parts.Columns.Select(Function(c) c.PrimeryKey))
    End Sub

    <Fact>
    Public Sub ImportOfAScriptWithoutTablesAddsNothingAndSaysSo()
        OpenProject()
        ' Empties earlier alerts so the later call returns only the ones this import raises.
        TakeAlerts()
        Dim import As New frmImportSQL
        import.txtScript.Text = "SELECT * FROM Customers"
        import.Show()
        import.btnImport.PerformClick()
        import.Close()
        ' Still the two default tables: a script with no CREATE TABLE adds nothing.
        Assert.Equal(2, Main.tlScheme.Nodes.Count)
        Assert.Equal({"The script holds no CREATE TABLE statement, so nothing was imported."}, TakeAlerts())
    End Sub

    <Fact>
    Public Sub ExportScriptWritesTheCreateScript()
        OpenProject()
        ' GetTempFileName creates an empty file, so the export must write over a file that already
        ' exists.
        Dim file As String = Path.GetTempFileName()
        AppContext.AppConfig.ExportScript(file)
        ' The file holds exactly what the create-script form shows.
        Assert.Equal(New frmCreateSQLScript().txtScript.Text, IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub VbClassesHaveATypedPropertyPerColumn()
        OpenProject()
        Assert.Contains("Public Class Customers" & vbCrLf & "    Public Property CustomerID As Integer" & vbCrLf & "    Public Property FullName As String" & vbCrLf & "End Class", New frmVBNet().txtScript.Text)
        OpenProject(KeywordsProject)
        ' "Order Items" has its space turned into an underscore, and the keyword names Date and
        ' End are bracketed. Equal checks the whole text, so each class is followed by a blank
        ' line.
        Assert.Equal("Public Class Order_Items" & vbCrLf & "    Public Property [Date] As Date" & vbCrLf & "    Public Property [End] As Integer" & vbCrLf & "End Class" & vbCrLf & vbCrLf, New frmVBNet().txtScript.Text)
    End Sub

    <Fact>
    Public Sub VbTypesFollowTheSqlTypeFamilies()
        OpenProject(ItemsProject)
        Dim text As String = New frmVBNet().txtScript.Text
        ' A sample per type family: char and ntext map to String, bit to Boolean, smalldatetime to
        ' Date and varbinary to Byte(). The trailing CRLF makes each type end where the line ends.
        For Each line As String In {"ItemID As Long", "Code As String", "Price As Decimal", "Weight As Double", "Active As Boolean", "Added As Date", "Photo As Byte()", "Guid As Guid", "Note As String"}
            Assert.Contains("Public Property " & line & vbCrLf, text)
        Next
    End Sub

    <Fact>
    Public Sub HelperModuleHoldsAConstantPerTable()
        OpenProject()
        ' The module takes the project title as its name and holds one constant per table, whose
        ' value is the table's name.
        Assert.Equal("Public Module Shop" & vbCrLf & "    Public Const Customers As String = ""Customers""" & vbCrLf & "    Public Const Orders As String = ""Orders""" & vbCrLf & "End Module" & vbCrLf, New frmModule().txtScript.Text)
        OpenProject(KeywordsProject)
        ' The constant's name is made a valid identifier, while its value keeps the table name as
        ' it stands, space included.
        Assert.Equal("Public Module My_Shop" & vbCrLf & "    Public Const Order_Items As String = ""Order Items""" & vbCrLf & "End Module" & vbCrLf, New frmModule().txtScript.Text)
    End Sub

    <Fact>
    Public Sub DatabaseSchemeHasTheSchemeClassOfEveryTable()
        OpenProject()
        Dim text As String = New frmDataBaseScheme().txtScript.Text
        ' Each column becomes a shared property returning its position: CustomerID is 0, and
        ' Placed, the third column of Orders, returns 2.
        Assert.StartsWith("Public Class Customers" & vbCrLf & "    Public Shared ReadOnly Property CustomerID() As Integer" & vbCrLf & "        Get" & vbCrLf & "            Return 0", text)
        Assert.Contains("Public Shared ReadOnly Property Placed() As Integer" & vbCrLf & "        Get" & vbCrLf & "            Return 2", text)
        ' Two End Class markers, one class per table.
        Assert.Equal(2, text.Split({"End Class"}, StringSplitOptions.None).Length - 1)
        OpenProject(KeywordsProject)
        text = New frmDataBaseScheme().txtScript.Text
        ' Keyword column names are bracketed in this form too, before the empty parameter list.
        Assert.StartsWith("Public Class Order_Items" & vbCrLf & "    Public Shared ReadOnly Property [Date]() As Integer", text)
        Assert.Contains("Public Shared ReadOnly Property [End]() As Integer", text)

    End Sub

End Class
