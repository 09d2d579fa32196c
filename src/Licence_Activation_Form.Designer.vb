<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Licence_Activation_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Licence_Activation_Form))
        Me.Btn_Continue = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Radiohave_Licence = New System.Windows.Forms.RadioButton()
        Me.Radio_Dont_have_Licence = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_blue_code = New System.Windows.Forms.TextBox()
        Me.txt_selling_code = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_Licence_key = New System.Windows.Forms.TextBox()
        Me.Btn_Activate_Licence = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Paypal_Transaction_id = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Btn_Continue
        '
        Me.Btn_Continue.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Continue.Location = New System.Drawing.Point(26, 309)
        Me.Btn_Continue.Name = "Btn_Continue"
        Me.Btn_Continue.Size = New System.Drawing.Size(653, 28)
        Me.Btn_Continue.TabIndex = 64
        Me.Btn_Continue.Text = "Continue >>"
        Me.Btn_Continue.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 203)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(658, 14)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "(Upon receiving the Blue Code, The Licence Key will be sent to you by email in le" & _
    "ss than 24h)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(385, 14)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "> Copy the Licence Key here and activate your licence:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(315, 187)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(126, 14)
        Me.LinkLabel1.TabIndex = 61
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "info@lorrirex.com"
        '
        'Radiohave_Licence
        '
        Me.Radiohave_Licence.AutoSize = True
        Me.Radiohave_Licence.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radiohave_Licence.Location = New System.Drawing.Point(15, 29)
        Me.Radiohave_Licence.Name = "Radiohave_Licence"
        Me.Radiohave_Licence.Size = New System.Drawing.Size(291, 18)
        Me.Radiohave_Licence.TabIndex = 58
        Me.Radiohave_Licence.Text = "I have a Licence Key (Go to last step)"
        Me.Radiohave_Licence.UseVisualStyleBackColor = True
        '
        'Radio_Dont_have_Licence
        '
        Me.Radio_Dont_have_Licence.AutoSize = True
        Me.Radio_Dont_have_Licence.Checked = True
        Me.Radio_Dont_have_Licence.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radio_Dont_have_Licence.Location = New System.Drawing.Point(15, 5)
        Me.Radio_Dont_have_Licence.Name = "Radio_Dont_have_Licence"
        Me.Radio_Dont_have_Licence.Size = New System.Drawing.Size(207, 18)
        Me.Radio_Dont_have_Licence.TabIndex = 59
        Me.Radio_Dont_have_Licence.TabStop = True
        Me.Radio_Dont_have_Licence.Text = "I don't have a Licence Key"
        Me.Radio_Dont_have_Licence.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(308, 14)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "> Send the generated Blue Code by email to:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_blue_code
        '
        Me.Txt_blue_code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_blue_code.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_blue_code.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Txt_blue_code.Location = New System.Drawing.Point(26, 119)
        Me.Txt_blue_code.Multiline = True
        Me.Txt_blue_code.Name = "Txt_blue_code"
        Me.Txt_blue_code.ReadOnly = True
        Me.Txt_blue_code.Size = New System.Drawing.Size(653, 65)
        Me.Txt_blue_code.TabIndex = 56
        '
        'txt_selling_code
        '
        Me.txt_selling_code.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_selling_code.Location = New System.Drawing.Point(26, 91)
        Me.txt_selling_code.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txt_selling_code.Name = "txt_selling_code"
        Me.txt_selling_code.Size = New System.Drawing.Size(654, 22)
        Me.txt_selling_code.TabIndex = 52
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(630, 14)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "> Copy your paypal transaction id (         ) in the box below to generate the Bl" & _
    "ue Code."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_Licence_key
        '
        Me.Txt_Licence_key.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Licence_key.Location = New System.Drawing.Point(26, 239)
        Me.Txt_Licence_key.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Txt_Licence_key.Multiline = True
        Me.Txt_Licence_key.Name = "Txt_Licence_key"
        Me.Txt_Licence_key.Size = New System.Drawing.Size(488, 48)
        Me.Txt_Licence_key.TabIndex = 47
        '
        'Btn_Activate_Licence
        '
        Me.Btn_Activate_Licence.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Activate_Licence.Location = New System.Drawing.Point(525, 239)
        Me.Btn_Activate_Licence.Name = "Btn_Activate_Licence"
        Me.Btn_Activate_Licence.Size = New System.Drawing.Size(154, 48)
        Me.Btn_Activate_Licence.TabIndex = 48
        Me.Btn_Activate_Licence.Text = "Activate Licence"
        Me.Btn_Activate_Licence.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Consolas", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 290)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 14)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Licence_OK_Or_Nok"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Paypal_Transaction_id
        '
        Me.Paypal_Transaction_id.AutoSize = True
        Me.Paypal_Transaction_id.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Paypal_Transaction_id.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Paypal_Transaction_id.Location = New System.Drawing.Point(255, 55)
        Me.Paypal_Transaction_id.Name = "Paypal_Transaction_id"
        Me.Paypal_Transaction_id.Size = New System.Drawing.Size(67, 13)
        Me.Paypal_Transaction_id.TabIndex = 66
        Me.Paypal_Transaction_id.TabStop = True
        Me.Paypal_Transaction_id.Text = "What's it?"
        Me.Paypal_Transaction_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel2.Location = New System.Drawing.Point(22, 71)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(67, 13)
        Me.LinkLabel2.TabIndex = 67
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Click here"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(85, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(259, 13)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "if you don't have a paypal transaction id."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Licence_Activation_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(691, 339)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Paypal_Transaction_id)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Btn_Continue)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Radio_Dont_have_Licence)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Btn_Activate_Licence)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Radiohave_Licence)
        Me.Controls.Add(Me.Txt_Licence_key)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_selling_code)
        Me.Controls.Add(Me.Txt_blue_code)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Licence_Activation_Form"
        Me.Text = "Licence Activation Form"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Continue As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Radiohave_Licence As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_Dont_have_Licence As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_blue_code As System.Windows.Forms.TextBox
    Friend WithEvents txt_selling_code As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_Licence_key As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Activate_Licence As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Paypal_Transaction_id As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
