Imports System.Xml.Linq
Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' The open project. Its file is plain XML:
''' &lt;Project Title="" SolutionPath=""&gt;
'''   &lt;Table Name="" Description="" IdentityColumn=""&gt;
'''     &lt;Column ID="0" PrimaryKey="true" AutoIncrease="" Name="" DataType="" DataLength="" AllowNulls="false" Description="" RelatedColumn="" /&gt;
'''   &lt;/Table&gt;
''' &lt;/Project&gt;
''' </summary>
Public Class clsProject

    Public Property ProjectTitle As String = ""
    Public Property SaveTo As String = ""
    Public Property SolutionPath As String = ""
    Public Property Tables As New List(Of _Table)

    ' The tables as they were when the project was last opened or saved.
    Private _savedTables As String = ""

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads the project file and shows its tables in the trees of frmMain.
    ''' </summary>
    Public Sub New(ByVal fileName As String)
        Dim project As XElement = XElement.Load(fileName)
        ProjectTitle = project.@Title
        SolutionPath = project.@SolutionPath
        SaveTo = fileName

        For Each t As XElement In project.<Table>
            Dim table As New _Table With {.Name = t.@Name, .Description = t.@Description, .IdentityColumn = t.@IdentityColumn}
            For Each c As XElement In t.<Column>
                table.AddColumn(c.@ID, c.@PrimaryKey, c.@AutoIncrease, c.@Name, c.@DataType, c.@DataLength, c.@AllowNulls, c.@Description, c.@RelatedColumn)
            Next
            Tables.Add(table)
        Next

        With My.Forms.frmMain
            .tlScheme.Nodes.Clear()
            .tlTables.Nodes.Clear()
            .tlColumns.Nodes.Clear()
            For Each table As _Table In Tables
                Dim tableNode As TreeListNode = .tlScheme.Nodes.Add(table.Name, Nothing, table.IdentityColumn, Nothing, Nothing, Nothing, Nothing, table.Description, Nothing)
                For Each col As _Column In table.Columns
                    tableNode.Nodes.Add(col.ID, col.PrimeryKey, col.AutoIncrease, col.Name, col.DataType, col.DataLength, col.AllowNullValues, col.Description, col.RelatedColumn)
                Next
                .tlTables.Nodes.Add(table.Name, table.IdentityColumn, table.Description)
            Next
        End With

        _savedTables = Snapshot(TablesFromTree())
    End Sub

    ''' <summary>
    ''' Writes the project to SaveTo; with no file yet it asks for one first.
    ''' </summary>
    Public Sub SaveProject()
        If SaveTo = "" Then
            SaveProjectAs()
            Exit Sub
        End If

        Tables = TablesFromTree()
        Dim project As XElement = <Project Title=<%= ProjectTitle %> SolutionPath=<%= SolutionPath %>><%= TableElements(Tables) %></Project>
        project.Save(SaveTo)
        _savedTables = Snapshot(Tables)
    End Sub

    ''' <summary>
    ''' Saves to a file the user picks, which SaveTo then names. A cancelled dialog changes nothing.
    ''' </summary>
    Public Sub SaveProjectAs()
        Using sfd As New SaveFileDialog
            sfd.Filter = "XML files (*.xml)|*.xml"
            If sfd.ShowDialog() = DialogResult.OK Then
                SaveTo = sfd.FileName
                SaveProject()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' True while the tables in frmMain.tlScheme are as they were when the project was last opened
    ''' or saved.
    ''' </summary>
    Public Function CheckProjectState() As Boolean
        Return Snapshot(TablesFromTree()) = _savedTables
    End Function

    ''' <summary>
    ''' Reads the tables from frmMain.tlScheme as RefreshTablesAndCaptions does: a root node is a
    ''' table (0 name, 2 identity column, 7 description) and its child nodes are its columns.
    ''' </summary>
    Private Shared Function TablesFromTree() As List(Of _Table)
        Dim result As New List(Of _Table)
        For Each tableNode As TreeListNode In My.Forms.frmMain.tlScheme.Nodes
            Dim table As New _Table With {.Name = tableNode.GetValue(0), .Description = tableNode.GetValue(7), .IdentityColumn = tableNode.GetValue(2)}
            For Each col As TreeListNode In tableNode.Nodes
                table.AddColumn(col.GetValue(0), col.GetValue(1), col.GetValue(2), col.GetValue(3), col.GetValue(4), col.GetValue(5), col.GetValue(6), col.GetValue(7), col.GetValue(8))
            Next
            result.Add(table)
        Next
        Return result
    End Function

    Private Shared Function TableElements(ByVal tables As List(Of _Table)) As IEnumerable(Of XElement)
        Return From t In tables
               Select <Table Name=<%= t.Name %> Description=<%= t.Description %> IdentityColumn=<%= t.IdentityColumn %>>
                          <%= From c In t.Columns
                              Select <Column ID=<%= c.ID %> PrimaryKey=<%= c.PrimeryKey %> AutoIncrease=<%= c.AutoIncrease %> Name=<%= c.Name %> DataType=<%= c.DataType %> DataLength=<%= c.DataLength %> AllowNulls=<%= c.AllowNullValues %> Description=<%= c.Description %> RelatedColumn=<%= c.RelatedColumn %>/> %>
                      </Table>
    End Function

    Private Shared Function Snapshot(ByVal tables As List(Of _Table)) As String
        Return String.Concat(TableElements(tables))
    End Function

End Class
