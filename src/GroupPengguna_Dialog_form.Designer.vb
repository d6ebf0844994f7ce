<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GroupPengguna_Dialog_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupPengguna_Dialog_form))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optGroup = New System.Windows.Forms.RadioButton
        Me.optOtorisasi = New System.Windows.Forms.RadioButton
        Me.optOtorisasiTerpilih = New System.Windows.Forms.RadioButton
        Me.btnCetak = New System.Windows.Forms.Button
        Me.btnTutup = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optGroup)
        Me.GroupBox1.Controls.Add(Me.optOtorisasi)
        Me.GroupBox1.Controls.Add(Me.optOtorisasiTerpilih)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(321, 98)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'optGroup
        '
        Me.optGroup.AutoSize = True
        Me.optGroup.Checked = True
        Me.optGroup.Location = New System.Drawing.Point(13, 20)
        Me.optGroup.Name = "optGroup"
        Me.optGroup.Size = New System.Drawing.Size(134, 17)
        Me.optGroup.TabIndex = 0
        Me.optGroup.TabStop = True
        Me.optGroup.Text = "Daftar Group Pengguna"
        Me.optGroup.UseVisualStyleBackColor = True
        '
        'optOtorisasi
        '
        Me.optOtorisasi.AutoSize = True
        Me.optOtorisasi.Location = New System.Drawing.Point(13, 44)
        Me.optOtorisasi.Name = "optOtorisasi"
        Me.optOtorisasi.Size = New System.Drawing.Size(222, 17)
        Me.optOtorisasi.TabIndex = 1
        Me.optOtorisasi.Text = "Otorisasi Group Pengguna (sesuai filter)"
        Me.optOtorisasi.UseVisualStyleBackColor = True
        '
        'optOtorisasiTerpilih
        '
        Me.optOtorisasiTerpilih.AutoSize = True
        Me.optOtorisasiTerpilih.Location = New System.Drawing.Point(13, 68)
        Me.optOtorisasiTerpilih.Name = "optOtorisasiTerpilih"
        Me.optOtorisasiTerpilih.Size = New System.Drawing.Size(196, 17)
        Me.optOtorisasiTerpilih.TabIndex = 2
        Me.optOtorisasiTerpilih.Text = "Otorisasi Group Pengguna terpilih"
        Me.optOtorisasiTerpilih.UseVisualStyleBackColor = True
        '
        'btnCetak
        '
        Me.btnCetak.Image = CType(resources.GetObject("btnCetak.Image"), System.Drawing.Image)
        Me.btnCetak.Location = New System.Drawing.Point(20, 126)
        Me.btnCetak.Name = "btnCetak"
        Me.btnCetak.Size = New System.Drawing.Size(100, 30)
        Me.btnCetak.TabIndex = 1
        Me.btnCetak.Text = "&Cetak"
        Me.btnCetak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCetak.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCetak.UseVisualStyleBackColor = True
        '
        'btnTutup
        '
        Me.btnTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTutup.Image = CType(resources.GetObject("btnTutup.Image"), System.Drawing.Image)
        Me.btnTutup.Location = New System.Drawing.Point(126, 126)
        Me.btnTutup.Name = "btnTutup"
        Me.btnTutup.Size = New System.Drawing.Size(100, 30)
        Me.btnTutup.TabIndex = 2
        Me.btnTutup.Text = "&Tutup"
        Me.btnTutup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTutup.UseVisualStyleBackColor = True
        '
        'GroupPengguna_Dialog_form
        '
        Me.AcceptButton = Me.btnCetak
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnTutup
        Me.ClientSize = New System.Drawing.Size(361, 172)
        Me.Controls.Add(Me.btnTutup)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCetak)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GroupPengguna_Dialog_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cetak Group Pengguna"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optGroup As System.Windows.Forms.RadioButton
    Friend WithEvents optOtorisasi As System.Windows.Forms.RadioButton
    Friend WithEvents optOtorisasiTerpilih As System.Windows.Forms.RadioButton
    Friend WithEvents btnCetak As System.Windows.Forms.Button
    Friend WithEvents btnTutup As System.Windows.Forms.Button
End Class
