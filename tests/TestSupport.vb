Imports System.Reflection
Imports MZEasyDataBaseSchema

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main window as the program makes it, and ways to drive it from a test.
''' </summary>
Friend Module TestSupport

    Public ReadOnly Property Main As frmMain
        Get
            Return MZEasyDataBaseSchema.My.MyProject.Forms.frmMain
        End Get
    End Property

    Public Const ShopProject As String =
        "<Project Title=""Shop"" SolutionPath="""">" &
        "<Table Name=""Customers"" Description=""People who buy"" IdentityColumn=""CustomerID"">" &
        "<Column ID=""0"" PrimaryKey=""true"" Name=""CustomerID"" DataType=""int"" DataLength=""4"" AllowNulls=""false"" Description=""key"" />" &
        "<Column ID=""1"" PrimaryKey=""false"" Name=""FullName"" DataType=""nvarchar"" DataLength=""50"" AllowNulls=""true"" Description=""name"" />" &
        "</Table>" &
        "<Table Name=""Orders"" Description=""What they buy"" IdentityColumn=""OrderID"">" &
        "<Column ID=""0"" PrimaryKey=""true"" Name=""OrderID"" DataType=""int"" DataLength=""4"" AllowNulls=""false"" />" &
        "<Column ID=""1"" PrimaryKey=""false"" Name=""CustomerID"" DataType=""int"" DataLength=""4"" AllowNulls=""false"" RelatedColumn=""Customers.CustomerID"" />" &
        "<Column ID=""2"" PrimaryKey=""false"" Name=""Placed"" DataType=""datetime"" DataLength=""8"" AllowNulls=""true"" />" &
        "</Table></Project>"

    ''' <summary>
    ''' Writes the project to a new file and opens it as LoadApplicationState opens a project named
    ''' on the command line.
    ''' </summary>
    Public Function OpenProject(Optional ByVal xml As String = ShopProject) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
        IO.File.WriteAllText(file, xml)
        AppContext.AppConfig.ProjectInfo = New clsProject(file)
        Return file
    End Function

    ''' <summary>
    ''' Calls one of frmMain's private handlers, as its event would.
    ''' </summary>
    Public Sub Raise(ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        GetType(frmMain).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {Main, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Answers the next modal window (a message box or dialog) with the result, once it is open.
    ''' </summary>
    Public Sub AnswerNextDialog(ByVal result As DialogResult, Optional ByVal prepare As Action(Of Form) = Nothing)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                                   If dialog Is Nothing Then Exit Sub
                                   timer.Stop()
                                   If prepare IsNot Nothing Then prepare(dialog)
                                   dialog.DialogResult = result
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' The texts of the alert windows (frmAlert) that are open, closing them.
    ''' </summary>
    Public Function TakeAlerts() As List(Of String)
        Dim alerts As List(Of frmAlert) = Application.OpenForms.OfType(Of frmAlert).ToList()
        Dim texts As List(Of String) = alerts.Select(Function(a) a.lblMessage.Text).ToList()
        alerts.ForEach(Sub(a) a.Close())
        Return texts
    End Function

End Module
