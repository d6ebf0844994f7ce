<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_form
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mSistem = New System.Windows.Forms.ToolStripMenuItem
        Me.mGroupPengguna = New System.Windows.Forms.ToolStripMenuItem
        Me.mPengguna = New System.Windows.Forms.ToolStripMenuItem
        Me.mProfil = New System.Windows.Forms.ToolStripMenuItem
        Me.mPengaturan = New System.Windows.Forms.ToolStripMenuItem
        Me.mPrinter = New System.Windows.Forms.ToolStripMenuItem
        Me.mGantiPassword = New System.Windows.Forms.ToolStripMenuItem
        Me.mEkspedisi = New System.Windows.Forms.ToolStripMenuItem
        Me.mEkspedisiData = New System.Windows.Forms.ToolStripMenuItem
        Me.mMataUang = New System.Windows.Forms.ToolStripMenuItem
        Me.mPengirim = New System.Windows.Forms.ToolStripMenuItem
        Me.mKontak = New System.Windows.Forms.ToolStripMenuItem
        Me.mPengirimanBarang = New System.Windows.Forms.ToolStripMenuItem
        Me.mKonfirmasiTagihan = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSistem, Me.mEkspedisi})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.mSistem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mGroupPengguna, Me.mPengguna, Me.mProfil, Me.mPengaturan, Me.mPrinter, Me.mGantiPassword})
        Me.mEkspedisi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mEkspedisiData, Me.mMataUang, Me.mPengirim, Me.mKontak, Me.mPengirimanBarang, Me.mKonfirmasiTagihan})
        Me.mSistem.Name = "mSistem"
        Me.mSistem.Text = "&Sistem"
        Me.mGroupPengguna.Name = "mGroupPengguna"
        Me.mGroupPengguna.Text = "Group Pengguna"
        Me.mPengguna.Name = "mPengguna"
        Me.mPengguna.Text = "Pengguna"
        Me.mProfil.Name = "mProfil"
        Me.mProfil.Text = "Profil Perusahaan"
        Me.mPengaturan.Name = "mPengaturan"
        Me.mPengaturan.Text = "Pengaturan"
        Me.mPrinter.Name = "mPrinter"
        Me.mPrinter.Text = "Printer"
        Me.mGantiPassword.Name = "mGantiPassword"
        Me.mGantiPassword.Text = "Ganti Password"
        Me.mEkspedisi.Name = "mEkspedisi"
        Me.mEkspedisi.Text = "&Ekspedisi"
        Me.mEkspedisiData.Name = "mEkspedisiData"
        Me.mEkspedisiData.Text = "Ekspedisi"
        Me.mMataUang.Name = "mMataUang"
        Me.mMataUang.Text = "Mata Uang"
        Me.mPengirim.Name = "mPengirim"
        Me.mPengirim.Text = "Pengirim"
        Me.mKontak.Name = "mKontak"
        Me.mKontak.Text = "Kontak"
        Me.mPengirimanBarang.Name = "mPengirimanBarang"
        Me.mPengirimanBarang.Text = "Pengiriman Barang"
        Me.mKonfirmasiTagihan.Name = "mKonfirmasiTagihan"
        Me.mKonfirmasiTagihan.Text = "Konfirmasi Tagihan"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Main_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Express"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mSistem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mGroupPengguna As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mPengguna As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mProfil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mPengaturan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mPrinter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mGantiPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mEkspedisi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mEkspedisiData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mMataUang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mPengirim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mKontak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mPengirimanBarang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mKonfirmasiTagihan As System.Windows.Forms.ToolStripMenuItem
End Class
