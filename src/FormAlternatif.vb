Imports System.Data.SqlClient

Public Class FormAlternatif

    'Fungsi ini mengisi grid dengan isi tabel alternatif
    Sub tampilData()
        ' membuka koneksi database
        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        Dim da As New SqlDataAdapter("SELECT * FROM alternatif ORDER BY id_alternatif", cn)
        Dim dt As New DataTable
        da.Fill(dt)
        cn.Close()

        dgvAlternatif.DataSource = dt
    End Sub

    ''' <summary>
    ''' Runs one statement with the id and name in the boxes as its parameters, then refills the
    ''' grid. An empty box is refused before any SQL runs.
    ''' </summary>
    Sub jalankan(ByVal sql As String)
        If txtIdAlternatif.Text = "" Or txtNamaAlternatif.Text = "" Then
            MsgBox("ID dan nama alternatif harus diisi", MsgBoxStyle.Exclamation, "Data Alternatif")
            Exit Sub
        End If

        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        Dim alternatifCommand As New SqlCommand(sql, cn)
        alternatifCommand.Parameters.AddWithValue("@id_alternatif", Val(txtIdAlternatif.Text))
        alternatifCommand.Parameters.AddWithValue("@nama_alternatif", txtNamaAlternatif.Text)
        alternatifCommand.ExecuteNonQuery()
        cn.Close()

        tampilData()
    End Sub

    Private Sub FormAlternatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tampilData()
    End Sub

    'Baris yang dipilih di grid ditampilkan di kotak isian
    Private Sub dgvAlternatif_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvAlternatif.SelectionChanged
        If dgvAlternatif.CurrentRow Is Nothing Then Exit Sub

        txtIdAlternatif.Text = dgvAlternatif.CurrentRow.Cells("id_alternatif").Value.ToString
        txtNamaAlternatif.Text = dgvAlternatif.CurrentRow.Cells("nama_alternatif").Value.ToString
    End Sub

    Private Sub btnTambah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTambah.Click
        jalankan("INSERT INTO alternatif (id_alternatif, nama_alternatif) VALUES (@id_alternatif, @nama_alternatif)")
    End Sub

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        jalankan("UPDATE alternatif SET nama_alternatif = @nama_alternatif WHERE id_alternatif = @id_alternatif")
    End Sub

    Private Sub btnHapus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHapus.Click
        jalankan("DELETE FROM alternatif WHERE id_alternatif = @id_alternatif")
    End Sub
End Class
