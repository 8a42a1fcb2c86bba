Imports MZEasyDataBaseSchema

Public Class StartTests
    <Fact>
    Public Sub SmokeTest()
        Dim form As frmMain = MZEasyDataBaseSchema.My.MyProject.Forms.frmMain
        Assert.NotNull(form.tlScheme)
        Assert.Equal(Application.StartupPath, Path.GetDirectoryName(GetType(StartTests).Assembly.Location))
    End Sub
End Class
