Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class MainFormTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test writes into its own
    ''' temporary folder.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "kmlgen-" & Guid.NewGuid().ToString("N"))

    ' Writes the source file, then sets the main form as Btn_SourceFolder_Click does once a file is
    ' picked (the open dialog is modal).
    Private Function PickSource(ByVal name As String, ByVal ParamArray lines As String()) As KMLGenerator.MainForm
        Directory.CreateDirectory(Folder)
        Dim source As String = Path.Combine(Folder, name)
        File.WriteAllLines(source, lines)

        Dim form As KMLGenerator.MainForm = KMLGenerator.My.MyProject.Forms.MainForm
        form.Show()
        ' Reset first clears whatever an earlier test left in the shared default form.
        form.Button_Reset.PerformClick()
        ' The private field is set by reflection because the open dialog cannot be driven; if the
        ' field is renamed, GetField returns Nothing and this line throws.
        GetType(KMLGenerator.MainForm).GetField("MySourceFile", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, source)
        form.TxtBox_SourceFolder.Text = source
        form.TxtBox_DestFolder.Text = Folder & Path.DirectorySeparatorChar
        form.Button_Load.Enabled = True
        Return form
    End Function

    <Fact>
    Public Sub LoadOffersColumnsThenTitles()
        Dim form = PickSource("sites.csv", "name,lat,lon", "Louvre,48.8606,2.3376")
        form.Button_Load.PerformClick()

        ' Without titles, each of the three columns is offered by position after the placeholder,
        ' and grid column 0 is expected to hold the source file's base name, here sites.
        Assert.Equal(New Object() {"Please select:", "Column0", "Column1", "Column2"}, form.ComboBox_Latitude.Items.Cast(Of Object)().ToArray())
        Assert.True(form.Button_KML_Gen.Enabled)
        Assert.Equal("sites", form.DataGridView1(0, 1).Value)

        form.CheckBox_Titles.Checked = True
        ' Ticking the titles checkbox replaces the positional names with the first line's values.
        Assert.Equal(New Object() {"Not_Thematic", "name", "lat", "lon"}, form.ComboBox_Them_Maps.Items.Cast(Of Object)().ToArray())
        ' The loader has let go of the file.
        File.Open(Path.Combine(Folder, "sites.csv"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
    End Sub

    <Fact>
    Public Sub GenerateWritesOneKmlFilePerTheme()
        Dim form = PickSource("sites.csv", "name,lat,lon,kind", "Louvre,48.8606,2.3376,museum", "Orsay,48.86,2.3266,museum",
                              "Eiffel,48.8584,2.2945,tower", "Cafe,48.853,2.3499,")
        form.Button_Load.PerformClick()
        form.CheckBox_Titles.Checked = True
        ' With titles on, index 0 is the placeholder, so 2 picks lat, 3 picks lon and, in the
        ' theme list, 4 picks kind.
        form.ComboBox_Latitude.SelectedIndex = 2
        form.ComboBox_Longitude.SelectedIndex = 3
        form.ComboBox_Them_Maps.SelectedIndex = 4
        form.Button_KML_Gen.PerformClick()

        Assert.Equal("Done.", form.Label_Info.Text)
        Dim output As String = form.TxtBox_DestFolder.Text
        ' Output goes to a new subfolder of the destination named fourteen digits, an underscore
        ' and the source file's base name.
        Assert.Matches("^\d{14}_sites$", Path.GetFileName(output))
        Assert.Equal(Folder, Path.GetDirectoryName(output))
        ' Cafe has an empty kind and is expected in No_info.kml; ordinal order puts the capital N
        ' before the lower-case names.
        Assert.Equal(New String() {"No_info.kml", "museum.kml", "tower.kml"},
                     Directory.GetFiles(output).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray())
        Dim museum As String = File.ReadAllText(Path.Combine(output, "museum.kml"))
        ' KML writes longitude before latitude, then altitude 0.
        Assert.Contains("<coordinates>2.3376,48.8606,0</coordinates>", museum)
        Assert.Contains("<coordinates>2.3266,48.86,0</coordinates>", museum)
        Assert.DoesNotContain("Eiffel", museum)
        Assert.True(form.Button_Results.Enabled)
    End Sub

    <Fact>
    Public Sub GenerateKeepsEachThemeInItsOwnWellFormedFile()
        ' No title line here, so index 1 is Column0, 2 is Column1 and the theme is Column2; the
        ' themes differ only by a slash, an underscore or an ampersand.
        Dim form = PickSource("sites.csv", "48.8606,2.3376,Bar/Pub", "48.86,2.3266,Bar_Pub", "48.853,2.3499,Fish & Chips")
        form.Button_Load.PerformClick()
        form.ComboBox_Latitude.SelectedIndex = 1
        form.ComboBox_Longitude.SelectedIndex = 2
        form.ComboBox_Them_Maps.SelectedIndex = 3
        form.Button_KML_Gen.PerformClick()

        Dim names = Directory.GetFiles(form.TxtBox_DestFolder.Text).Select(
            Function(f) Xml.Linq.XDocument.Load(f).Descendants("{http://earth.google.com/kml/2.0}name").Single().Value)
        ' Three distinct names show that Bar/Pub and Bar_Pub were not merged into one file.
        Assert.Equal(New String() {"Bar/Pub.kml", "Bar_Pub.kml", "Fish & Chips.kml"}, names.OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())
    End Sub

    <Fact>
    Public Sub GpxLoadReadsLatitudeAndLongitudeInEitherOrder()
        Dim form = PickSource("walk.gpx", "<gpx>", "<wpt lat=""48.8606"" lon=""2.3376""></wpt>", "<wpt lon=""2.2945"" lat=""48.8584""></wpt>", "</gpx>")
        form.Button_Load.PerformClick()

        ' Two waypoints give three rows, and latitude lands in grid column 1 whether its attribute
        ' comes first or second.
        Assert.Equal(3, form.DataGridView1.Rows.Count)
        Assert.Equal("48.8606", form.DataGridView1(1, 1).Value)
        Assert.Equal("2.3376", form.DataGridView1(2, 1).Value)
        Assert.Equal("48.8584", form.DataGridView1(1, 2).Value)
        Assert.Equal("2.2945", form.DataGridView1(2, 2).Value)
        File.Open(Path.Combine(Folder, "walk.gpx"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
    End Sub

    <Fact>
    Public Sub ResetStartsAgain()
        Dim form = PickSource("sites.csv", "48.8606,2.3376", "48.86,2.3266")
        form.Button_Load.PerformClick()
        form.Button_Reset.PerformClick()

        Assert.Equal(0, form.DataGridView1.Rows.Count)
        Assert.Equal("", form.TxtBox_SourceFolder.Text)
        Assert.True(form.Btn_SourceFolder.Enabled)
        Assert.False(form.Button_KML_Gen.Enabled)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainForm()
        Dim form = PickSource("sites.csv", "48.8606,2.3376")
        form.Button_Exit.PerformClick()

        ' Exit disposes the shared default form; reading My.Forms.MainForm again yields a fresh
        ' instance for later tests.
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub OneColumnFileIsRefused()
        Dim form = PickSource("sites.csv", "48.8606", "48.86")
        form.Button_Load.PerformClick()

        Assert.StartsWith("The source file should contain at least 2 columns", form.Label_Info.Text)
        ' Even a refused file must be released by the loader.
        File.Open(Path.Combine(Folder, "sites.csv"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
    End Sub

    <Fact>
    Public Sub GenerateNeedsTwoLines()
        Dim form = PickSource("sites.csv", "48.8606,2.3376")
        form.Button_Load.PerformClick()
        form.Button_KML_Gen.PerformClick()

        Assert.StartsWith("The source file should contain at least 2 lines", form.Label_Info.Text)
        ' A refused generation must leave no output subfolder behind.
        Assert.Empty(Directory.GetDirectories(Folder))
    End Sub

    <Fact>
    Public Sub FreeVersionLoadsAtMost101Lines()
        Dim form = PickSource("sites.csv", Enumerable.Range(1, 150).Select(Function(i) i & ",2.3").ToArray())
        form.Button_Load.PerformClick()

        ' 150 lines are written but only 101 rows are expected in the grid under the free licence.
        Assert.Equal(101, form.DataGridView1.Rows.Count)
    End Sub

End Class
