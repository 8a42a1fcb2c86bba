Imports MZEasyDataBaseSchema
Imports MZEasyDataBaseSchema.My.Resources

''' <summary>
''' Tests the project jobs through the main window and its dialogs: new, open, save, save as, close,
''' exit and edit, solution export, and the about, registration and skin jobs. Dialogs are answered
''' ahead of time with AnswerNextDialog.
''' </summary>
Public Class ProjectJobTests

    Private Shared Function TempFile(ByVal extension As String) As String
        ' A random name in the temp folder, not created as GetTempFileName would, so a test can
        ' show that a file was never written.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>Every value of tlScheme, a line per node.</summary>
    Private Shared Function TreeValues() As String
        ' Lists each table node and then its column nodes, each as nine values joined by "|", with
        ' one line per node. Two snapshots are equal only if order and every value match.
        Return String.Join(vbLf, From t In Main.tlScheme.Nodes.Cast(Of DevExpress.XtraTreeList.Nodes.TreeListNode)
                                 From n In {t}.Concat(t.Nodes.Cast(Of DevExpress.XtraTreeList.Nodes.TreeListNode))
                                 Select String.Join("|", Enumerable.Range(0, 9).Select(Function(i) CStr(n.GetValue(i)))))
    End Function

    ''' <summary>Answers the next file dialog by typing the file name and pressing its Save button.</summary>
    Private Shared Sub AnswerFileDialog(ByVal file As String)
        AnswerNextDialog(DialogResult.OK, Sub(f)
                                              Dim all As IEnumerable(Of Control) = f.Controls.Cast(Of Control)
                                              ' The editable combo box (DropDown style) is where
                                              ' the dialog takes the typed file name.
                                              all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                              all.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                          End Sub)
    End Sub

    <Fact>
    Public Sub NewProjectBecomesTheOpenProjectAndIsSaved()
        ' A project is open first, so the new one has to replace its tables.
        OpenProject()
        Dim file As String = TempFile(".xml")
        Using dialog As New frmNewProject
            dialog.Show()
            dialog.txtProjectTitle.Text = "Library"
            dialog.txtSaveTo.Text = file
            dialog.txtSolutionPath.Text = "/tmp/Library.vbproj"
            dialog.btnOK.PerformClick()
            ' OK means the dialog accepted the input and closed with that result.
            Assert.Equal(DialogResult.OK, dialog.DialogResult)
        End Using
        With AppContext.AppConfig.ProjectInfo
            Assert.Equal({"Library", file, "/tmp/Library.vbproj"}, {.ProjectTitle, .SaveTo, .SolutionPath})
        End With
        ' The new project starts with no rows in any of the three trees.
        Assert.Equal(0, Main.tlScheme.Nodes.Count + Main.tlTables.Nodes.Count + Main.tlColumns.Nodes.Count)
        ' The status bar caption is the ProjectPath resource text followed by the file.
        Assert.Equal(ProjectPath & file, Main.bbiProjectPath.Caption)
        ' A fresh clsProject read from the file shows that the project was saved on OK.
        Assert.Equal("Library", New clsProject(file).ProjectTitle)
    End Sub

    <Fact>
    Public Sub NewProjectWithoutATitleIsRefused()
        OpenProject()
        Dim project As clsProject = AppContext.AppConfig.ProjectInfo
        Dim file As String = TempFile(".xml")
        Dim asked As Boolean = False
        Using dialog As New frmNewProject
            dialog.Show()
            dialog.txtSaveTo.Text = file
            ' This answers the message shown for the missing title; the flag shows that it
            ' appeared.
            AnswerNextDialog(DialogResult.OK, Sub(f) asked = True)
            dialog.btnOK.PerformClick()
            ' None keeps the dialog open, so nothing was created.
            Assert.Equal(DialogResult.None, dialog.DialogResult)
        End Using
        Assert.True(asked)
        ' The very same project object stays open, no file was written, and the old trees remain.
        Assert.Same(project, AppContext.AppConfig.ProjectInfo)
        Assert.False(IO.File.Exists(file))
        Assert.Equal(2, Main.tlScheme.Nodes.Count)
    End Sub

    <Fact>
    Public Sub OpeningASecondProjectReplacesTheFirstsTables()
        OpenProject()
        OpenProject("<Project Title=""Two"" SolutionPath=""""><Table Name=""Books"" /></Project>")
        ' Single throws if any table of the first project were still in the tree.
        Assert.Equal("Books", Main.tlScheme.Nodes.Cast(Of DevExpress.XtraTreeList.Nodes.TreeListNode).Single().GetValue(0))
        Assert.Equal(1, Main.tlTables.Nodes.Count)
    End Sub

    <Fact>
    Public Sub SaveThenReopenGivesTheSameTablesAndValues()
        ' OpenProject returns the file the project was loaded from, used later to reopen it.
        Dim file As String = OpenProject()
        ' Value 7 is the description of a column or a table, as the report tests read it, so
        ' saving must carry both kinds.
        Main.tlScheme.Nodes(1).Nodes(2).SetValue(7, "when")
        Main.tlScheme.Nodes(0).SetValue(7, "buyers")
        Dim before As String = TreeValues()
        AppContext.AppConfig.ProjectInfo.SaveProject()
        ' After a save, CheckProjectState reports no unsaved change.
        Assert.True(AppContext.AppConfig.ProjectInfo.CheckProjectState())
        ' Clearing the tree first proves the values come back from the file when ProjectInfo is
        ' assigned.
        Main.tlScheme.Nodes.Clear()
        AppContext.AppConfig.ProjectInfo = New clsProject(file)
        Assert.Equal(before, TreeValues())
        Assert.Equal("Shop", AppContext.AppConfig.ProjectInfo.ProjectTitle)
    End Sub

    <Fact>
    Public Sub SaveAsSavesToTheChosenFileWhichSaveToThenNames()
        OpenProject()
        Dim file As String = TempFile(".xml")
        AnswerFileDialog(file)
        AppContext.AppConfig.ProjectInfo.SaveProjectAs()
        Assert.Equal(file, AppContext.AppConfig.ProjectInfo.SaveTo)
        ' The chosen file holds both tables.
        Assert.Equal(2, New clsProject(file).Tables.Count)
    End Sub

    <Fact>
    Public Sub SaveWithoutAFileAsksForOneAndACancelChangesNothing()
        OpenProject()
        ' With no file name, SaveProject must ask for one; a cancel must leave the name empty.
        AppContext.AppConfig.ProjectInfo.SaveTo = ""
        Dim asked As Boolean = False
        AnswerNextDialog(DialogResult.Cancel, Sub(f) asked = True)
        AppContext.AppConfig.ProjectInfo.SaveProject()
        Assert.True(asked)
        Assert.Equal("", AppContext.AppConfig.ProjectInfo.SaveTo)
    End Sub

    <Fact>
    Public Sub AnEditMarksTheProjectModifiedInTheTitle()
        OpenProject()
        Assert.True(AppContext.AppConfig.ProjectInfo.CheckProjectState())
        ' Renaming a column marks the project modified, and after a refresh the title shows "Shop-
        ' ".
        Main.tlScheme.Nodes(0).Nodes(1).SetValue(3, "Name")
        Assert.False(AppContext.AppConfig.ProjectInfo.CheckProjectState())
        Raise("RefreshTablesAndCaptions")
        Assert.StartsWith("Shop- ", Main.Text)
    End Sub

    <Fact>
    Public Sub CloseOfAModifiedProjectSavesOnYesAndEmptiesTheTrees()
        Dim file As String = OpenProject()
        Main.tlScheme.Nodes(0).SetValue(0, "Clients")
        ' The first Yes answers the save question. The nested call is registered when that box
        ' appears, so its Yes answers the dialog that follows.
        AnswerNextDialog(DialogResult.Yes, Sub(f) AnswerNextDialog(DialogResult.Yes))
        Raise("ConfirmCloseProject", New DevExpress.XtraBars.ItemClickEventArgs(Main.bbiClose))
        ' After closing, no project file is named and both trees are empty, yet the rename reached
        ' the file.
        Assert.Equal("", AppContext.AppConfig.ProjectInfo.SaveTo)
        Assert.Equal(0, Main.tlScheme.Nodes.Count + Main.tlTables.Nodes.Count)
        Assert.Equal("Clients", New clsProject(file).Tables(0).Name)
    End Sub

    <Fact>
    Public Sub ExitOfAModifiedProjectAsksToSaveAndCancelStays()
        Dim file As String = OpenProject()
        Dim project As clsProject = AppContext.AppConfig.ProjectInfo
        Main.tlScheme.Nodes(0).SetValue(0, "Clients")
        Dim asked As Boolean = False
        ' Yes, then Cancel on the next dialog. The project stays open and the file still has the
        ' old name, Customers.
        AnswerNextDialog(DialogResult.Yes, Sub(f) AnswerNextDialog(DialogResult.Cancel, Sub(g) asked = True))
        Main.btnExit.PerformClick()
        Assert.True(asked)
        Assert.Same(project, AppContext.AppConfig.ProjectInfo)
        Assert.Equal("Customers", New clsProject(file).Tables(0).Name)
    End Sub

    <Fact>
    Public Sub EditProjectChangesTitleAndSolutionAndReloadsIt()
        OpenProject()
        Dim solution As String = TempFile(".vbproj")
        IO.File.WriteAllText(solution, "<Project />")
        Using dialog As New frmEditProject
            dialog.Show()
            Assert.Equal("Shop", dialog.txtProjectTitle.Text)
            dialog.txtProjectTitle.Text = "Shop 2"
            dialog.txtSolutionPath.Text = solution
            dialog.btnOK.PerformClick()
        End Using
        Assert.Equal("Shop 2", AppContext.AppConfig.ProjectInfo.ProjectTitle)
        Assert.Equal(solution, AppContext.AppConfig.ProjectInfo.SolutionPath)
        ' The reload runs without error on the new solution path, a file holding only an empty
        ' Project element.
        AppContext.AppConfig.ReloadSolution()
    End Sub

    <Fact>
    Public Sub SolutionExportWritesTheClassesAndRegistersTheFileOnce()
        OpenProject()
        Dim solution As String = TempFile(".vbproj")
        ' An msbuild project with one Compile item, to show export keeps existing items.
        IO.File.WriteAllText(solution, "<Project xmlns=""http://schemas.microsoft.com/developer/msbuild/2003""><ItemGroup><Compile Include=""Module1.vb"" /></ItemGroup></Project>")
        AppContext.AppConfig.ProjectInfo.SolutionPath = solution
        AppContext.AppConfig.OpenProjectSolutions()
        ' Exporting twice must still leave only one Compile entry for Tables.vb.
        AppContext.AppConfig.ExportProjectFile()
        AppContext.AppConfig.ExportProjectFile()
        ' Tables.vb is written in the solution file's folder.
        Dim code As String = IO.File.ReadAllText(Path.Combine(Path.GetDirectoryName(solution), "Tables.vb"))
        Assert.Contains("Public Class Customers", code)
        Assert.Contains("Public Class Orders", code)
        ' The split count gives the number of matches, as in the identity check of the code tests.
        Assert.Equal(1, IO.File.ReadAllText(solution).Split({"Include=""Tables.vb"""}, StringSplitOptions.None).Length - 1)
        Assert.Contains("Module1.vb", IO.File.ReadAllText(solution))

        AppContext.AppConfig.ShowInsertLine(Main, Main.AlertControl1, "Tables CodesVB", "registered on ")
        Dim alert As Form = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Text = "Tables CodesVB")
        ' The alert's first control shows the given prefix followed by the full path of Tables.vb.
        Assert.Equal("registered on " & Path.Combine(Path.GetDirectoryName(solution), "Tables.vb"), alert.Controls(0).Text)
        alert.Close()
    End Sub

    <Fact>
    Public Sub ProjectFolderWithoutAPathSaysSo()
        ' An empty caption means no project path, so clicking it must show a message.
        Main.bbiProjectPath.Caption = ""
        Dim asked As Boolean = False
        AnswerNextDialog(DialogResult.OK, Sub(f) asked = True)
        Main.bbiProjectPath.PerformClick()
        Assert.True(asked)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndCopyright()
        Dim texts As String() = Nothing
        ' The labels are read while the dialog is shown, since the callback runs once it appears.
        AnswerNextDialog(DialogResult.OK, Sub(f) texts = {CType(f, frmAbout).lblVersion.Text, CType(f, frmAbout).lblCopyright.Text})
        Main.bbiAbout.PerformClick()
        Assert.Contains(System_Version, texts(0))
        Assert.Equal(Copyright, texts(1))
    End Sub

    <Fact>
    Public Sub RegistrationShowsThisMachinesIdentity()
        Dim shown As String = Nothing
        AnswerNextDialog(DialogResult.Cancel, Sub(f) shown = CType(f, frmRegistration).txtDesktopID.Text)
        Raise("ShowRegistration")
        ' The shown identity uses only the processor and machine-name flags, so computing it again
        ' with the same flags must give the same text.
        Assert.Equal(HardwareInfo.DesktopIdentity.GenDesktopID(True, False, False, True, False, False), shown)
    End Sub

    <Fact>
    Public Sub ChosenSkinIsWrittenAndAppliedAtTheNextStart()
        Dim settings As String = Path.Combine(Application.StartupPath, "Skin.settings")
        ' The settings file is read here and written back in Finally, so later tests start with
        ' the same skin.
        Dim saved As String = IO.File.ReadAllText(settings)
        Try
            Raise("SaveSkinSelection", New DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs(New DevExpress.XtraBars.Ribbon.GalleryItem With {.Caption = "Office 2010 Black"}))
            Assert.Equal("Office 2010 Black", IO.File.ReadAllText(settings))
            ' The runner's own arguments stand where a project file would, so the start stops there.
            Try
                Raise("LoadApplicationState")
            Catch ex As Reflection.TargetInvocationException
            End Try
            TakeAlerts()
            ' The saved skin is applied before the start stops, and TakeAlerts first empties the
            ' alerts that stop raised.
            Assert.Equal("Office 2010 Black", Main.dlfSkin.LookAndFeel.SkinName)
        Finally
            IO.File.WriteAllText(settings, saved)
        End Try
    End Sub

End Class
