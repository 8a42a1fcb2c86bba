Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' Holds the one application state object that the forms share.
''' </summary>
Public Module AppContext
    Public AppConfig As New clsAppConfig
End Module

Public Class clsAppConfig

    Public Property ProjectInfo As New clsProject
    Public Property TableLog As New DataTable
    Public Property TableLogDetail As New DataTable

    Public Sub ShowAlert(ByVal form As Form, ByVal alert As DevExpress.XtraBars.Alerter.AlertControl, ByVal caption As String, ByVal text As String)
        alert.Show(form, caption, text)
    End Sub

    ''' <summary>
    ''' Shows the alert with the path of the file that ExportProjectFile registered after the text.
    ''' </summary>
    Public Sub ShowInsertLine(ByVal form As Form, ByVal alert As DevExpress.XtraBars.Alerter.AlertControl, ByVal caption As String, ByVal text As String)
        alert.Show(form, caption, text & _insertedFile)
    End Sub

    ' The user's Visual Basic project file (ProjectInfo.SolutionPath) as last loaded, and the code
    ' file that ExportProjectFile wrote beside it.
    Private _solution As Xml.Linq.XDocument
    Private _insertedFile As String = ""

    Public Sub OpenProjectSolutions()
        _solution = Xml.Linq.XDocument.Load(ProjectInfo.SolutionPath)
    End Sub

    Public Sub ReloadSolution()
        OpenProjectSolutions()
    End Sub

    ''' <summary>
    ''' Writes a class per table into Tables.vb beside the user's project file and adds it there as
    ''' a Compile item unless one already names it.
    ''' </summary>
    Public Sub ExportProjectFile()
        ' Loaded again, so changes made to the project file since it was loaded are kept.
        ReloadSolution()
        _insertedFile = IO.Path.Combine(IO.Path.GetDirectoryName(IO.Path.GetFullPath(ProjectInfo.SolutionPath)), "Tables.vb")
        IO.File.WriteAllText(_insertedFile, CodeBuilder.SchemeClasses(ProjectInfo.Tables))

        Dim ns As Xml.Linq.XNamespace = _solution.Root.Name.Namespace
        If Not _solution.Root.Descendants(ns + "Compile").Any(Function(c) c.@Include = "Tables.vb") Then
            _solution.Root.Add(New Xml.Linq.XElement(ns + "ItemGroup", New Xml.Linq.XElement(ns + "Compile", New Xml.Linq.XAttribute("Include", "Tables.vb"))))
            _solution.Save(ProjectInfo.SolutionPath)
        End If
    End Sub

    ''' <summary>
    ''' Writes the create script of the project's tables to the file target.
    ''' </summary>
    Public Sub ExportScript(ByVal target As String)
        IO.File.WriteAllText(target, CodeBuilder.CreateScript(ProjectInfo.Tables))
    End Sub

    ''' <summary>
    ''' Appends a column node under the focused table of frmMain.tlScheme (under the parent table
    ''' when a column is focused). Its position is its index among the table's columns.
    ''' </summary>
    Public Sub NewColumn(ByVal primaryKey As Boolean, ByVal autoIncrease As String, ByVal name As String, ByVal dataType As String, ByVal dataLength As String, ByVal allowNulls As Boolean, ByVal description As String, ByVal relatedColumn As String)
        Dim tableNode As TreeListNode = My.Forms.frmMain.tlScheme.FocusedNode
        If tableNode.Level > 0 Then tableNode = tableNode.ParentNode
        tableNode.Nodes.Add(tableNode.Nodes.Count, primaryKey, autoIncrease, name, dataType, dataLength, allowNulls, description, relatedColumn)
    End Sub

End Class
