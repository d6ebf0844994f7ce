<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Otorisasi_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Otorisasi_form))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmd_1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmd_2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmd_3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmd_4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmd_5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmd_6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmd_7 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmd_8 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmd_9 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmd_10 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.btnSimpan = New System.Windows.Forms.Button
        Me.btnTutup = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.cmd_1, Me.cmd_2, Me.cmd_3, Me.cmd_4, Me.cmd_5, Me.cmd_6, Me.cmd_7, Me.cmd_8, Me.cmd_9, Me.cmd_10})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(920, 400)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Tab"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 130
        '
        'Column2
        '
        Me.Column2.HeaderText = "Id Module"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = "Module"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 130
        '
        'cmd_1
        '
        Me.cmd_1.HeaderText = ""
        Me.cmd_1.Name = "cmd_1"
        Me.cmd_1.Width = 55
        '
        'cmd_2
        '
        Me.cmd_2.HeaderText = ""
        Me.cmd_2.Name = "cmd_2"
        Me.cmd_2.Width = 55
        '
        'cmd_3
        '
        Me.cmd_3.HeaderText = ""
        Me.cmd_3.Name = "cmd_3"
        Me.cmd_3.Width = 55
        '
        'cmd_4
        '
        Me.cmd_4.HeaderText = ""
        Me.cmd_4.Name = "cmd_4"
        Me.cmd_4.Width = 55
        '
        'cmd_5
        '
        Me.cmd_5.HeaderText = ""
        Me.cmd_5.Name = "cmd_5"
        Me.cmd_5.Width = 55
        '
        'cmd_6
        '
        Me.cmd_6.HeaderText = ""
        Me.cmd_6.Name = "cmd_6"
        Me.cmd_6.Width = 55
        '
        'cmd_7
        '
        Me.cmd_7.HeaderText = ""
        Me.cmd_7.Name = "cmd_7"
        Me.cmd_7.Width = 55
        '
        'cmd_8
        '
        Me.cmd_8.HeaderText = ""
        Me.cmd_8.Name = "cmd_8"
        Me.cmd_8.Width = 55
        '
        'cmd_9
        '
        Me.cmd_9.HeaderText = ""
        Me.cmd_9.Name = "cmd_9"
        Me.cmd_9.Width = 55
        '
        'cmd_10
        '
        Me.cmd_10.HeaderText = ""
        Me.cmd_10.Name = "cmd_10"
        Me.cmd_10.Width = 55
        '
        'btnSimpan
        '
        Me.btnSimpan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSimpan.Image = CType(resources.GetObject("btnSimpan.Image"), System.Drawing.Image)
        Me.btnSimpan.Location = New System.Drawing.Point(12, 421)
        Me.btnSimpan.Name = "btnSimpan"
        Me.btnSimpan.Size = New System.Drawing.Size(100, 30)
        Me.btnSimpan.TabIndex = 1
        Me.btnSimpan.Text = "&Simpan"
        Me.btnSimpan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSimpan.UseVisualStyleBackColor = True
        '
        'btnTutup
        '
        Me.btnTutup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTutup.Image = CType(resources.GetObject("btnTutup.Image"), System.Drawing.Image)
        Me.btnTutup.Location = New System.Drawing.Point(118, 421)
        Me.btnTutup.Name = "btnTutup"
        Me.btnTutup.Size = New System.Drawing.Size(100, 30)
        Me.btnTutup.TabIndex = 2
        Me.btnTutup.Text = "&Tutup"
        Me.btnTutup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTutup.UseVisualStyleBackColor = True
        '
        'Otorisasi_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnTutup
        Me.ClientSize = New System.Drawing.Size(944, 463)
        Me.Controls.Add(Me.btnTutup)
        Me.Controls.Add(Me.btnSimpan)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Otorisasi_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Otorisasi"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmd_1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmd_2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmd_3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmd_4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmd_5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmd_6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmd_7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmd_8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmd_9 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmd_10 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnSimpan As System.Windows.Forms.Button
    Friend WithEvents btnTutup As System.Windows.Forms.Button
End Class
