<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.TxtBox_SourceFolder = New System.Windows.Forms.TextBox()
        Me.TxtBox_DestFolder = New System.Windows.Forms.TextBox()
        Me.Btn_DestFolder = New System.Windows.Forms.Button()
        Me.Btn_SourceFolder = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label_Lat = New System.Windows.Forms.Label()
        Me.Label_Lon = New System.Windows.Forms.Label()
        Me.CheckBox_Titles = New System.Windows.Forms.CheckBox()
        Me.ComboBox_Latitude = New System.Windows.Forms.ComboBox()
        Me.Label_Thematic_Maps = New System.Windows.Forms.Label()
        Me.Button_KML_Gen = New System.Windows.Forms.Button()
        Me.ComboBox_Longitude = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Them_Maps = New System.Windows.Forms.ComboBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button_Reset = New System.Windows.Forms.Button()
        Me.Button_Results = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Label_Info = New System.Windows.Forms.Label()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Label_Signature = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Btn_Upgrade_To_Pro = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtBox_SourceFolder
        '
        Me.TxtBox_SourceFolder.Enabled = False
        Me.TxtBox_SourceFolder.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox_SourceFolder.Location = New System.Drawing.Point(140, 12)
        Me.TxtBox_SourceFolder.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtBox_SourceFolder.Name = "TxtBox_SourceFolder"
        Me.TxtBox_SourceFolder.Size = New System.Drawing.Size(547, 22)
        Me.TxtBox_SourceFolder.TabIndex = 7
        '
        'TxtBox_DestFolder
        '
        Me.TxtBox_DestFolder.Enabled = False
        Me.TxtBox_DestFolder.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox_DestFolder.Location = New System.Drawing.Point(140, 41)
        Me.TxtBox_DestFolder.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtBox_DestFolder.Name = "TxtBox_DestFolder"
        Me.TxtBox_DestFolder.Size = New System.Drawing.Size(547, 22)
        Me.TxtBox_DestFolder.TabIndex = 22
        '
        'Btn_DestFolder
        '
        Me.Btn_DestFolder.Enabled = False
        Me.Btn_DestFolder.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_DestFolder.Location = New System.Drawing.Point(4, 43)
        Me.Btn_DestFolder.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Btn_DestFolder.Name = "Btn_DestFolder"
        Me.Btn_DestFolder.Size = New System.Drawing.Size(132, 20)
        Me.Btn_DestFolder.TabIndex = 21
        Me.Btn_DestFolder.Text = "Export to ..."
        Me.Btn_DestFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_DestFolder.UseVisualStyleBackColor = True
        '
        'Btn_SourceFolder
        '
        Me.Btn_SourceFolder.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SourceFolder.Location = New System.Drawing.Point(4, 14)
        Me.Btn_SourceFolder.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Btn_SourceFolder.Name = "Btn_SourceFolder"
        Me.Btn_SourceFolder.Size = New System.Drawing.Size(132, 20)
        Me.Btn_SourceFolder.TabIndex = 20
        Me.Btn_SourceFolder.Text = "Import from ..."
        Me.Btn_SourceFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SourceFolder.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label_Lat
        '
        Me.Label_Lat.AutoSize = True
        Me.Label_Lat.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Lat.Location = New System.Drawing.Point(46, 115)
        Me.Label_Lat.Name = "Label_Lat"
        Me.Label_Lat.Size = New System.Drawing.Size(119, 14)
        Me.Label_Lat.TabIndex = 23
        Me.Label_Lat.Text = "Latitude Column:"
        Me.Label_Lat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Lon
        '
        Me.Label_Lon.AutoSize = True
        Me.Label_Lon.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Lon.Location = New System.Drawing.Point(46, 143)
        Me.Label_Lon.Name = "Label_Lon"
        Me.Label_Lon.Size = New System.Drawing.Size(126, 14)
        Me.Label_Lon.TabIndex = 24
        Me.Label_Lon.Text = "Longitude Column:"
        Me.Label_Lon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_Titles
        '
        Me.CheckBox_Titles.AutoSize = True
        Me.CheckBox_Titles.Enabled = False
        Me.CheckBox_Titles.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Titles.Location = New System.Drawing.Point(126, 84)
        Me.CheckBox_Titles.Name = "CheckBox_Titles"
        Me.CheckBox_Titles.Size = New System.Drawing.Size(166, 18)
        Me.CheckBox_Titles.TabIndex = 25
        Me.CheckBox_Titles.Text = "First line is titles"
        Me.CheckBox_Titles.UseVisualStyleBackColor = True
        '
        'ComboBox_Latitude
        '
        Me.ComboBox_Latitude.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ComboBox_Latitude.Enabled = False
        Me.ComboBox_Latitude.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_Latitude.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Latitude.FormattingEnabled = True
        Me.ComboBox_Latitude.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox_Latitude.Location = New System.Drawing.Point(192, 113)
        Me.ComboBox_Latitude.Name = "ComboBox_Latitude"
        Me.ComboBox_Latitude.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Latitude.TabIndex = 26
        '
        'Label_Thematic_Maps
        '
        Me.Label_Thematic_Maps.AutoSize = True
        Me.Label_Thematic_Maps.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Thematic_Maps.Location = New System.Drawing.Point(46, 170)
        Me.Label_Thematic_Maps.Name = "Label_Thematic_Maps"
        Me.Label_Thematic_Maps.Size = New System.Drawing.Size(147, 14)
        Me.Label_Thematic_Maps.TabIndex = 27
        Me.Label_Thematic_Maps.Text = "Thematic Map Option:"
        Me.Label_Thematic_Maps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_KML_Gen
        '
        Me.Button_KML_Gen.Enabled = False
        Me.Button_KML_Gen.Font = New System.Drawing.Font("Consolas", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_KML_Gen.Location = New System.Drawing.Point(319, 110)
        Me.Button_KML_Gen.Name = "Button_KML_Gen"
        Me.Button_KML_Gen.Size = New System.Drawing.Size(268, 81)
        Me.Button_KML_Gen.TabIndex = 30
        Me.Button_KML_Gen.Text = "Generate KML Files"
        Me.Button_KML_Gen.UseVisualStyleBackColor = True
        '
        'ComboBox_Longitude
        '
        Me.ComboBox_Longitude.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ComboBox_Longitude.Enabled = False
        Me.ComboBox_Longitude.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_Longitude.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Longitude.FormattingEnabled = True
        Me.ComboBox_Longitude.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox_Longitude.Location = New System.Drawing.Point(192, 141)
        Me.ComboBox_Longitude.Name = "ComboBox_Longitude"
        Me.ComboBox_Longitude.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Longitude.TabIndex = 31
        '
        'ComboBox_Them_Maps
        '
        Me.ComboBox_Them_Maps.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ComboBox_Them_Maps.Enabled = False
        Me.ComboBox_Them_Maps.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_Them_Maps.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Them_Maps.FormattingEnabled = True
        Me.ComboBox_Them_Maps.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox_Them_Maps.Location = New System.Drawing.Point(192, 168)
        Me.ComboBox_Them_Maps.Name = "ComboBox_Them_Maps"
        Me.ComboBox_Them_Maps.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Them_Maps.TabIndex = 32
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Enabled = False
        Me.ProgressBar1.Location = New System.Drawing.Point(319, 93)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(366, 11)
        Me.ProgressBar1.TabIndex = 33
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(619, 68)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(50, 19)
        Me.DataGridView1.TabIndex = 34
        '
        'Button_Reset
        '
        Me.Button_Reset.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Reset.Location = New System.Drawing.Point(593, 140)
        Me.Button_Reset.Name = "Button_Reset"
        Me.Button_Reset.Size = New System.Drawing.Size(94, 21)
        Me.Button_Reset.TabIndex = 35
        Me.Button_Reset.Text = "Reset"
        Me.Button_Reset.UseVisualStyleBackColor = True
        '
        'Button_Results
        '
        Me.Button_Results.Enabled = False
        Me.Button_Results.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Results.Location = New System.Drawing.Point(593, 112)
        Me.Button_Results.Name = "Button_Results"
        Me.Button_Results.Size = New System.Drawing.Size(94, 21)
        Me.Button_Results.TabIndex = 36
        Me.Button_Results.Text = "Results ..."
        Me.Button_Results.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Exit.Location = New System.Drawing.Point(593, 170)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(94, 21)
        Me.Button_Exit.TabIndex = 37
        Me.Button_Exit.Text = "Exit"
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Label_Info
        '
        Me.Label_Info.AutoSize = True
        Me.Label_Info.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info.ForeColor = System.Drawing.Color.Black
        Me.Label_Info.Location = New System.Drawing.Point(46, 202)
        Me.Label_Info.Name = "Label_Info"
        Me.Label_Info.Size = New System.Drawing.Size(35, 14)
        Me.Label_Info.TabIndex = 38
        Me.Label_Info.Text = "Info"
        Me.Label_Info.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Load
        '
        Me.Button_Load.Enabled = False
        Me.Button_Load.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Load.Location = New System.Drawing.Point(4, 81)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(116, 21)
        Me.Button_Load.TabIndex = 39
        Me.Button_Load.Text = "Load"
        Me.Button_Load.UseVisualStyleBackColor = True
        '
        'Label_Signature
        '
        Me.Label_Signature.AutoSize = True
        Me.Label_Signature.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Signature.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Signature.Location = New System.Drawing.Point(588, 226)
        Me.Label_Signature.Name = "Label_Signature"
        Me.Label_Signature.Size = New System.Drawing.Size(91, 14)
        Me.Label_Signature.TabIndex = 43
        Me.Label_Signature.TabStop = True
        Me.Label_Signature.Text = "lorrirex.com"
        Me.Label_Signature.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(510, 227)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Licensed by:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Btn_Upgrade_To_Pro
        '
        Me.Btn_Upgrade_To_Pro.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Upgrade_To_Pro.Location = New System.Drawing.Point(513, 203)
        Me.Btn_Upgrade_To_Pro.Name = "Btn_Upgrade_To_Pro"
        Me.Btn_Upgrade_To_Pro.Size = New System.Drawing.Size(174, 21)
        Me.Btn_Upgrade_To_Pro.TabIndex = 45
        Me.Btn_Upgrade_To_Pro.Text = "Upgrade to Pro ..."
        Me.Btn_Upgrade_To_Pro.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(691, 247)
        Me.Controls.Add(Me.Btn_Upgrade_To_Pro)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label_Signature)
        Me.Controls.Add(Me.ComboBox_Them_Maps)
        Me.Controls.Add(Me.Button_Load)
        Me.Controls.Add(Me.Label_Info)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Button_Results)
        Me.Controls.Add(Me.Button_Reset)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ComboBox_Longitude)
        Me.Controls.Add(Me.Button_KML_Gen)
        Me.Controls.Add(Me.Label_Thematic_Maps)
        Me.Controls.Add(Me.ComboBox_Latitude)
        Me.Controls.Add(Me.CheckBox_Titles)
        Me.Controls.Add(Me.Label_Lon)
        Me.Controls.Add(Me.Label_Lat)
        Me.Controls.Add(Me.TxtBox_DestFolder)
        Me.Controls.Add(Me.Btn_DestFolder)
        Me.Controls.Add(Me.Btn_SourceFolder)
        Me.Controls.Add(Me.TxtBox_SourceFolder)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtBox_SourceFolder As System.Windows.Forms.TextBox
    Friend WithEvents TxtBox_DestFolder As System.Windows.Forms.TextBox
    Friend WithEvents Btn_DestFolder As System.Windows.Forms.Button
    Friend WithEvents Btn_SourceFolder As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label_Lat As System.Windows.Forms.Label
    Friend WithEvents Label_Lon As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Titles As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_Latitude As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Thematic_Maps As System.Windows.Forms.Label
    Friend WithEvents Button_KML_Gen As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Longitude As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Them_Maps As System.Windows.Forms.ComboBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button_Reset As System.Windows.Forms.Button
    Friend WithEvents Button_Results As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Label_Info As System.Windows.Forms.Label
    Friend WithEvents Button_Load As System.Windows.Forms.Button
    Friend WithEvents Label_Signature As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Btn_Upgrade_To_Pro As System.Windows.Forms.Button

End Class
