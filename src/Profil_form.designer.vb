<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Profil_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Profil_form))
        Me.txtNPPKP = New System.Windows.Forms.MaskedTextBox()
        Me.txtNPWP = New System.Windows.Forms.MaskedTextBox()
        Me.dtpTglPKP = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtContactPerson = New ActControl.MyTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCompanyId = New ActControl.MyTextBox()
        Me.txtCompanyCountry = New ActControl.MyTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCompanyProvince = New ActControl.MyTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCompanyCity = New ActControl.MyTextBox()
        Me.txtCompanyWebsite = New ActControl.MyTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCompanyEmail = New ActControl.MyTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCompanyFax = New ActControl.MyTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCompanyPhone = New ActControl.MyTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCompanyPostalCode = New ActControl.MyTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCompanyAddress = New ActControl.MyTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCompanyName = New ActControl.MyTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSimpan = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNPPKP
        '
        Me.txtNPPKP.Location = New System.Drawing.Point(95, 312)
        Me.txtNPPKP.Mask = "00.000.000.0-000.000"
        Me.txtNPPKP.Name = "txtNPPKP"
        Me.txtNPPKP.Size = New System.Drawing.Size(319, 20)
        Me.txtNPPKP.TabIndex = 26
        '
        'txtNPWP
        '
        Me.txtNPWP.Location = New System.Drawing.Point(95, 286)
        Me.txtNPWP.Mask = "00.000.000.0-000.000"
        Me.txtNPWP.Name = "txtNPWP"
        Me.txtNPWP.Size = New System.Drawing.Size(319, 20)
        Me.txtNPWP.TabIndex = 24
        '
        'dtpTglPKP
        '
        Me.dtpTglPKP.CustomFormat = "dd/MM/yyyy"
        Me.dtpTglPKP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTglPKP.Location = New System.Drawing.Point(95, 338)
        Me.dtpTglPKP.Name = "dtpTglPKP"
        Me.dtpTglPKP.Size = New System.Drawing.Size(126, 20)
        Me.dtpTglPKP.TabIndex = 28
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(38, 342)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Tgl. PKP"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(44, 316)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "NPPKP"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(47, 290)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "NPWP"
        '
        'txtContactPerson
        '
        Me.txtContactPerson.AllowSpace = True
        Me.txtContactPerson.BackColor = System.Drawing.Color.White
        Me.txtContactPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContactPerson.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtContactPerson.FocusColor = System.Drawing.Color.Wheat
        Me.txtContactPerson.Location = New System.Drawing.Point(95, 48)
        Me.txtContactPerson.MaxLength = 100
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Size = New System.Drawing.Size(199, 20)
        Me.txtContactPerson.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Contact Person"
        '
        'txtCompanyId
        '
        Me.txtCompanyId.AllowSpace = True
        Me.txtCompanyId.BackColor = System.Drawing.Color.Gainsboro
        Me.txtCompanyId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyId.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtCompanyId.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyId.Location = New System.Drawing.Point(95, 22)
        Me.txtCompanyId.MaxLength = 100
        Me.txtCompanyId.Name = "txtCompanyId"
        Me.txtCompanyId.ReadOnly = True
        Me.txtCompanyId.Size = New System.Drawing.Size(63, 20)
        Me.txtCompanyId.TabIndex = 1
        '
        'txtCompanyCountry
        '
        Me.txtCompanyCountry.AllowSpace = True
        Me.txtCompanyCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtCompanyCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtCompanyCountry.BackColor = System.Drawing.Color.White
        Me.txtCompanyCountry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyCountry.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtCompanyCountry.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyCountry.Location = New System.Drawing.Point(95, 156)
        Me.txtCompanyCountry.MaxLength = 100
        Me.txtCompanyCountry.Name = "txtCompanyCountry"
        Me.txtCompanyCountry.Size = New System.Drawing.Size(126, 20)
        Me.txtCompanyCountry.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(44, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 13)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Country"
        '
        'txtCompanyProvince
        '
        Me.txtCompanyProvince.AllowSpace = True
        Me.txtCompanyProvince.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtCompanyProvince.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtCompanyProvince.BackColor = System.Drawing.Color.White
        Me.txtCompanyProvince.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyProvince.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtCompanyProvince.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyProvince.Location = New System.Drawing.Point(288, 130)
        Me.txtCompanyProvince.MaxLength = 100
        Me.txtCompanyProvince.Name = "txtCompanyProvince"
        Me.txtCompanyProvince.Size = New System.Drawing.Size(126, 20)
        Me.txtCompanyProvince.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(233, 134)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Province"
        '
        'txtCompanyCity
        '
        Me.txtCompanyCity.AllowSpace = True
        Me.txtCompanyCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtCompanyCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtCompanyCity.BackColor = System.Drawing.Color.White
        Me.txtCompanyCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyCity.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtCompanyCity.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyCity.Location = New System.Drawing.Point(95, 130)
        Me.txtCompanyCity.MaxLength = 100
        Me.txtCompanyCity.Name = "txtCompanyCity"
        Me.txtCompanyCity.Size = New System.Drawing.Size(126, 20)
        Me.txtCompanyCity.TabIndex = 8
        '
        'txtCompanyWebsite
        '
        Me.txtCompanyWebsite.AllowSpace = True
        Me.txtCompanyWebsite.BackColor = System.Drawing.Color.White
        Me.txtCompanyWebsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyWebsite.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtCompanyWebsite.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyWebsite.Location = New System.Drawing.Point(95, 260)
        Me.txtCompanyWebsite.MaxLength = 1000
        Me.txtCompanyWebsite.Name = "txtCompanyWebsite"
        Me.txtCompanyWebsite.Size = New System.Drawing.Size(319, 20)
        Me.txtCompanyWebsite.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(41, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Website"
        '
        'txtCompanyEmail
        '
        Me.txtCompanyEmail.AllowSpace = True
        Me.txtCompanyEmail.BackColor = System.Drawing.Color.White
        Me.txtCompanyEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyEmail.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtCompanyEmail.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyEmail.Location = New System.Drawing.Point(95, 234)
        Me.txtCompanyEmail.MaxLength = 1000
        Me.txtCompanyEmail.Name = "txtCompanyEmail"
        Me.txtCompanyEmail.Size = New System.Drawing.Size(319, 20)
        Me.txtCompanyEmail.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(52, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "e-Mail"
        '
        'txtCompanyFax
        '
        Me.txtCompanyFax.AllowSpace = True
        Me.txtCompanyFax.BackColor = System.Drawing.Color.White
        Me.txtCompanyFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyFax.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtCompanyFax.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyFax.Location = New System.Drawing.Point(95, 208)
        Me.txtCompanyFax.MaxLength = 100
        Me.txtCompanyFax.Name = "txtCompanyFax"
        Me.txtCompanyFax.Size = New System.Drawing.Size(319, 20)
        Me.txtCompanyFax.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(63, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Fax"
        '
        'txtCompanyPhone
        '
        Me.txtCompanyPhone.AllowSpace = True
        Me.txtCompanyPhone.BackColor = System.Drawing.Color.White
        Me.txtCompanyPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyPhone.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtCompanyPhone.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyPhone.Location = New System.Drawing.Point(95, 182)
        Me.txtCompanyPhone.MaxLength = 100
        Me.txtCompanyPhone.Name = "txtCompanyPhone"
        Me.txtCompanyPhone.Size = New System.Drawing.Size(319, 20)
        Me.txtCompanyPhone.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(49, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Phone"
        '
        'txtCompanyPostalCode
        '
        Me.txtCompanyPostalCode.AllowSpace = True
        Me.txtCompanyPostalCode.BackColor = System.Drawing.Color.White
        Me.txtCompanyPostalCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyPostalCode.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtCompanyPostalCode.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyPostalCode.Location = New System.Drawing.Point(300, 156)
        Me.txtCompanyPostalCode.MaxLength = 20
        Me.txtCompanyPostalCode.Name = "txtCompanyPostalCode"
        Me.txtCompanyPostalCode.Size = New System.Drawing.Size(114, 20)
        Me.txtCompanyPostalCode.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(230, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Postal Code"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(63, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "City"
        '
        'txtCompanyAddress
        '
        Me.txtCompanyAddress.AllowSpace = True
        Me.txtCompanyAddress.BackColor = System.Drawing.Color.White
        Me.txtCompanyAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyAddress.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtCompanyAddress.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyAddress.Location = New System.Drawing.Point(95, 74)
        Me.txtCompanyAddress.MaxLength = 100
        Me.txtCompanyAddress.Multiline = True
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Size = New System.Drawing.Size(319, 50)
        Me.txtCompanyAddress.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Address"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.AllowSpace = True
        Me.txtCompanyName.BackColor = System.Drawing.Color.White
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyName.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtCompanyName.FocusColor = System.Drawing.Color.Wheat
        Me.txtCompanyName.Location = New System.Drawing.Point(164, 22)
        Me.txtCompanyName.MaxLength = 100
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(250, 20)
        Me.txtCompanyName.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(36, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Company"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(118, 394)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 30)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(267, 19)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "Input : ..."
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(267, 19)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "Update : ..."
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel5.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(267, 19)
        Me.ToolStripStatusLabel5.Spring = True
        Me.ToolStripStatusLabel5.Text = "Input : ..."
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel6.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(267, 19)
        Me.ToolStripStatusLabel6.Spring = True
        Me.ToolStripStatusLabel6.Text = "Update : ..."
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Branch Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 102
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Branch Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 340
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(499, 391)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(159, 31)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.picLogo)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.btnPreview)
        Me.GroupBox1.Controls.Add(Me.txtNPPKP)
        Me.GroupBox1.Controls.Add(Me.txtCompanyId)
        Me.GroupBox1.Controls.Add(Me.txtNPWP)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.dtpTglPKP)
        Me.GroupBox1.Controls.Add(Me.txtCompanyName)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtCompanyAddress)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtContactPerson)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtCompanyPostalCode)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtCompanyCountry)
        Me.GroupBox1.Controls.Add(Me.txtCompanyPhone)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtCompanyProvince)
        Me.GroupBox1.Controls.Add(Me.txtCompanyFax)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtCompanyCity)
        Me.GroupBox1.Controls.Add(Me.txtCompanyEmail)
        Me.GroupBox1.Controls.Add(Me.txtCompanyWebsite)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(646, 373)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnSimpan
        '
        Me.btnSimpan.Image = CType(resources.GetObject("btnSimpan.Image"), System.Drawing.Image)
        Me.btnSimpan.Location = New System.Drawing.Point(12, 394)
        Me.btnSimpan.Name = "btnSimpan"
        Me.btnSimpan.Size = New System.Drawing.Size(100, 30)
        Me.btnSimpan.TabIndex = 1
        Me.btnSimpan.Text = "&Save"
        Me.btnSimpan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSimpan.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(427, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "Logo :"
        '
        'picLogo
        '
        Me.picLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo.Location = New System.Drawing.Point(430, 36)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(196, 192)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 57
        Me.picLogo.TabStop = False
        '
        'btnSearch
        '
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(430, 234)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(25, 25)
        Me.btnSearch.TabIndex = 55
        Me.btnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPreview.Image = CType(resources.GetObject("btnPreview.Image"), System.Drawing.Image)
        Me.btnPreview.Location = New System.Drawing.Point(458, 234)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(25, 25)
        Me.btnPreview.TabIndex = 56
        Me.btnPreview.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'Profil_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(673, 436)
        Me.Controls.Add(Me.btnSimpan)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Profil_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profil Perusahaan"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtCompanyCountry As ActControl.MyTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyProvince As ActControl.MyTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyCity As ActControl.MyTextBox
    Friend WithEvents txtCompanyWebsite As ActControl.MyTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyEmail As ActControl.MyTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyFax As ActControl.MyTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyPhone As ActControl.MyTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyPostalCode As ActControl.MyTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyAddress As ActControl.MyTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As ActControl.MyTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtCompanyId As ActControl.MyTextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtContactPerson As ActControl.MyTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtpTglPKP As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtNPPKP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtNPWP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSimpan As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
End Class
