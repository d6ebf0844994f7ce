<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Database_form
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
        Me.lblServer = New System.Windows.Forms.Label
        Me.txtServer = New ActControl.MyTextBox
        Me.lblDatabase = New System.Windows.Forms.Label
        Me.txtDatabase = New ActControl.MyTextBox
        Me.lblUserId = New System.Windows.Forms.Label
        Me.txtUserId = New ActControl.MyTextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword = New ActControl.MyTextBox
        Me.btnSimpan = New System.Windows.Forms.Button
        Me.btnTutup = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblServer.AutoSize = True
        Me.lblServer.Location = New System.Drawing.Point(20, 24)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.TabIndex = 0
        Me.lblServer.Text = "Server :"
        Me.txtServer.Location = New System.Drawing.Point(100, 20)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(200, 20)
        Me.txtServer.TabIndex = 1
        Me.txtServer.FocusColor = System.Drawing.Color.Wheat
        Me.lblDatabase.AutoSize = True
        Me.lblDatabase.Location = New System.Drawing.Point(20, 54)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.TabIndex = 2
        Me.lblDatabase.Text = "Database :"
        Me.txtDatabase.Location = New System.Drawing.Point(100, 50)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(200, 20)
        Me.txtDatabase.TabIndex = 3
        Me.txtDatabase.FocusColor = System.Drawing.Color.Wheat
        Me.lblUserId.AutoSize = True
        Me.lblUserId.Location = New System.Drawing.Point(20, 84)
        Me.lblUserId.Name = "lblUserId"
        Me.lblUserId.TabIndex = 4
        Me.lblUserId.Text = "User Id :"
        Me.txtUserId.Location = New System.Drawing.Point(100, 80)
        Me.txtUserId.Name = "txtUserId"
        Me.txtUserId.Size = New System.Drawing.Size(200, 20)
        Me.txtUserId.TabIndex = 5
        Me.txtUserId.FocusColor = System.Drawing.Color.Wheat
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(20, 114)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.TabIndex = 6
        Me.lblPassword.Text = "Password :"
        Me.txtPassword.Location = New System.Drawing.Point(100, 110)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtPassword.TabIndex = 7
        Me.txtPassword.FocusColor = System.Drawing.Color.Wheat
        Me.txtPassword.PasswordChar = "*"c
        Me.btnSimpan.Location = New System.Drawing.Point(20, 150)
        Me.btnSimpan.Name = "btnSimpan"
        Me.btnSimpan.Size = New System.Drawing.Size(100, 30)
        Me.btnSimpan.TabIndex = 8
        Me.btnSimpan.Text = "&Simpan"
        Me.btnSimpan.UseVisualStyleBackColor = True
        Me.btnTutup.Location = New System.Drawing.Point(126, 150)
        Me.btnTutup.Name = "btnTutup"
        Me.btnTutup.Size = New System.Drawing.Size(100, 30)
        Me.btnTutup.TabIndex = 9
        Me.btnTutup.Text = "&Tutup"
        Me.btnTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTutup.UseVisualStyleBackColor = True
        Me.AcceptButton = Me.btnSimpan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnTutup
        Me.ClientSize = New System.Drawing.Size(330, 195)
        Me.Controls.Add(Me.lblServer)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.lblDatabase)
        Me.Controls.Add(Me.txtDatabase)
        Me.Controls.Add(Me.lblUserId)
        Me.Controls.Add(Me.txtUserId)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.btnSimpan)
        Me.Controls.Add(Me.btnTutup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Database_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Koneksi Database"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblServer As System.Windows.Forms.Label
    Friend WithEvents txtServer As ActControl.MyTextBox
    Friend WithEvents lblDatabase As System.Windows.Forms.Label
    Friend WithEvents txtDatabase As ActControl.MyTextBox
    Friend WithEvents lblUserId As System.Windows.Forms.Label
    Friend WithEvents txtUserId As ActControl.MyTextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As ActControl.MyTextBox
    Friend WithEvents btnSimpan As System.Windows.Forms.Button
    Friend WithEvents btnTutup As System.Windows.Forms.Button
End Class
