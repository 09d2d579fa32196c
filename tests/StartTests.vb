Imports Xunit

' The forms are the program's default instances, shared by every test: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub MainFormOpensAsTheFreeVersion()
        Dim form As KMLGenerator.MainForm = KMLGenerator.My.MyProject.Forms.MainForm
        form.Show()

        Assert.Equal("KMLGenerator1.0 - Free Licence (100 Lines maximum).", form.Text)
        Assert.False(form.Pro_version)
        Assert.True(form.Btn_Upgrade_To_Pro.Visible)
        Assert.False(form.Button_Load.Enabled)
        Assert.False(form.Button_KML_Gen.Enabled)
    End Sub

End Class
