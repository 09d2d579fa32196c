Imports Microsoft.Win32
Imports Xunit

Public Class LicenceFormTests

    ' Opens the licence form as the main window's "Upgrade to Pro ..." does.
    Private Function OpenLicenceForm() As KMLGenerator.Licence_Activation_Form
        ' PerformClick raises Click only when the button can be selected, so the main form must be
        ' shown first; it is the shared default instance, so state left by earlier tests carries
        ' over.
        Dim main As KMLGenerator.MainForm = KMLGenerator.My.MyProject.Forms.MainForm
        main.Show()
        main.Btn_Upgrade_To_Pro.PerformClick()
        ' The form is read back as the project's default instance, which the upgrade click is
        ' expected to have made visible.
        Return KMLGenerator.My.MyProject.Forms.Licence_Activation_Form
    End Function

    <Fact>
    Public Sub UpgradeOpensTheFormAndTheRadioButtonsSwitchTheSteps()
        Dim form = OpenLicenceForm()
        Assert.True(form.Visible)

        ' Checking one radio button is expected to uncheck the other and enable only the input its
        ' step needs.
        form.Radiohave_Licence.Checked = True
        Assert.False(form.Radio_Dont_have_Licence.Checked)
        Assert.False(form.txt_selling_code.Enabled)
        Assert.True(form.Txt_Licence_key.Enabled)

        form.Radio_Dont_have_Licence.Checked = True
        Assert.False(form.Radiohave_Licence.Checked)
        Assert.True(form.txt_selling_code.Enabled)
    End Sub

    <Fact>
    Public Sub TransactionIdFillsTheBlueCode()
        Dim form = OpenLicenceForm()
        form.txt_selling_code.Text = "9AB12345CD"

        Assert.Matches("^\d+$", form.Txt_blue_code.Text)
        ' The blue code is expected to be four digits per character of the transaction id plus the
        ' filtered serial, plus two; with a 22-character serial that is (10 + 22) * 4 + 2 = 130
        ' digits.
        Assert.Equal(("9AB12345CD" & form.FilteredSystemSerialNumber()).Length * 4 + 2, form.Txt_blue_code.Text.Length)
    End Sub

    <Fact>
    Public Sub MadeUpAndEmptyKeysAreStoredAndRefusedAndEditingTheKeyClearsTheAnswer()
        Dim form = OpenLicenceForm()
        For Each key As String In {"1234567890", ""}
            form.Txt_Licence_key.Text = key
            form.Btn_Activate_Licence.PerformClick()

            Assert.Equal("Licence is not valid.", form.Label6.Text)
            ' Each key, the empty one included, is expected to be written to the current user's
            ' registry value even though it is refused.
            Assert.Equal(key, Registry.CurrentUser.OpenSubKey("SOFTWARE\lorrirex.com\KMLGenerator1.0").GetValue("Licence"))
        Next

        form.Txt_Licence_key.Text = "1"
        Assert.Equal("", form.Label6.Text)
    End Sub

    <Fact>
    Public Sub ContinueHidesTheFormAndStartsTheMainWindowAgain()
        Dim form = OpenLicenceForm()
        Dim main As KMLGenerator.MainForm = KMLGenerator.My.MyProject.Forms.MainForm
        main.TxtBox_SourceFolder.Text = "sites.csv"
        form.Btn_Continue.PerformClick()

        Assert.False(form.Visible)
        Assert.Equal("", main.TxtBox_SourceFolder.Text)
        Assert.Equal("KMLGenerator1.0 - Free Licence (100 Lines maximum).", main.Text)
    End Sub

End Class
