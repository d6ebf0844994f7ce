<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kontak_Operation_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kontak_Operation_form))
        Me.txtWebsite = New ActControl.MyTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnPengirimBaru = New System.Windows.Forms.Button()
        Me.cboArea = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnBrowsePengirim = New System.Windows.Forms.Button()
        Me.cboPengirim = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDestinationCode = New ActControl.MyTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.txtFax = New ActControl.MyTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtKodePos = New ActControl.MyTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtNegara = New ActControl.MyTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtProvinsi = New ActControl.MyTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtKota = New ActControl.MyTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAlamat = New ActControl.MyTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtKontak = New ActControl.MyTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtEmail = New ActControl.MyTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTelepon = New ActControl.MyTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNama = New ActControl.MyTextBox()
        Me.txtId = New ActControl.MyTextBox()
        Me.chkAktivasi = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tssUpdate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssInput = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSimpan = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtWebsite
        '
        Me.txtWebsite.AllowSpace = True
        Me.txtWebsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWebsite.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtWebsite.FocusColor = System.Drawing.Color.Wheat
        Me.txtWebsite.Location = New System.Drawing.Point(89, 290)
        Me.txtWebsite.MaxLength = 1000
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(450, 20)
        Me.txtWebsite.TabIndex = 23
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(14, 294)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Website"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnPengirimBaru)
        Me.GroupBox2.Controls.Add(Me.cboArea)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.btnBrowsePengirim)
        Me.GroupBox2.Controls.Add(Me.cboPengirim)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtDestinationCode)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.btnClear)
        Me.GroupBox2.Controls.Add(Me.txtWebsite)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtFax)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtKodePos)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtNegara)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtProvinsi)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtKota)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtAlamat)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtKontak)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtEmail)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtTelepon)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtNama)
        Me.GroupBox2.Controls.Add(Me.txtId)
        Me.GroupBox2.Controls.Add(Me.chkAktivasi)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(565, 400)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'btnPengirimBaru
        '
        Me.btnPengirimBaru.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPengirimBaru.FlatAppearance.BorderSize = 0
        Me.btnPengirimBaru.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPengirimBaru.Image = CType(resources.GetObject("btnPengirimBaru.Image"), System.Drawing.Image)
        Me.btnPengirimBaru.Location = New System.Drawing.Point(379, 318)
        Me.btnPengirimBaru.Name = "btnPengirimBaru"
        Me.btnPengirimBaru.Size = New System.Drawing.Size(22, 20)
        Me.btnPengirimBaru.TabIndex = 35
        Me.btnPengirimBaru.UseVisualStyleBackColor = True
        '
        'cboArea
        '
        Me.cboArea.DropDownHeight = 150
        Me.cboArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboArea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboArea.FormattingEnabled = True
        Me.cboArea.IntegralHeight = False
        Me.cboArea.Items.AddRange(New Object() {"Domestik", "Internasional"})
        Me.cboArea.Location = New System.Drawing.Point(89, 345)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(137, 21)
        Me.cboArea.TabIndex = 28
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(14, 349)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Area *"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBrowsePengirim
        '
        Me.btnBrowsePengirim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowsePengirim.FlatAppearance.BorderSize = 0
        Me.btnBrowsePengirim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowsePengirim.Image = CType(resources.GetObject("btnBrowsePengirim.Image"), System.Drawing.Image)
        Me.btnBrowsePengirim.Location = New System.Drawing.Point(351, 318)
        Me.btnBrowsePengirim.Name = "btnBrowsePengirim"
        Me.btnBrowsePengirim.Size = New System.Drawing.Size(22, 20)
        Me.btnBrowsePengirim.TabIndex = 26
        Me.btnBrowsePengirim.UseVisualStyleBackColor = True
        '
        'cboPengirim
        '
        Me.cboPengirim.DropDownHeight = 150
        Me.cboPengirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPengirim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPengirim.FormattingEnabled = True
        Me.cboPengirim.IntegralHeight = False
        Me.cboPengirim.Location = New System.Drawing.Point(89, 318)
        Me.cboPengirim.Name = "cboPengirim"
        Me.cboPengirim.Size = New System.Drawing.Size(256, 21)
        Me.cboPengirim.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(14, 322)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Pengirim *"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDestinationCode
        '
        Me.txtDestinationCode.AllowSpace = True
        Me.txtDestinationCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDestinationCode.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtDestinationCode.FocusColor = System.Drawing.Color.Wheat
        Me.txtDestinationCode.Location = New System.Drawing.Point(89, 51)
        Me.txtDestinationCode.MaxLength = 100
        Me.txtDestinationCode.Name = "txtDestinationCode"
        Me.txtDestinationCode.Size = New System.Drawing.Size(165, 20)
        Me.txtDestinationCode.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Dest. Code"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClear
        '
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.FlatAppearance.BorderSize = 0
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(182, 24)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(24, 23)
        Me.btnClear.TabIndex = 32
        Me.btnClear.TabStop = False
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'txtFax
        '
        Me.txtFax.AllowSpace = True
        Me.txtFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFax.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtFax.FocusColor = System.Drawing.Color.Wheat
        Me.txtFax.Location = New System.Drawing.Point(89, 238)
        Me.txtFax.MaxLength = 100
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(450, 20)
        Me.txtFax.TabIndex = 19
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(14, 242)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Fax"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKodePos
        '
        Me.txtKodePos.AllowSpace = True
        Me.txtKodePos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKodePos.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Lower
        Me.txtKodePos.FocusColor = System.Drawing.Color.Wheat
        Me.txtKodePos.Location = New System.Drawing.Point(353, 186)
        Me.txtKodePos.MaxLength = 20
        Me.txtKodePos.Name = "txtKodePos"
        Me.txtKodePos.Size = New System.Drawing.Size(186, 20)
        Me.txtKodePos.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(281, 190)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Kode Pos"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNegara
        '
        Me.txtNegara.AllowSpace = True
        Me.txtNegara.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtNegara.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtNegara.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNegara.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Lower
        Me.txtNegara.FocusColor = System.Drawing.Color.Wheat
        Me.txtNegara.Location = New System.Drawing.Point(89, 186)
        Me.txtNegara.MaxLength = 100
        Me.txtNegara.Name = "txtNegara"
        Me.txtNegara.Size = New System.Drawing.Size(186, 20)
        Me.txtNegara.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(14, 190)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Negara"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProvinsi
        '
        Me.txtProvinsi.AllowSpace = True
        Me.txtProvinsi.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtProvinsi.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtProvinsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProvinsi.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Lower
        Me.txtProvinsi.FocusColor = System.Drawing.Color.Wheat
        Me.txtProvinsi.Location = New System.Drawing.Point(353, 160)
        Me.txtProvinsi.MaxLength = 100
        Me.txtProvinsi.Name = "txtProvinsi"
        Me.txtProvinsi.Size = New System.Drawing.Size(186, 20)
        Me.txtProvinsi.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(281, 164)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Provinsi"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKota
        '
        Me.txtKota.AllowSpace = True
        Me.txtKota.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtKota.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtKota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKota.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Lower
        Me.txtKota.FocusColor = System.Drawing.Color.Wheat
        Me.txtKota.Location = New System.Drawing.Point(89, 160)
        Me.txtKota.MaxLength = 100
        Me.txtKota.Name = "txtKota"
        Me.txtKota.Size = New System.Drawing.Size(186, 20)
        Me.txtKota.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(14, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Kota"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAlamat
        '
        Me.txtAlamat.AllowSpace = True
        Me.txtAlamat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAlamat.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Lower
        Me.txtAlamat.FocusColor = System.Drawing.Color.Wheat
        Me.txtAlamat.Location = New System.Drawing.Point(89, 134)
        Me.txtAlamat.MaxLength = 100
        Me.txtAlamat.Name = "txtAlamat"
        Me.txtAlamat.Size = New System.Drawing.Size(450, 20)
        Me.txtAlamat.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(14, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Alamat"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKontak
        '
        Me.txtKontak.AllowSpace = True
        Me.txtKontak.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKontak.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Lower
        Me.txtKontak.FocusColor = System.Drawing.Color.Wheat
        Me.txtKontak.Location = New System.Drawing.Point(89, 103)
        Me.txtKontak.MaxLength = 100
        Me.txtKontak.Name = "txtKontak"
        Me.txtKontak.Size = New System.Drawing.Size(256, 20)
        Me.txtKontak.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(14, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Kontak"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.txtEmail.AllowSpace = True
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtEmail.FocusColor = System.Drawing.Color.Wheat
        Me.txtEmail.Location = New System.Drawing.Point(89, 264)
        Me.txtEmail.MaxLength = 1000
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(450, 20)
        Me.txtEmail.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(14, 268)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "e-Mail"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTelepon
        '
        Me.txtTelepon.AllowSpace = True
        Me.txtTelepon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelepon.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtTelepon.FocusColor = System.Drawing.Color.Wheat
        Me.txtTelepon.Location = New System.Drawing.Point(89, 212)
        Me.txtTelepon.MaxLength = 100
        Me.txtTelepon.Name = "txtTelepon"
        Me.txtTelepon.Size = New System.Drawing.Size(450, 20)
        Me.txtTelepon.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Telepon"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNama
        '
        Me.txtNama.AllowSpace = True
        Me.txtNama.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNama.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Lower
        Me.txtNama.FocusColor = System.Drawing.Color.Wheat
        Me.txtNama.Location = New System.Drawing.Point(89, 77)
        Me.txtNama.MaxLength = 100
        Me.txtNama.Name = "txtNama"
        Me.txtNama.Size = New System.Drawing.Size(450, 20)
        Me.txtNama.TabIndex = 3
        '
        'txtId
        '
        Me.txtId.AllowSpace = True
        Me.txtId.BackColor = System.Drawing.Color.Gainsboro
        Me.txtId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtId.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtId.FocusColor = System.Drawing.Color.Wheat
        Me.txtId.Location = New System.Drawing.Point(89, 25)
        Me.txtId.MaxLength = 20
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(89, 20)
        Me.txtId.TabIndex = 31
        '
        'chkAktivasi
        '
        Me.chkAktivasi.AutoSize = True
        Me.chkAktivasi.Checked = True
        Me.chkAktivasi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAktivasi.Location = New System.Drawing.Point(89, 372)
        Me.chkAktivasi.Name = "chkAktivasi"
        Me.chkAktivasi.Size = New System.Drawing.Size(63, 17)
        Me.chkAktivasi.TabIndex = 29
        Me.chkAktivasi.Text = "Aktivasi"
        Me.chkAktivasi.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nama *"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Kode"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssUpdate
        '
        Me.tssUpdate.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssUpdate.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tssUpdate.Name = "tssUpdate"
        Me.tssUpdate.Size = New System.Drawing.Size(287, 19)
        Me.tssUpdate.Spring = True
        Me.tssUpdate.Text = "Update : ..."
        '
        'tssInput
        '
        Me.tssInput.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssInput.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tssInput.Name = "tssInput"
        Me.tssInput.Size = New System.Drawing.Size(287, 19)
        Me.tssInput.Spring = True
        Me.tssInput.Text = "Input : ..."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInput, Me.tssUpdate})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 457)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(589, 24)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(118, 418)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 30)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSimpan
        '
        Me.btnSimpan.Image = CType(resources.GetObject("btnSimpan.Image"), System.Drawing.Image)
        Me.btnSimpan.Location = New System.Drawing.Point(12, 418)
        Me.btnSimpan.Name = "btnSimpan"
        Me.btnSimpan.Size = New System.Drawing.Size(100, 30)
        Me.btnSimpan.TabIndex = 1
        Me.btnSimpan.Text = "&Save"
        Me.btnSimpan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSimpan.UseVisualStyleBackColor = True
        '
        'Kontak_Operation_form
        '
        Me.AcceptButton = Me.btnSimpan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(589, 481)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSimpan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Kontak_Operation_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kontak"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtWebsite As ActControl.MyTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFax As ActControl.MyTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtKodePos As ActControl.MyTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtNegara As ActControl.MyTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtProvinsi As ActControl.MyTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtKota As ActControl.MyTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAlamat As ActControl.MyTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtKontak As ActControl.MyTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As ActControl.MyTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTelepon As ActControl.MyTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNama As ActControl.MyTextBox
    Friend WithEvents txtId As ActControl.MyTextBox
    Friend WithEvents chkAktivasi As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tssUpdate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssInput As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSimpan As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtDestinationCode As ActControl.MyTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboArea As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnBrowsePengirim As System.Windows.Forms.Button
    Friend WithEvents cboPengirim As System.Windows.Forms.ComboBox
    Friend WithEvents btnPengirimBaru As System.Windows.Forms.Button
End Class
