<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Printer_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Printer_form))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboPaper = New System.Windows.Forms.ComboBox
        Me.cboPrinter = New System.Windows.Forms.ComboBox
        Me.lblPrinterBukti = New System.Windows.Forms.Label
        Me.lblPaperBukti = New System.Windows.Forms.Label
        Me.btnSimpan = New System.Windows.Forms.Button
        Me.btnTutup = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboPaper)
        Me.GroupBox1.Controls.Add(Me.cboPrinter)
        Me.GroupBox1.Controls.Add(Me.lblPrinterBukti)
        Me.GroupBox1.Controls.Add(Me.lblPaperBukti)
        Me.GroupBox1.Location = New System.Drawing.Point(31, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(321, 87)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cboPaper
        '
        Me.cboPaper.DropDownHeight = 150
        Me.cboPaper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaper.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPaper.FormattingEnabled = True
        Me.cboPaper.IntegralHeight = False
        Me.cboPaper.Location = New System.Drawing.Point(59, 53)
        Me.cboPaper.MaxDropDownItems = 100
        Me.cboPaper.Name = "cboPaper"
        Me.cboPaper.Size = New System.Drawing.Size(244, 21)
        Me.cboPaper.TabIndex = 3
        '
        'cboPrinter
        '
        Me.cboPrinter.DropDownHeight = 150
        Me.cboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPrinter.FormattingEnabled = True
        Me.cboPrinter.IntegralHeight = False
        Me.cboPrinter.Location = New System.Drawing.Point(59, 22)
        Me.cboPrinter.MaxDropDownItems = 100
        Me.cboPrinter.Name = "cboPrinter"
        Me.cboPrinter.Size = New System.Drawing.Size(244, 21)
        Me.cboPrinter.TabIndex = 1
        '
        'lblPrinterBukti
        '
        Me.lblPrinterBukti.AutoSize = True
        Me.lblPrinterBukti.ForeColor = System.Drawing.Color.Black
        Me.lblPrinterBukti.Location = New System.Drawing.Point(10, 26)
        Me.lblPrinterBukti.Name = "lblPrinterBukti"
        Me.lblPrinterBukti.Size = New System.Drawing.Size(43, 13)
        Me.lblPrinterBukti.TabIndex = 0
        Me.lblPrinterBukti.Text = "Printer :"
        '
        'lblPaperBukti
        '
        Me.lblPaperBukti.AutoSize = True
        Me.lblPaperBukti.ForeColor = System.Drawing.Color.Black
        Me.lblPaperBukti.Location = New System.Drawing.Point(10, 57)
        Me.lblPaperBukti.Name = "lblPaperBukti"
        Me.lblPaperBukti.Size = New System.Drawing.Size(41, 13)
        Me.lblPaperBukti.TabIndex = 2
        Me.lblPaperBukti.Text = "Paper :"
        '
        'btnSimpan
        '
        Me.btnSimpan.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSimpan.Image = CType(resources.GetObject("btnSimpan.Image"), System.Drawing.Image)
        Me.btnSimpan.Location = New System.Drawing.Point(20, 126)
        Me.btnSimpan.Name = "btnSimpan"
        Me.btnSimpan.Size = New System.Drawing.Size(100, 30)
        Me.btnSimpan.TabIndex = 1
        Me.btnSimpan.Text = "&Save"
        Me.btnSimpan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSimpan.UseVisualStyleBackColor = True
        '
        'btnTutup
        '
        Me.btnTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTutup.Image = CType(resources.GetObject("btnTutup.Image"), System.Drawing.Image)
        Me.btnTutup.Location = New System.Drawing.Point(126, 126)
        Me.btnTutup.Name = "btnTutup"
        Me.btnTutup.Size = New System.Drawing.Size(100, 30)
        Me.btnTutup.TabIndex = 2
        Me.btnTutup.Text = "&Close"
        Me.btnTutup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTutup.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(238, 126)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(126, 30)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Printer_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnTutup
        Me.ClientSize = New System.Drawing.Size(387, 176)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnTutup)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSimpan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Printer_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pengaturan Printer"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPrinterBukti As System.Windows.Forms.Label
    Friend WithEvents lblPaperBukti As System.Windows.Forms.Label
    Friend WithEvents btnSimpan As System.Windows.Forms.Button
    Friend WithEvents cboPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents cboPaper As System.Windows.Forms.ComboBox
    Friend WithEvents btnTutup As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
