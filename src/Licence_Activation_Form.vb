Imports KMLGenerator.MainForm
Imports Microsoft.Win32

Public Class Licence_Activation_Form

    ''' <summary>
    ''' Checking this option unchecks the other one and enables every field of the request path: the
    ''' selling code input, the derived blue code, the link that mails it, and the licence key
    ''' entry.
    ''' </summary>
    Private Sub Radio_Dont_have_Licence_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_Dont_have_Licence.CheckedChanged
        If Me.Radio_Dont_have_Licence.Checked = True Then
            Me.Radiohave_Licence.Checked = False

            Me.Label1.Enabled = True
            Me.Label2.Enabled = True
            Me.txt_selling_code.Enabled = True
            Me.Txt_blue_code.Enabled = True
            Me.Label3.Enabled = True
            Me.Label4.Enabled = True
            Me.Label5.Enabled = True
            Me.LinkLabel1.Enabled = True
            Me.Txt_Licence_key.Enabled = True
            Me.Btn_Activate_Licence.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Checking this option unchecks the other one and disables the selling code and blue code
    ''' fields, leaving only licence key entry and activation usable.
    ''' </summary>
    Private Sub Radiohave_Licence_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiohave_Licence.CheckedChanged
        If Me.Radiohave_Licence.Checked = True Then
            Me.Radio_Dont_have_Licence.Checked = False

            Me.Label1.Enabled = False
            Me.Label2.Enabled = False
            Me.txt_selling_code.Enabled = False
            Me.Txt_blue_code.Enabled = False
            Me.Label3.Enabled = False
            Me.Label4.Enabled = False
            Me.LinkLabel1.Enabled = False
            Me.Label5.Enabled = True
            Me.Txt_Licence_key.Enabled = True
            Me.Btn_Activate_Licence.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Starts the default mail handler through a mailto URI whose body is the current blue code; if
    ''' no handler can start, the catch asks the user to send the code by hand.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim Email_client = New System.Diagnostics.Process()

        Try
            Email_client.StartInfo.FileName = "mailto:info@lorrirex.com?subject=My Blue Code&body=" & Me.Txt_blue_code.Text
            Email_client.Start()

        Catch ex As Exception
            MsgBox("It seems there is no email client installed on your machine." & vbCrLf & _
                   "Please send the Blue Code manually to info@lorrirex.com")
        End Try


    End Sub

    ''' <summary>
    ''' CreateSubKey makes the program's key under HKCU\SOFTWARE if it is missing, and the key is
    ''' then reopened writable so the entered text can be stored as the Licence value. Only after
    ''' that write is the status label set from MainForm.LicenceCheckIsOK.
    ''' </summary>
    Private Sub Btn_Activate_Licence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Activate_Licence.Click
        Dim cpkey As RegistryKey
        cpkey = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
        cpkey.CreateSubKey("lorrirex.com\KMLGenerator1.0")

        cpkey = Registry.CurrentUser.OpenSubKey("SOFTWARE\lorrirex.com\KMLGenerator1.0", True)
        cpkey.SetValue("Licence", Me.Txt_Licence_key.Text)
        cpkey.Close()

        If MainForm.LicenceCheckIsOK Then
            Me.Label6.Text = "Licence activated."
        Else
            Me.Label6.Text = "Licence is not valid."
        End If

    End Sub

    ''' <summary>
    ''' Clears any earlier status message and gives focus to the "don't have a licence" option.
    ''' </summary>
    Private Sub Licence_Activation_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label6.Text = ""
        Me.Radio_Dont_have_Licence.Select()
    End Sub


    ''' <summary>
    ''' K is drawn from 11 up to KeyString.Length - 2. Each input character becomes its KeyString
    ''' index plus K, followed by two random filler digits, and K is appended at the end. For
    ''' example, index 12 with K = 20 and filler 57 gives "3257", and the whole string ends in "20".
    ''' A character absent from KeyString has index -1, so it contributes K - 1.
    ''' </summary>
    Function Coding(ByVal argstr As String, ByVal KeyString As String) As String
        Dim i, K As Integer
        Dim StrEncoded As String
        StrEncoded = ""
        i = 0
        K = 0

        K = RandomNumber(11, KeyString.Length - 1)

        For i = 0 To argstr.Length - 1
            StrEncoded = StrEncoded & _
                         (KeyString.IndexOf(argstr.Substring(i, 1)) + K).ToString & _
                         (RandomNumber(11, 99).ToString)
        Next
        StrEncoded = StrEncoded & K.ToString
        Return StrEncoded
    End Function


    ''' <summary>
    ''' Reads K from the last two characters. It then steps through the string in blocks of four,
    ''' turning the first two digits of each block minus K back into one KeyString character:
    ''' "325720" gives K = 20 and index 12. Any parse or range error ends decoding silently and
    ''' returns the characters decoded so far.
    ''' </summary>
    Function DeCoding(ByVal codedstr As String, ByVal KeyString As String) As String
        Dim i, K As Integer
        Dim StrDecoded As String
        StrDecoded = ""
        i = 0
        Try
            K = Integer.Parse(codedstr.Substring(codedstr.Length - 2))

            Do
                StrDecoded = StrDecoded & _
                             KeyString.Substring(Integer.Parse(codedstr.Substring(i, 2)) - K, 1)
                i = i + 4
            Loop While i < codedstr.Length - 2
        Catch ex As System.Exception
        End Try

        Return StrDecoded
    End Function


    ''' <summary>
    ''' Queries WMI for every Win32_BaseBoard instance and joins their serial numbers with commas.
    ''' The leading comma is then dropped, and only characters found in the filter string are kept.
    ''' The result depends on the machine it runs on.
    ''' </summary>
    Function FilteredSystemSerialNumber() As String
        Dim objWMIService, allGPU As Object
        Dim strSystemSerialNumber As String
        Dim SysSerialFiltered As String
        Dim i As Integer


        objWMIService = GetObject("WinMgmts:")
        strSystemSerialNumber = ""

        allGPU = objWMIService.InstancesOf("Win32_BaseBoard")


        For Each GPU In allGPU
            strSystemSerialNumber = strSystemSerialNumber & "," & GPU.SerialNumber
        Next
        If strSystemSerialNumber.Length > 0 Then strSystemSerialNumber = strSystemSerialNumber.Substring(1)


        SysSerialFiltered = ""
        i = 0
        For i = 0 To strSystemSerialNumber.Length - 1
            If "££££££££££PLQAZOKMWSXIJNCVBHUDEGYFRT7893021456".Contains(strSystemSerialNumber.Substring(i, 1)) Then
                SysSerialFiltered = SysSerialFiltered & strSystemSerialNumber.Substring(i, 1)
            End If
        Next
        Return SysSerialFiltered

    End Function


    ''' <summary>
    ''' A new generator seeded with the current millisecond is built on each call. Next treats
    ''' MaxNumber as exclusive, so results run from MinNumber to MaxNumber - 1.
    ''' </summary>
    Function RandomNumber(ByVal MinNumber As Integer, ByVal MaxNumber As Integer) As Integer
        Dim Generator As System.Random = New System.Random(DateTime.Now.Millisecond)
        Return Generator.Next(MinNumber, MaxNumber)
    End Function

    ''' <summary>
    ''' Editing the key clears the previous activation result.
    ''' </summary>
    Private Sub Txt_Licence_key_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Licence_key.TextChanged
        Me.Label6.Text = ""
    End Sub

    ''' <summary>
    ''' Recomputed on every keystroke from the upper-cased selling code joined to the board serial.
    ''' Because Coding uses random K and filler digits, the blue code text changes even for the same
    ''' input.
    ''' </summary>
    Private Sub txt_selling_code_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_selling_code.TextChanged
        Me.Txt_blue_code.Text = _
           Coding((Me.txt_selling_code.Text + FilteredSystemSerialNumber).ToUpper, _
                  "££££££££££PLQAZOKMWSXIJNCVBHUDEGYFRT7893021456")
    End Sub

    ''' <summary>
    ''' Hides this form rather than closing it before handing control back to MainForm's
    ''' initialisation.
    ''' </summary>
    Private Sub Btn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Continue.Click
        Me.Hide()
        MainForm.Initialisation()
    End Sub


    ''' <summary>
    ''' Both links open fixed web pages through MainForm.Call_Web_Browser.
    ''' </summary>
    Private Sub Paypal_Transaction_id_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Paypal_Transaction_id.LinkClicked
        MainForm.Call_Web_Browser("http://www.lorrirex.com/page_paypal.html")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MainForm.Call_Web_Browser("http://www.lorrirex.com/#How_To_Upgrade")
    End Sub
End Class
