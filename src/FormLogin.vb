Imports System.Data.SqlClient

Public Class FormLogin

    ''' <summary>
    ''' A right pair turns FormMain's menu to the logged-in state, the reverse of its Logout
    ''' handler; a wrong pair leaves it as it is.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click

        ' membuka koneksi database
        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        'mencari user dengan username dan password ini
        Dim loginCommand As New SqlCommand("SELECT COUNT(*) FROM users WHERE username = @username AND password = @password", cn)
        loginCommand.Parameters.AddWithValue("@username", txtUsername.Text)
        loginCommand.Parameters.AddWithValue("@password", txtPassword.Text)
        Dim jumlah = loginCommand.ExecuteScalar()
        cn.Close()

        If jumlah = 0 Then
            MsgBox("Username atau password salah", MsgBoxStyle.Exclamation, "Login Gagal")
            Exit Sub
        End If

        FormMain.userlogin = txtUsername.Text

        FormMain.LoginToolStripMenuItem.Enabled = False
        FormMain.LogoutToolStripMenuItem.Enabled = True
        FormMain.GantiPasswordToolStripMenuItem.Enabled = True

        FormMain.DataAlternatifToolStripMenuItem.Enabled = True
        FormMain.DataAlternatifKriteriaToolStripMenuItem.Enabled = True
        FormMain.DataKriteriaToolStripMenuItem.Enabled = True

        Me.Close()
    End Sub
End Class
