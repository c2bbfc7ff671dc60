<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGantiPassword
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPasswordLama = New System.Windows.Forms.TextBox()
        Me.txtPasswordBaru = New System.Windows.Forms.TextBox()
        Me.btnSimpan = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Password Lama"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Password Baru"
        '
        'txtPasswordLama
        '
        Me.txtPasswordLama.Location = New System.Drawing.Point(100, 12)
        Me.txtPasswordLama.Name = "txtPasswordLama"
        Me.txtPasswordLama.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordLama.Size = New System.Drawing.Size(160, 20)
        Me.txtPasswordLama.TabIndex = 1
        '
        'txtPasswordBaru
        '
        Me.txtPasswordBaru.Location = New System.Drawing.Point(100, 38)
        Me.txtPasswordBaru.Name = "txtPasswordBaru"
        Me.txtPasswordBaru.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordBaru.Size = New System.Drawing.Size(160, 20)
        Me.txtPasswordBaru.TabIndex = 3
        '
        'btnSimpan
        '
        Me.btnSimpan.Location = New System.Drawing.Point(185, 66)
        Me.btnSimpan.Name = "btnSimpan"
        Me.btnSimpan.Size = New System.Drawing.Size(75, 23)
        Me.btnSimpan.TabIndex = 4
        Me.btnSimpan.Text = "Simpan"
        Me.btnSimpan.UseVisualStyleBackColor = True
        '
        'FormGantiPassword
        '
        Me.AcceptButton = Me.btnSimpan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(275, 101)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPasswordLama)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPasswordBaru)
        Me.Controls.Add(Me.btnSimpan)
        Me.Name = "FormGantiPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ganti Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPasswordLama As System.Windows.Forms.TextBox
    Friend WithEvents txtPasswordBaru As System.Windows.Forms.TextBox
    Friend WithEvents btnSimpan As System.Windows.Forms.Button
End Class
