Imports System.Data.SqlClient

Public Class FormKriteria

    'Fungsi ini mengisi grid dengan isi tabel kriteria
    Sub tampilData()
        ' membuka koneksi database
        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        Dim da As New SqlDataAdapter("SELECT * FROM kriteria ORDER BY id_kriteria", cn)
        Dim dt As New DataTable
        da.Fill(dt)
        cn.Close()

        dgvKriteria.DataSource = dt
    End Sub

    ''' <summary>
    ''' Runs one statement with the id, name and cost/benefit in the boxes as its parameters, then
    ''' refills the grid. An empty box is refused before any SQL runs. cmbCostBenefit holds only
    ''' "cost" and "benefit", the words FormAnalisa tests for.
    ''' </summary>
    Sub jalankan(ByVal sql As String)
        If txtIdKriteria.Text = "" Or txtNamaKriteria.Text = "" Or cmbCostBenefit.Text = "" Then
            MsgBox("ID, nama dan cost/benefit kriteria harus diisi", MsgBoxStyle.Exclamation, "Data Kriteria")
            Exit Sub
        End If

        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        Dim kriteriaCommand As New SqlCommand(sql, cn)
        kriteriaCommand.Parameters.AddWithValue("@id_kriteria", Val(txtIdKriteria.Text))
        kriteriaCommand.Parameters.AddWithValue("@nama_kriteria", txtNamaKriteria.Text)
        kriteriaCommand.Parameters.AddWithValue("@costbenefit", cmbCostBenefit.Text)
        kriteriaCommand.ExecuteNonQuery()
        cn.Close()

        tampilData()
    End Sub

    Private Sub FormKriteria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tampilData()
    End Sub

    'Baris yang dipilih di grid ditampilkan di kotak isian
    Private Sub dgvKriteria_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvKriteria.SelectionChanged
        If dgvKriteria.CurrentRow Is Nothing Then Exit Sub

        txtIdKriteria.Text = dgvKriteria.CurrentRow.Cells("id_kriteria").Value.ToString
        txtNamaKriteria.Text = dgvKriteria.CurrentRow.Cells("nama_kriteria").Value.ToString
        cmbCostBenefit.SelectedItem = dgvKriteria.CurrentRow.Cells("costbenefit").Value.ToString
    End Sub

    Private Sub btnTambah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTambah.Click
        jalankan("INSERT INTO kriteria (id_kriteria, nama_kriteria, costbenefit) VALUES (@id_kriteria, @nama_kriteria, @costbenefit)")
    End Sub

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        jalankan("UPDATE kriteria SET nama_kriteria = @nama_kriteria, costbenefit = @costbenefit WHERE id_kriteria = @id_kriteria")
    End Sub

    Private Sub btnHapus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHapus.Click
        jalankan("DELETE FROM kriteria WHERE id_kriteria = @id_kriteria")
    End Sub
End Class
