Imports System.IO
Imports Microsoft.Win32.Registry

Public Class MainForm

    Private IconList() As String = {"ylw-pushpin.png", "blue-pushpin.png", "grn-pushpin.png", _
                                    "pink-pushpin.png", "purple-pushpin.png", "red-pushpin.png", "wht-pushpin.png"}

    Private myFirstLineisTitles As Boolean
    Private MySourceFile As String

    Private htmlTableTitles As String

    Public Pro_version As Boolean = False
    Public counter0 As Integer = 0                                                  ' We are going to limit the number of lines read from the source file

    ''' <summary>
    ''' Each output file is wrapped in this header and kmlstrTailer.
    ''' </summary>
    Public Const kmlstrHeader As String = "<kml xmlns=""http://earth.google.com/kml/2.0"">" & ControlChars.CrLf & "<Folder>"
    ''' <summary>
    ''' The $[name] and $[description] entities are filled by the viewer from each placemark. Every
    ''' placemark points at this style through #myBalloonStyle.
    ''' </summary>
    Public Const BallonStyle As String = "<Style id=""myBalloonStyle""><BalloonStyle>" & _
            "<text><![CDATA[<b><font face=""Consolas"" color=""#000000"">$[name]</b><br/>$[description]" & _
            "</font><font face=""Consolas"" color=""#bbbbbb"" size=""3""><p align=right>lorrirex.com</font>]]></text></BalloonStyle></Style>"
    Public Const kmlstrTailer As String = "</Folder>" & ControlChars.CrLf & "</kml>"

    Public Const BlueKey As String = "££££££££££" & "PLQAZOKMWSXIJNCVBHUDEGYFRT7893021456"
    Public Const RedKey As String = "££££££££££" & "QWASPLOKJIUHEDYGRFTZXMNCVB9517032648"

    Public Const MySiteName As String = "lorrirex.com"
    Public Const MyAppName As String = "KMLGenerator1.0"

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Initialisation()
    End Sub

    Public Sub Initialisation()

        ' Cleaning
        DataGridView1.Rows.Clear()
        TxtBox_SourceFolder.Clear()
        TxtBox_DestFolder.Clear()

        ' The Title
        Me.Text = MyAppName

        ' The Commands' Status
        Btn_SourceFolder.Enabled = True

        ' If Pro Version licence is filled, we don't put any watermark. 
        If LicenceCheckIsOK() = True Then                                           ' We test the existence of a filled licence
            ' We are in the Pro_version of the software
            Pro_version = True
            Btn_Upgrade_To_Pro.Hide()
            Me.Text += " - Pro."                                                    ' Not free version
        Else
            ' We are in the free version of the software
            Pro_version = False
            Btn_Upgrade_To_Pro.Show()
            ' counter0 is only set here. In the Pro branch it keeps its old value, which the
            ' row-limit tests ignore once Pro_version is True.
            counter0 = 100
            Me.Text += " - Free Licence (" + counter0.ToString + " Lines maximum)."  ' Free version
        End If

        Btn_DestFolder.Enabled = False
        Button_Load.Enabled = False
        CheckBox_Titles.Enabled = False
        CheckBox_Titles.Checked = False
        ComboBox_Latitude.Enabled = False
        ComboBox_Longitude.Enabled = False
        ComboBox_Them_Maps.Enabled = False
        Button_KML_Gen.Enabled = False
        Button_Results.Enabled = False

        ' The progress Bar
        ProgressBar1.Value = 0


        DataGridView1.Hide()
        Label_Info.Text = ""

    End Sub

    Private Sub Btn_SourceFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SourceFolder.Click

        Dim OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog()
        Dim Button As DialogResult

        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "CSV (Comma delimited) (*.csv)|*.csv|GPX (*.gpx)|*.gpx"

        Button = OpenFileDialog1.ShowDialog()
        MySourceFile = 1

        If Button = DialogResult.OK Then
            ' The "Cancel" button does NOT trigger the affectation
            MySourceFile = OpenFileDialog1.FileName
            TxtBox_SourceFolder.Text = MySourceFile                                 ' Put the source file name in the control
            ' Defaults the destination to the source file's folder, keeping the trailing separator
            ' ("\" on Windows) that the generated folder path needs.
            TxtBox_DestFolder.Text = MySourceFile.Substring(0, MySourceFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)

            Btn_SourceFolder.Enabled = False
            Btn_DestFolder.Enabled = True
            Button_Load.Enabled = True
            CheckBox_Titles.Enabled = False
            ComboBox_Latitude.Enabled = False
            ComboBox_Longitude.Enabled = False
            ComboBox_Them_Maps.Enabled = False
            Button_KML_Gen.Enabled = False
            Button_Results.Enabled = False

        End If

    End Sub

    Private Sub Btn_DestFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DestFolder.Click

        With FolderBrowserDialog1
            'Select our initial directory
            .RootFolder = System.Environment.SpecialFolder.Desktop
            'See if we have a value to set
            .SelectedPath = TxtBox_DestFolder.Text
            'The description for our dialog
            .Description = "Select the destination directory"
            'Is the New Folder button enabled
            .ShowNewFolderButton = True

            'Display the dialog and check for enter
            If .ShowDialog = DialogResult.OK Then
                ' The trailing "\" matches the form set when a source file is picked.
                TxtBox_DestFolder.Text = .SelectedPath & "\"
            End If

        End With

    End Sub

    Private Sub Button_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Load.Click

        ' We load the file content in the datagridview
        If Path.GetExtension(MySourceFile).ToLower = ".gpx" Then
            Call Load_GPX_File()
        Else
            Call Load_CSV_File()
        End If

        CheckBox_Titles.Enabled = True

        ComboBox_Latitude.Enabled = True
        ComboBox_Longitude.Enabled = True
        ComboBox_Them_Maps.Enabled = True
        ComboBoxes_Update(False)

        Btn_SourceFolder.Enabled = False
        Btn_DestFolder.Enabled = False
        Button_Load.Enabled = False
        Button_KML_Gen.Enabled = True
        Button_Results.Enabled = False

        ' The progress Bar
        ProgressBar1.Maximum = DataGridView1.Rows.Count
        ProgressBar1.Value = 0

    End Sub

    Private Sub ComboBoxes_Update(ByVal FirstLineIsTitles As Boolean)

        ' Starts at 1 to skip the file-name column. The body runs before the test, so ColumnCount
        ' must be at least 2.
        Dim i_index As Integer = 1

        ComboBox_Latitude.Items.Clear()
        ComboBox_Longitude.Items.Clear()
        ComboBox_Them_Maps.Items.Clear()

        ComboBox_Latitude.Items.Add("Please select:")
        ComboBox_Longitude.Items.Add("Please select:")
        ComboBox_Them_Maps.Items.Add("Not_Thematic")      ' This thematic option is not chosen by the user

        htmlTableTitles = ""
        Do
            If FirstLineIsTitles = True Then
                ' With titles, the cells of row 0 become the labels. Combo index k still equals
                ' grid column k because item 0 is the placeholder.
                ComboBox_Latitude.Items.Add(DataGridView1(i_index, 0).Value)
                ComboBox_Longitude.Items.Add(DataGridView1(i_index, 0).Value)
                ComboBox_Them_Maps.Items.Add(DataGridView1(i_index, 0).Value)

                ' This is the titles for the table
                htmlTableTitles = htmlTableTitles + "<td>" + DataGridView1(i_index, 0).Value + "</td>"
            Else ' We have no titles in dataGridView
                ComboBox_Latitude.Items.Add("Column" & (i_index - 1).ToString)
                ComboBox_Longitude.Items.Add("Column" & (i_index - 1).ToString)
                ComboBox_Them_Maps.Items.Add("Column" & (i_index - 1).ToString)

                ' This is the titles for the table
                htmlTableTitles = htmlTableTitles & "<td>Column" & (i_index - 1).ToString + "</td>"
            End If

            i_index += 1
        Loop Until i_index = DataGridView1.ColumnCount

        ComboBox_Latitude.Text = ComboBox_Latitude.Items.Item(0)
        ComboBox_Longitude.Text = ComboBox_Longitude.Items.Item(0)
        ComboBox_Them_Maps.Text = ComboBox_Them_Maps.Items.Item(0)

        htmlTableTitles = htmlTableTitles + "</td>"

    End Sub

    Private Sub CheckBox_Titles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Titles.CheckedChanged

        If CheckBox_Titles.Checked = True Then
            myFirstLineisTitles = True
        Else
            myFirstLineisTitles = False
        End If
        ComboBoxes_Update(myFirstLineisTitles)

    End Sub

    Private Sub Button_KML_Gen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_KML_Gen.Click

        Dim DestFolder As String
        Dim StreamWRT As StreamWriter
        Dim mythemacount As Integer
        Dim counter1 As Integer
        Dim myimageurl As String = ""
        Dim myymdhms As String
        Dim mytheme As String = ""
        Dim mysourcefilename As String
        Dim mykmlfile As String
        Dim myfileindex As Integer

        ' We Update the controls status
        Btn_SourceFolder.Enabled = False
        Btn_DestFolder.Enabled = False
        Button_Load.Enabled = False
        CheckBox_Titles.Enabled = False
        ComboBox_Latitude.Enabled = False
        ComboBox_Longitude.Enabled = False
        ComboBox_Them_Maps.Enabled = False
        Button_KML_Gen.Enabled = True
        Button_Results.Enabled = False

        ' At least 2 loaded rows are required, and this also guarantees StreamWRT is opened before
        ' the final close after the loop.
        If DataGridView1.Rows.Count <= 1 Then
            ' The source file is badly setup
            Label_Info.Text = "The source file should contain at least 2 lines." & ControlChars.NewLine & _
                              "Please press on the ""Reset"" button to restart."
            Exit Sub
        End If

        ' We prepare the destination folder name
        '-------------------------------------------
        myymdhms = Date.Now.ToString("yyyyMMddHHmmss")
        mysourcefilename = TxtBox_SourceFolder.Text.Substring(TxtBox_SourceFolder.Text.LastIndexOf(Path.DirectorySeparatorChar) + 1)
        ' The output folder is the chosen folder plus the yyyyMMddHHmmss timestamp, "_", and the
        ' source name minus its last 4 characters. This relies on TxtBox_DestFolder ending with
        ' a separator.
        DestFolder = TxtBox_DestFolder.Text & myymdhms & "_" & mysourcefilename.Substring(0, mysourcefilename.Length - 4)

        If Directory.Exists(DestFolder) = False Then
            Directory.CreateDirectory(DestFolder)
            ' We memorize the destination folder for user only
            TxtBox_DestFolder.Text = DestFolder
        End If

        ' We remove the first lines if they are titles.
        If CheckBox_Titles.Checked = True Then
            ' The title row is removed before sorting so it is not mixed into the data. The
            ' progress maximum drops by one so Value never exceeds Maximum, which would throw.
            ' Mono's grid moves its current cell past the rows while removing one, so it is cleared first.
            DataGridView1.CurrentCell = Nothing
            DataGridView1.Rows.RemoveAt(0)
            ProgressBar1.Maximum -= 1
        End If

        ' We sort the dataGridView Them Maps column
        DataGridView1.Sort(DataGridView1.Columns(ComboBox_Them_Maps.SelectedIndex), System.ComponentModel.ListSortDirection.Ascending)

        ' We process each row of datagridview
        counter1 = 0                                            ' Counter for the progress bar
        mythemacount = 0                                        ' Counter for the pin type 
        ' counter1 walks the rows in their sorted order, matching MyRow, and is also the index
        ' passed to PlacemarkMaker.
        For Each MyRow As DataGridViewRow In DataGridView1.Rows

            ' Empty theme cells get a real name because mytheme = "" is what marks "no file open
            ' yet". A theme that stayed "" would never open a file.
            If DataGridView1(ComboBox_Them_Maps.SelectedIndex, counter1).Value = "" Then
                DataGridView1(ComboBox_Them_Maps.SelectedIndex, counter1).Value = "No_info"
            End If

            If mytheme <> DataGridView1(ComboBox_Them_Maps.SelectedIndex, counter1).Value Then
                If mytheme <> "" Then
                    ' If mytheme = "" then we are in the first line of the datagridview

                    ' Close the previous kml file if required
                    StreamWRT.Write(kmlstrTailer)
                    ' The file is now closed
                    StreamWRT.Close()
                End If

                ' We remember the current theme
                mytheme = DataGridView1(ComboBox_Them_Maps.SelectedIndex, counter1).Value
                ' We create a streamwriter to create a KML file with the theme name. A theme whose file
                ' name is taken (same name but for case or replaced characters) gets a numbered one.
                mykmlfile = DestFolder & "\" & ThemeFileName(mytheme)
                myfileindex = 1
                While File.Exists(mykmlfile & ".kml")
                    myfileindex += 1
                    mykmlfile = DestFolder & "\" & ThemeFileName(mytheme) & "_" & myfileindex.ToString
                End While
                StreamWRT = New StreamWriter(mykmlfile & ".kml")
                ' We write the header
                StreamWRT.Write(kmlstrHeader & ControlChars.NewLine)
                ' We put the balloon style
                StreamWRT.Write(BallonStyle + ControlChars.NewLine)

                ' We define a new pin type to use
                myimageurl = "http://maps.google.com/mapfiles/kml/pushpin/" + IconList(mythemacount Mod IconList.Length)
                ' We increment the pin type counter
                mythemacount += 1
            End If

            ' We add a placemark for the current row
            StreamWRT.Write(PlacemarkMaker(DataGridView1(ComboBox_Longitude.SelectedIndex, counter1).Value, _
                            DataGridView1(ComboBox_Latitude.SelectedIndex, counter1).Value, _
                            counter1, myimageurl, mytheme + ".kml"))


            ' We update the counter
            counter1 += 1
            ' We update the progress bar
            ProgressBar1.Value = counter1

        Next

        ' Close the previous kml file if required
        StreamWRT.Write(kmlstrTailer)
        ' The file is now closed
        StreamWRT.Close()

        Btn_SourceFolder.Enabled = False
        Btn_DestFolder.Enabled = False
        Button_Load.Enabled = False
        CheckBox_Titles.Enabled = False
        ComboBox_Latitude.Enabled = False
        ComboBox_Longitude.Enabled = False
        ComboBox_Them_Maps.Enabled = False

        Button_KML_Gen.Enabled = False
        Button_Results.Enabled = True

        Label_Info.Text = "Done."

    End Sub

    Private Sub Button_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reset.Click

        Call Initialisation()              ' Reset of the whole system


    End Sub
    Private Sub Button_Results_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Results.Click

        System.Diagnostics.Process.Start("explorer.exe", Me.TxtBox_DestFolder.Text)

    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click

        ' Cleaning
        DataGridView1.Rows.Clear()
        ' The end
        Me.Close()

    End Sub

    Private Function ThemeFileName(ByVal argTheme As String) As String
        ' Characters that cannot appear in a file name are replaced so the file stays in the destination folder
        Dim myname As String = argTheme
        For Each c As Char In Path.GetInvalidFileNameChars()
            myname = myname.Replace(c, "_"c)
        Next
        Return myname
    End Function

    Private Function PlacemarkMaker(ByVal Longitude As Object, ByVal Latitude As Object, ByVal rowindex As Object, ByVal href As Object, ByVal argKMLFilename As Object) As String

        Dim mystring, mytable As String
        Dim i As Integer = 1
        Dim mytablecore As String

        mytablecore = ""
        Do
            ' Starts at column 1 so the file-name column is left out of the balloon table.
            mytablecore = mytablecore & "<td>" & DataGridView1(i, rowindex).Value & "</td>"
            i += 1
        Loop Until i = DataGridView1.Columns.Count
        ' The HTML table sits in CDATA so its tags are not read as KML elements.
        mytable = "<![CDATA[<table border=""1"" cellspacing=""0"" cellpadding=""3"" style=""color:#000000; font-family:calibri;"" >" + _
                  "<tr bgcolor=""#FFFF00"" valign=""Center"" align=""Center"">" + htmlTableTitles + _
                  "</tr>" + _
                  "<tr valign=""Center"" align=""Center"">" + mytablecore + _
                  "</tr></table>]]>"

        ' The placemark name shows the raw theme plus ".kml", not the sanitised file name.
        mystring = "<Placemark>" + ControlChars.NewLine + _
                   "<Snippet maxLines=""4"" align=""Center"">" + mytable + "</Snippet>" + _
                   "<description>" + mytable + "</description>" + ControlChars.NewLine + _
                   "<styleUrl>#myBalloonStyle</styleUrl>" + ControlChars.NewLine + _
                   "<name>" & System.Security.SecurityElement.Escape(argKMLFilename) & "</name>" & ControlChars.NewLine & _
                    "<Style><LabelStyle><scale>0</scale></LabelStyle>" & ControlChars.NewLine & _
                         "<IconStyle> <scale>0.5</scale>" & ControlChars.NewLine & _
                            "<Icon>" & _
                                  "<href>" & href & "</href>" & ControlChars.NewLine & _
                              "</Icon>" & ControlChars.NewLine & _
                            "</IconStyle>" & ControlChars.NewLine & _
                    "</Style>" & ControlChars.NewLine & _
                    "<Point>" & ControlChars.NewLine & _
                        "<altitudeMode>relativeToGround</altitudeMode>" & ControlChars.NewLine & _
                        "<coordinates>" & Longitude.ToString & "," & Latitude.ToString & "," & "0" & "</coordinates>" & ControlChars.NewLine & _
                    "</Point>" & ControlChars.NewLine & _
                    "</Placemark>"


        PlacemarkMaker = mystring

    End Function


    Private Sub Load_CSV_File()
        ' This sub routine loads a CSV files in the datagridview. It does not care about the format of the source file (v2011)

        Dim MyReader As StreamReader
        Dim myarr1 As String()
        Dim countofrows As Integer         ' Length of the excel file to be handled
        Dim myreadline, myreadline2 As String
        Dim mysourcefilename As String

        MyReader = New StreamReader(MySourceFile)

        ' We define the datagridview column count()
        myreadline = MyReader.ReadLine() & ""                      ' An empty file reads as one empty line
        myarr1 = myreadline.Split(",")                             ' To count columns
        ' One column more than the first line's field count, to hold the file-name column added to
        ' every row.
        DataGridView1.ColumnCount = myarr1.Length + 1

        ' ColumnCount of 2 or less means the first line had fewer than 2 comma-separated fields.
        If DataGridView1.ColumnCount <= 2 Then
            Label_Info.Text = "The source file should contain at least 2 columns separated by a comma (,)." & ControlChars.NewLine & _
                              "Please press on the ""Reset"" button to restart."
            MyReader.Close()
            Exit Sub
        End If

        ' We load the datagridview
        '--------------------------
        MyReader.Close()
        MyReader = New StreamReader(MySourceFile)
        countofrows = 0
        mysourcefilename = TxtBox_SourceFolder.Text.Substring(TxtBox_SourceFolder.Text.LastIndexOf(Path.DirectorySeparatorChar) + 1)
        ' With counter0 = 100, rows load while countofrows is 0 to 100, so up to 101 lines
        ' including any title line. In the Pro version counter0 is ignored.
        While (MyReader.Peek <> -1 And (counter0 >= countofrows Or Pro_version = True))    ' Limitation of rows due to Free version
            ' Each row gets the source file name (minus its last 4 characters) as column 0, and
            ' user fields start at column 1. A trailing "," and a newline are appended, then cut
            ' off again at the last comma. Example: "sites.csv" with line "48.8,2.3" becomes
            ' "sites,48.8,2.3", which is 3 cells.
            myreadline = mysourcefilename.Substring(0, mysourcefilename.Length - 4) + "," + MyReader.ReadLine() + "," + ControlChars.NewLine ' We add the file name to the text of the datagridview
            myreadline2 = myreadline.Substring(0, myreadline.LastIndexOf(","))
            myarr1 = myreadline2.Split(",")
            DataGridView1.Rows.Add(myarr1)
            countofrows += 1
        End While
        MyReader.Close()


    End Sub

    Private Sub Load_GPX_File()

        Dim countofrows As Integer         ' Length of the excel file to be handled
        Dim myreadline As String
        Dim myarr1, myarr2 As String()
        Dim MyReader As StreamReader
        Dim mysourcefilename As String
        Dim switchvar As String
        Dim mywaypointline As String = ""

        ' The first row holds column titles, matching a source whose first line is titles.
        myreadline = "Source File Name,Latitude,Longitude"
        DataGridView1.ColumnCount = 3
        DataGridView1.Rows.Add(myreadline.Split(","))

        ' We load the datagridview
        '--------------------------
        MyReader = New StreamReader(MySourceFile)
        countofrows = 0

        mysourcefilename = TxtBox_SourceFolder.Text.Substring(TxtBox_SourceFolder.Text.LastIndexOf(Path.DirectorySeparatorChar) + 1)
        mysourcefilename = mysourcefilename.Substring(0, mysourcefilename.Length - 4)            ' We remove the file extension
        switchvar = ""
        ' countofrows only counts waypoint lines, so the free limit applies to waypoints, not raw
        ' lines.
        While (MyReader.Peek <> -1 And (counter0 >= countofrows Or Pro_version = True))    ' Limitation of rows due to Free version
            mywaypointline = MyReader.ReadLine() + ControlChars.NewLine
            ' A line counts as a waypoint only if it holds both " LON" and " LAT", including the
            ' leading space.
            If (mywaypointline.ToUpper.Contains(" LON") And mywaypointline.ToUpper.Contains(" LAT")) Then
                ' We split the line on the quotes
                myarr1 = mywaypointline.Split(""""c)

                ' We switch lon and lat if it is written in the wrong order
                If mywaypointline.ToUpper.IndexOf(" LON") < mywaypointline.ToUpper.IndexOf(" LAT") Then
                    ' After splitting on quotes, indices 1 and 3 are the first two quoted values.
                    ' Example: lon="2.3" lat="48.8" splits to 2.3 at 1 and 48.8 at 3, and the swap
                    ' puts latitude in column 1.
                    switchvar = myarr1(1)
                    myarr1(1) = myarr1(3)
                    myarr1(3) = switchvar
                End If

                myarr2 = (mysourcefilename + "," + myarr1(1) + "," + myarr1(3)).Split(","c)

                DataGridView1.Rows.Add(myarr2)
                countofrows += 1
            End If
        End While
        MyReader.Close()

    End Sub
    ''' <summary>
    ''' Blocking typed input leaves SelectedIndex always pointing at a list item, which is used
    ''' directly as a grid column index.
    ''' </summary>
    Private Sub ComboBox_Latitude_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox_Latitude.KeyDown

        ' This avoids the ComboxBoxes to have a true combobox style (white, user chooses from list)
        e.SuppressKeyPress = True

    End Sub

    Private Sub ComboBox_Longitude_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox_Longitude.KeyDown

        ' This avoids the ComboxBoxes to have a true combobox style (white, user chooses from list)
        e.SuppressKeyPress = True

    End Sub

    Private Sub ComboBox_Them_Maps_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox_Them_Maps.KeyDown

        ' This avoids the ComboxBoxes to have a true combobox style (white, user chooses from list)
        e.SuppressKeyPress = True

    End Sub
    ''' <summary>
    ''' Returns True only if HKCU\Software\MySiteName\MyAppName exists and its "Licence" value, run
    ''' through Licence_Activation_Form.DeCoding with RedKey, equals FilteredSystemSerialNumber().
    ''' Registry key names are case-insensitive, so "SOFTWARE" and "Software" open the same key.
    ''' </summary>
    Public Function LicenceCheckIsOK() As Boolean

        Dim MyKey As String = ""
        Dim mycollectionofsubkeys As Microsoft.Win32.RegistryKey

        LicenceCheckIsOK = False
        mycollectionofsubkeys = CurrentUser.OpenSubKey("SOFTWARE")

        ' Does the key for my site already exist?
        If mycollectionofsubkeys.GetSubKeyNames().Contains(MySiteName) = True Then

            ' Does the key for my app already exist?
            mycollectionofsubkeys = CurrentUser.OpenSubKey("Software\" & MySiteName)
            ' Each deeper key is opened only after the parent's subkey list shows it exists.
            If mycollectionofsubkeys.GetSubKeyNames().Contains(MyAppName) Then
                ' Is the licence key OK?
                mycollectionofsubkeys = CurrentUser.OpenSubKey("Software\" & MySiteName & "\" & MyAppName)
                If Licence_Activation_Form.DeCoding(mycollectionofsubkeys.GetValue("Licence"), RedKey) = Licence_Activation_Form.FilteredSystemSerialNumber() Then
                    ' We do not update counter0 (Free version test limitation) to unlimited because it will be updated at the creation of the pro_version var at start-up
                    LicenceCheckIsOK = True
                End If
            End If
        End If

        mycollectionofsubkeys.Close()

    End Function

    Private Sub Label_Signature_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label_Signature.LinkClicked

        Call Call_Web_Browser("http://www.lorrirex.com")

    End Sub
    Private Sub Btn_Upgrade_To_Pro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Upgrade_To_Pro.Click

        ' The form is shown modelessly. Pro_version is only re-read in Initialisation, at start-up
        ' or on Reset.
        Licence_Activation_Form.Show()

    End Sub

    Public Sub Call_Web_Browser(ByVal arglink As String)
        'Launches the default browser to arglink address
        Try
            ' Passing a URL opens it in the default browser. Any failure is shown in a message box
            ' instead of propagating.
            System.Diagnostics.Process.Start(arglink)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
