<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PengirimanBarang_Operation_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PengirimanBarang_Operation_form))
        Me.btnSimpan = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dtpTglTransaksi = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnRefreshNomor = New System.Windows.Forms.Button()
        Me.txtNomor = New ActControl.MyTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCatatan = New ActControl.MyTextBox()
        Me.btnTambahTujuanKirim = New System.Windows.Forms.Button()
        Me.btnBrowseTujuanKirim = New System.Windows.Forms.Button()
        Me.cboTujuanKirim = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cboTipeLayanan = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnBrowseEkspedisi = New System.Windows.Forms.Button()
        Me.txtNoResi = New ActControl.MyTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboEkspedisi = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.optKredit = New System.Windows.Forms.RadioButton()
        Me.optTunai = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.optDokumen = New System.Windows.Forms.RadioButton()
        Me.optPaket = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDetailBarang = New ActControl.MyTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtBerat = New System.Windows.Forms.NumericUpDown()
        Me.txtJumlah = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssInput = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssUpdate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnTambahPengirim = New System.Windows.Forms.Button()
        Me.btnBrowsePengirim = New System.Windows.Forms.Button()
        Me.cboPengirim = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtEmail = New ActControl.MyTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTelepon = New ActControl.MyTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtKontak = New ActControl.MyTextBox()
        Me.txtAlamat = New ActControl.MyTextBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txtBerat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJumlah, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSimpan
        '
        Me.btnSimpan.Image = CType(resources.GetObject("btnSimpan.Image"), System.Drawing.Image)
        Me.btnSimpan.Location = New System.Drawing.Point(12, 360)
        Me.btnSimpan.Name = "btnSimpan"
        Me.btnSimpan.Size = New System.Drawing.Size(100, 33)
        Me.btnSimpan.TabIndex = 6
        Me.btnSimpan.Text = "&Simpan"
        Me.btnSimpan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSimpan.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(118, 360)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 33)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "&Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dtpTglTransaksi)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.btnRefreshNomor)
        Me.GroupBox2.Controls.Add(Me.txtNomor)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(417, 81)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'dtpTglTransaksi
        '
        Me.dtpTglTransaksi.CustomFormat = "dd/MM/yyyy"
        Me.dtpTglTransaksi.Enabled = False
        Me.dtpTglTransaksi.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTglTransaksi.Location = New System.Drawing.Point(103, 47)
        Me.dtpTglTransaksi.Name = "dtpTglTransaksi"
        Me.dtpTglTransaksi.Size = New System.Drawing.Size(127, 20)
        Me.dtpTglTransaksi.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Tanggal"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRefreshNomor
        '
        Me.btnRefreshNomor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshNomor.FlatAppearance.BorderSize = 0
        Me.btnRefreshNomor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshNomor.Image = CType(resources.GetObject("btnRefreshNomor.Image"), System.Drawing.Image)
        Me.btnRefreshNomor.Location = New System.Drawing.Point(278, 20)
        Me.btnRefreshNomor.Name = "btnRefreshNomor"
        Me.btnRefreshNomor.Size = New System.Drawing.Size(24, 23)
        Me.btnRefreshNomor.TabIndex = 2
        Me.btnRefreshNomor.TabStop = False
        Me.btnRefreshNomor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefreshNomor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRefreshNomor.UseVisualStyleBackColor = True
        '
        'txtNomor
        '
        Me.txtNomor.AllowSpace = True
        Me.txtNomor.BackColor = System.Drawing.Color.Gainsboro
        Me.txtNomor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomor.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Upper
        Me.txtNomor.FocusColor = System.Drawing.Color.Wheat
        Me.txtNomor.Location = New System.Drawing.Point(103, 21)
        Me.txtNomor.MaxLength = 20
        Me.txtNomor.Name = "txtNomor"
        Me.txtNomor.ReadOnly = True
        Me.txtNomor.Size = New System.Drawing.Size(169, 20)
        Me.txtNomor.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "No. Transaksi"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(432, 304)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Catatan :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCatatan
        '
        Me.txtCatatan.AllowSpace = True
        Me.txtCatatan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCatatan.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtCatatan.FocusColor = System.Drawing.Color.Wheat
        Me.txtCatatan.Location = New System.Drawing.Point(435, 320)
        Me.txtCatatan.MaxLength = 200
        Me.txtCatatan.Multiline = True
        Me.txtCatatan.Name = "txtCatatan"
        Me.txtCatatan.Size = New System.Drawing.Size(343, 34)
        Me.txtCatatan.TabIndex = 4
        '
        'btnTambahTujuanKirim
        '
        Me.btnTambahTujuanKirim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTambahTujuanKirim.FlatAppearance.BorderSize = 0
        Me.btnTambahTujuanKirim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTambahTujuanKirim.Image = CType(resources.GetObject("btnTambahTujuanKirim.Image"), System.Drawing.Image)
        Me.btnTambahTujuanKirim.Location = New System.Drawing.Point(368, 60)
        Me.btnTambahTujuanKirim.Name = "btnTambahTujuanKirim"
        Me.btnTambahTujuanKirim.Size = New System.Drawing.Size(22, 20)
        Me.btnTambahTujuanKirim.TabIndex = 5
        Me.btnTambahTujuanKirim.UseVisualStyleBackColor = True
        '
        'btnBrowseTujuanKirim
        '
        Me.btnBrowseTujuanKirim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowseTujuanKirim.FlatAppearance.BorderSize = 0
        Me.btnBrowseTujuanKirim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseTujuanKirim.Image = CType(resources.GetObject("btnBrowseTujuanKirim.Image"), System.Drawing.Image)
        Me.btnBrowseTujuanKirim.Location = New System.Drawing.Point(342, 60)
        Me.btnBrowseTujuanKirim.Name = "btnBrowseTujuanKirim"
        Me.btnBrowseTujuanKirim.Size = New System.Drawing.Size(22, 20)
        Me.btnBrowseTujuanKirim.TabIndex = 4
        Me.btnBrowseTujuanKirim.UseVisualStyleBackColor = True
        '
        'cboTujuanKirim
        '
        Me.cboTujuanKirim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cboTujuanKirim.DropDownHeight = 150
        Me.cboTujuanKirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTujuanKirim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboTujuanKirim.FormattingEnabled = True
        Me.cboTujuanKirim.IntegralHeight = False
        Me.cboTujuanKirim.Items.AddRange(New Object() {"Domestik", "Internasional"})
        Me.cboTujuanKirim.Location = New System.Drawing.Point(103, 60)
        Me.cboTujuanKirim.Name = "cboTujuanKirim"
        Me.cboTujuanKirim.Size = New System.Drawing.Size(233, 21)
        Me.cboTujuanKirim.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(11, 64)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Tujuan Kirim *"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTipeLayanan
        '
        Me.cboTipeLayanan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cboTipeLayanan.DropDownHeight = 150
        Me.cboTipeLayanan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipeLayanan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboTipeLayanan.FormattingEnabled = True
        Me.cboTipeLayanan.IntegralHeight = False
        Me.cboTipeLayanan.Items.AddRange(New Object() {"Domestik", "Internasional"})
        Me.cboTipeLayanan.Location = New System.Drawing.Point(103, 23)
        Me.cboTipeLayanan.Name = "cboTipeLayanan"
        Me.cboTipeLayanan.Size = New System.Drawing.Size(233, 21)
        Me.cboTipeLayanan.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(11, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Tipe Layanan *"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBrowseEkspedisi
        '
        Me.btnBrowseEkspedisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowseEkspedisi.FlatAppearance.BorderSize = 0
        Me.btnBrowseEkspedisi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseEkspedisi.Image = CType(resources.GetObject("btnBrowseEkspedisi.Image"), System.Drawing.Image)
        Me.btnBrowseEkspedisi.Location = New System.Drawing.Point(298, 21)
        Me.btnBrowseEkspedisi.Name = "btnBrowseEkspedisi"
        Me.btnBrowseEkspedisi.Size = New System.Drawing.Size(22, 20)
        Me.btnBrowseEkspedisi.TabIndex = 2
        Me.btnBrowseEkspedisi.UseVisualStyleBackColor = True
        '
        'txtNoResi
        '
        Me.txtNoResi.AllowSpace = True
        Me.txtNoResi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNoResi.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtNoResi.FocusColor = System.Drawing.Color.Wheat
        Me.txtNoResi.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoResi.Location = New System.Drawing.Point(87, 48)
        Me.txtNoResi.MaxLength = 100
        Me.txtNoResi.Name = "txtNoResi"
        Me.txtNoResi.Size = New System.Drawing.Size(233, 29)
        Me.txtNoResi.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(9, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(73, 13)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "No. Resi *"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboEkspedisi
        '
        Me.cboEkspedisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cboEkspedisi.DropDownHeight = 150
        Me.cboEkspedisi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEkspedisi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboEkspedisi.FormattingEnabled = True
        Me.cboEkspedisi.IntegralHeight = False
        Me.cboEkspedisi.Items.AddRange(New Object() {"DHL", "Toll Global Express", "Sekai Pasific Indonesia", "TNT", "Pandu Logistic", "Antaran Sukses Express", "Guna Dharma Express", "Royal Express Indonesia", "TAS Express"})
        Me.cboEkspedisi.Location = New System.Drawing.Point(87, 21)
        Me.cboEkspedisi.Name = "cboEkspedisi"
        Me.cboEkspedisi.Size = New System.Drawing.Size(205, 21)
        Me.cboEkspedisi.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Ekspedisi *"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'optKredit
        '
        Me.optKredit.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKredit.Checked = True
        Me.optKredit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optKredit.Location = New System.Drawing.Point(87, 83)
        Me.optKredit.Name = "optKredit"
        Me.optKredit.Size = New System.Drawing.Size(63, 23)
        Me.optKredit.TabIndex = 6
        Me.optKredit.TabStop = True
        Me.optKredit.Text = "Kredit"
        Me.optKredit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKredit.UseVisualStyleBackColor = True
        '
        'optTunai
        '
        Me.optTunai.Appearance = System.Windows.Forms.Appearance.Button
        Me.optTunai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optTunai.Location = New System.Drawing.Point(156, 83)
        Me.optTunai.Name = "optTunai"
        Me.optTunai.Size = New System.Drawing.Size(63, 23)
        Me.optTunai.TabIndex = 7
        Me.optTunai.Text = "Tunai"
        Me.optTunai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optTunai.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.optDokumen)
        Me.GroupBox3.Controls.Add(Me.optPaket)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtDetailBarang)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txtBerat)
        Me.GroupBox3.Controls.Add(Me.txtJumlah)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(434, 136)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(344, 160)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Barang :"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(9, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Jenis Barang *"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'optDokumen
        '
        Me.optDokumen.Appearance = System.Windows.Forms.Appearance.Button
        Me.optDokumen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optDokumen.Location = New System.Drawing.Point(158, 19)
        Me.optDokumen.Name = "optDokumen"
        Me.optDokumen.Size = New System.Drawing.Size(63, 23)
        Me.optDokumen.TabIndex = 2
        Me.optDokumen.Text = "Dokumen"
        Me.optDokumen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optDokumen.UseVisualStyleBackColor = True
        '
        'optPaket
        '
        Me.optPaket.Appearance = System.Windows.Forms.Appearance.Button
        Me.optPaket.Checked = True
        Me.optPaket.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optPaket.Location = New System.Drawing.Point(89, 19)
        Me.optPaket.Name = "optPaket"
        Me.optPaket.Size = New System.Drawing.Size(63, 23)
        Me.optPaket.TabIndex = 1
        Me.optPaket.TabStop = True
        Me.optPaket.Text = "Paket"
        Me.optPaket.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optPaket.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(220, 126)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "KG"
        '
        'txtDetailBarang
        '
        Me.txtDetailBarang.AllowSpace = True
        Me.txtDetailBarang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDetailBarang.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtDetailBarang.FocusColor = System.Drawing.Color.Wheat
        Me.txtDetailBarang.Location = New System.Drawing.Point(89, 46)
        Me.txtDetailBarang.MaxLength = 200
        Me.txtDetailBarang.Multiline = True
        Me.txtDetailBarang.Name = "txtDetailBarang"
        Me.txtDetailBarang.Size = New System.Drawing.Size(232, 40)
        Me.txtDetailBarang.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(9, 126)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Berat *"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(9, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Detail Barang *"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBerat
        '
        Me.txtBerat.DecimalPlaces = 4
        Me.txtBerat.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBerat.Location = New System.Drawing.Point(89, 118)
        Me.txtBerat.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.txtBerat.Name = "txtBerat"
        Me.txtBerat.Size = New System.Drawing.Size(125, 29)
        Me.txtBerat.TabIndex = 8
        Me.txtBerat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJumlah
        '
        Me.txtJumlah.Location = New System.Drawing.Point(89, 92)
        Me.txtJumlah.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.txtJumlah.Name = "txtJumlah"
        Me.txtJumlah.Size = New System.Drawing.Size(125, 20)
        Me.txtJumlah.TabIndex = 6
        Me.txtJumlah.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJumlah.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(9, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Jumlah *"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInput, Me.tssUpdate})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 398)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(790, 26)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssInput
        '
        Me.tssInput.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssInput.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tssInput.Name = "tssInput"
        Me.tssInput.Size = New System.Drawing.Size(387, 21)
        Me.tssInput.Spring = True
        Me.tssInput.Text = "Input : ..."
        '
        'tssUpdate
        '
        Me.tssUpdate.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssUpdate.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tssUpdate.Name = "tssUpdate"
        Me.tssUpdate.Size = New System.Drawing.Size(387, 21)
        Me.tssUpdate.Spring = True
        Me.tssUpdate.Text = "Update : ..."
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.btnBrowseEkspedisi)
        Me.GroupBox5.Controls.Add(Me.txtNoResi)
        Me.GroupBox5.Controls.Add(Me.optKredit)
        Me.GroupBox5.Controls.Add(Me.optTunai)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.cboEkspedisi)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Location = New System.Drawing.Point(435, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(344, 118)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ekspedisi :"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(9, 88)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 13)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Cara Bayar"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTambahPengirim
        '
        Me.btnTambahPengirim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTambahPengirim.FlatAppearance.BorderSize = 0
        Me.btnTambahPengirim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTambahPengirim.Image = CType(resources.GetObject("btnTambahPengirim.Image"), System.Drawing.Image)
        Me.btnTambahPengirim.Location = New System.Drawing.Point(368, 213)
        Me.btnTambahPengirim.Name = "btnTambahPengirim"
        Me.btnTambahPengirim.Size = New System.Drawing.Size(22, 20)
        Me.btnTambahPengirim.TabIndex = 17
        Me.btnTambahPengirim.UseVisualStyleBackColor = True
        '
        'btnBrowsePengirim
        '
        Me.btnBrowsePengirim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowsePengirim.FlatAppearance.BorderSize = 0
        Me.btnBrowsePengirim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowsePengirim.Image = CType(resources.GetObject("btnBrowsePengirim.Image"), System.Drawing.Image)
        Me.btnBrowsePengirim.Location = New System.Drawing.Point(342, 213)
        Me.btnBrowsePengirim.Name = "btnBrowsePengirim"
        Me.btnBrowsePengirim.Size = New System.Drawing.Size(22, 20)
        Me.btnBrowsePengirim.TabIndex = 16
        Me.btnBrowsePengirim.UseVisualStyleBackColor = True
        '
        'cboPengirim
        '
        Me.cboPengirim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cboPengirim.DropDownHeight = 150
        Me.cboPengirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPengirim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPengirim.FormattingEnabled = True
        Me.cboPengirim.IntegralHeight = False
        Me.cboPengirim.Items.AddRange(New Object() {"Domestik", "Internasional"})
        Me.cboPengirim.Location = New System.Drawing.Point(103, 213)
        Me.cboPengirim.Name = "cboPengirim"
        Me.cboPengirim.Size = New System.Drawing.Size(233, 21)
        Me.cboPengirim.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 217)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Pengirim *"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtTelepon)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtKontak)
        Me.GroupBox1.Controls.Add(Me.cboPengirim)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtAlamat)
        Me.GroupBox1.Controls.Add(Me.btnBrowsePengirim)
        Me.GroupBox1.Controls.Add(Me.cboTipeLayanan)
        Me.GroupBox1.Controls.Add(Me.btnTambahPengirim)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.cboTujuanKirim)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.btnBrowseTujuanKirim)
        Me.GroupBox1.Controls.Add(Me.btnTambahTujuanKirim)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(417, 254)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Penerima :"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(11, 180)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "e-Mail"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.txtEmail.AllowSpace = True
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtEmail.FocusColor = System.Drawing.Color.Wheat
        Me.txtEmail.Location = New System.Drawing.Point(103, 176)
        Me.txtEmail.MaxLength = 1000
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(287, 20)
        Me.txtEmail.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(11, 154)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Telepon"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTelepon
        '
        Me.txtTelepon.AllowSpace = True
        Me.txtTelepon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelepon.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtTelepon.FocusColor = System.Drawing.Color.Wheat
        Me.txtTelepon.Location = New System.Drawing.Point(103, 150)
        Me.txtTelepon.MaxLength = 100
        Me.txtTelepon.Name = "txtTelepon"
        Me.txtTelepon.Size = New System.Drawing.Size(287, 20)
        Me.txtTelepon.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(11, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Alamat"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(11, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Kontak Penerima"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKontak
        '
        Me.txtKontak.AllowSpace = True
        Me.txtKontak.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKontak.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtKontak.FocusColor = System.Drawing.Color.Wheat
        Me.txtKontak.Location = New System.Drawing.Point(103, 124)
        Me.txtKontak.MaxLength = 100
        Me.txtKontak.Name = "txtKontak"
        Me.txtKontak.Size = New System.Drawing.Size(287, 20)
        Me.txtKontak.TabIndex = 9
        '
        'txtAlamat
        '
        Me.txtAlamat.AllowSpace = True
        Me.txtAlamat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAlamat.CharacterCasing = ActControl.MyTextBox.eCharacterCasing.Normal
        Me.txtAlamat.FocusColor = System.Drawing.Color.Wheat
        Me.txtAlamat.Location = New System.Drawing.Point(103, 86)
        Me.txtAlamat.MaxLength = 200
        Me.txtAlamat.Multiline = True
        Me.txtAlamat.Name = "txtAlamat"
        Me.txtAlamat.Size = New System.Drawing.Size(287, 32)
        Me.txtAlamat.TabIndex = 7
        '
        'PengirimanBarang_Operation_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 424)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtCatatan)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSimpan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PengirimanBarang_Operation_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pengiriman Barang"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.txtBerat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJumlah, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSimpan As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNomor As ActControl.MyTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRefreshNomor As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpTglTransaksi As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboEkspedisi As System.Windows.Forms.ComboBox
    Friend WithEvents txtCatatan As ActControl.MyTextBox
    Friend WithEvents optKredit As System.Windows.Forms.RadioButton
    Friend WithEvents optTunai As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optDokumen As System.Windows.Forms.RadioButton
    Friend WithEvents optPaket As System.Windows.Forms.RadioButton
    Friend WithEvents txtDetailBarang As ActControl.MyTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtJumlah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBerat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtNoResi As ActControl.MyTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboTipeLayanan As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssInput As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssUpdate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnBrowseEkspedisi As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cboTujuanKirim As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btnBrowseTujuanKirim As System.Windows.Forms.Button
    Friend WithEvents btnTambahTujuanKirim As System.Windows.Forms.Button
    Friend WithEvents btnTambahPengirim As System.Windows.Forms.Button
    Friend WithEvents btnBrowsePengirim As System.Windows.Forms.Button
    Friend WithEvents cboPengirim As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAlamat As ActControl.MyTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtKontak As ActControl.MyTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As ActControl.MyTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTelepon As ActControl.MyTextBox
End Class
