Imports MZEasyDataBaseSchema

Public Class StartTests

    <Fact>
    Public Sub ProjectFileOnTheCommandLineFillsTheTrees()
        ' OpenProject only assigns a new clsProject to ProjectInfo. The asserts show that this
        ' assignment fills both trees: two tables, cell 3 holding a column name, Orders with three
        ' columns, and tlTables cell 1 holding the identity column.
        OpenProject()
        Assert.Equal(2, Main.tlScheme.Nodes.Count)
        Assert.Equal("Customers", Main.tlScheme.Nodes(0).GetValue(0))
        Assert.Equal("FullName", Main.tlScheme.Nodes(0).Nodes(1).GetValue(3))
        Assert.Equal(3, Main.tlScheme.Nodes(1).Nodes.Count)
        Assert.Equal("Orders", Main.tlTables.Nodes(1).GetValue(0))
        Assert.Equal("CustomerID", Main.tlTables.Nodes(0).GetValue(1))
    End Sub

    <Fact>
    Public Sub GatedCommandShowsItsDenialAndChangesNothing()
        OpenProject()
        ' Closes any alerts already open, so the later count sees only those raised by the two
        ' clicks.
        TakeAlerts()
        Dim project As clsProject = AppContext.AppConfig.ProjectInfo
        Main.bbiNewTable.PerformClick()
        Main.bbiCreateSql.PerformClick()
        Assert.Equal(2, TakeAlerts().Count)
        ' Each refused click raises one alert, the project object is not replaced, and no modal
        ' window stays open.
        Assert.Same(project, AppContext.AppConfig.ProjectInfo)
        Assert.Equal(2, Main.tlScheme.Nodes.Count)
        Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal))
    End Sub

End Class
