<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login_form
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
        Me.lblPengguna = New System.Windows.Forms.Label
        Me.cboPengguna = New System.Windows.Forms.ComboBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword = New ActControl.MyTextBox
        Me.btnLogin = New System.Windows.Forms.Button
        Me.btnKoneksi = New System.Windows.Forms.Button
        Me.btnKeluar = New System.Windows.Forms.Button
        Me.btnCari = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblPengguna.AutoSize = True
        Me.lblPengguna.Location = New System.Drawing.Point(20, 24)
        Me.lblPengguna.Name = "lblPengguna"
        Me.lblPengguna.TabIndex = 0
        Me.lblPengguna.Text = "Pengguna :"
        Me.cboPengguna.Location = New System.Drawing.Point(100, 20)
        Me.cboPengguna.Name = "cboPengguna"
        Me.cboPengguna.Size = New System.Drawing.Size(170, 20)
        Me.cboPengguna.TabIndex = 1
        Me.cboPengguna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(20, 54)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Password :"
        Me.txtPassword.Location = New System.Drawing.Point(100, 50)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtPassword.TabIndex = 3
        Me.txtPassword.FocusColor = System.Drawing.Color.Wheat
        Me.txtPassword.PasswordChar = "*"c
        Me.txtPassword.MaxLength = 50
        Me.btnCari.Location = New System.Drawing.Point(275, 19)
        Me.btnCari.Name = "btnCari"
        Me.btnCari.Size = New System.Drawing.Size(25, 20)
        Me.btnCari.TabIndex = 4
        Me.btnCari.Text = "..."
        Me.btnCari.UseVisualStyleBackColor = True
        Me.btnLogin.Location = New System.Drawing.Point(20, 90)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(100, 30)
        Me.btnLogin.TabIndex = 5
        Me.btnLogin.Text = "&Login"
        Me.btnLogin.UseVisualStyleBackColor = True
        Me.btnKoneksi.Location = New System.Drawing.Point(126, 90)
        Me.btnKoneksi.Name = "btnKoneksi"
        Me.btnKoneksi.Size = New System.Drawing.Size(100, 30)
        Me.btnKoneksi.TabIndex = 6
        Me.btnKoneksi.Text = "&Koneksi"
        Me.btnKoneksi.UseVisualStyleBackColor = True
        Me.btnKeluar.Location = New System.Drawing.Point(232, 90)
        Me.btnKeluar.Name = "btnKeluar"
        Me.btnKeluar.Size = New System.Drawing.Size(100, 30)
        Me.btnKeluar.TabIndex = 7
        Me.btnKeluar.Text = "&Keluar"
        Me.btnKeluar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKeluar.UseVisualStyleBackColor = True
        Me.AcceptButton = Me.btnLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKeluar
        Me.ClientSize = New System.Drawing.Size(352, 135)
        Me.Controls.Add(Me.lblPengguna)
        Me.Controls.Add(Me.cboPengguna)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.btnLogin)
        Me.Controls.Add(Me.btnKoneksi)
        Me.Controls.Add(Me.btnKeluar)
        Me.Controls.Add(Me.btnCari)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPengguna As System.Windows.Forms.Label
    Friend WithEvents cboPengguna As System.Windows.Forms.ComboBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As ActControl.MyTextBox
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents btnKoneksi As System.Windows.Forms.Button
    Friend WithEvents btnKeluar As System.Windows.Forms.Button
    Friend WithEvents btnCari As System.Windows.Forms.Button
End Class
