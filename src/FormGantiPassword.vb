Imports System.Data.SqlClient

Public Class FormGantiPassword

    ''' <summary>
    ''' The row of FormMain.userlogin is updated only where the old password matches, so a wrong
    ''' old password changes no row.
    ''' </summary>
    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click

        ' membuka koneksi database
        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        Dim passwordCommand As New SqlCommand("UPDATE users SET password = @passwordbaru WHERE username = @username AND password = @passwordlama", cn)
        passwordCommand.Parameters.AddWithValue("@passwordbaru", txtPasswordBaru.Text)
        passwordCommand.Parameters.AddWithValue("@username", FormMain.userlogin)
        passwordCommand.Parameters.AddWithValue("@passwordlama", txtPasswordLama.Text)
        Dim jumlah = passwordCommand.ExecuteNonQuery()
        cn.Close()

        If jumlah = 0 Then
            MsgBox("Password lama salah", MsgBoxStyle.Exclamation, "Ganti Password Gagal")
            Exit Sub
        End If

        MsgBox("Password berhasil diganti", MsgBoxStyle.Information, "Ganti Password")
        Me.Close()
    End Sub
End Class
