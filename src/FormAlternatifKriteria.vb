Imports System.Data.SqlClient

Public Class FormAlternatifKriteria

    'Fungsi ini mengisi grid dengan nilai tiap alternatif pada tiap kriteria, dengan namanya
    Sub tampilData()
        ' membuka koneksi database
        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        Dim da As New SqlDataAdapter("SELECT alternatif_kriteria.id_alternatif AS id_alternatif, nama_alternatif, alternatif_kriteria.id_kriteria AS id_kriteria, nama_kriteria, nilai FROM alternatif_kriteria INNER JOIN alternatif ON alternatif.id_alternatif = alternatif_kriteria.id_alternatif INNER JOIN kriteria ON kriteria.id_kriteria = alternatif_kriteria.id_kriteria ORDER BY alternatif_kriteria.id_alternatif, alternatif_kriteria.id_kriteria", cn)
        Dim dt As New DataTable
        da.Fill(dt)
        cn.Close()

        dgvAlternatifKriteria.DataSource = dt
    End Sub

    ''' <summary>
    ''' Runs one statement with the picked pair and the score as its parameters and returns the
    ''' rows it changed. A pair not picked or a score that is not a number is refused before any
    ''' SQL runs, and gives -1. The callers refill the grid, since that picks its first row.
    ''' </summary>
    Function jalankan(ByVal sql As String) As Integer
        If cmbAlternatif.SelectedValue Is Nothing Or cmbKriteria.SelectedValue Is Nothing Or Not IsNumeric(txtNilai.Text) Then
            MsgBox("Pilih alternatif dan kriteria, dan isi nilai dengan angka", MsgBoxStyle.Exclamation, "Data Alternatif Kriteria")
            Return -1
        End If

        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        Dim alternatifkriteriaCommand As New SqlCommand(sql, cn)
        alternatifkriteriaCommand.Parameters.AddWithValue("@id_alternatif", cmbAlternatif.SelectedValue)
        alternatifkriteriaCommand.Parameters.AddWithValue("@id_kriteria", cmbKriteria.SelectedValue)
        alternatifkriteriaCommand.Parameters.AddWithValue("@nilai", Val(txtNilai.Text))
        jalankan = alternatifkriteriaCommand.ExecuteNonQuery()
        cn.Close()
    End Function

    Private Sub FormAlternatifKriteria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' membuka koneksi database
        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        'mengisi combobox alternatif dan kriteria
        Dim da1 As New SqlDataAdapter("SELECT * FROM alternatif ORDER BY id_alternatif", cn)
        Dim dt1 As New DataTable
        da1.Fill(dt1)
        cmbAlternatif.DisplayMember = "nama_alternatif"
        cmbAlternatif.ValueMember = "id_alternatif"
        cmbAlternatif.DataSource = dt1

        Dim da2 As New SqlDataAdapter("SELECT * FROM kriteria ORDER BY id_kriteria", cn)
        Dim dt2 As New DataTable
        da2.Fill(dt2)
        cmbKriteria.DisplayMember = "nama_kriteria"
        cmbKriteria.ValueMember = "id_kriteria"
        cmbKriteria.DataSource = dt2
        cn.Close()

        tampilData()
    End Sub

    'Baris yang dipilih di grid ditampilkan di kotak isian
    Private Sub dgvAlternatifKriteria_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvAlternatifKriteria.SelectionChanged
        If dgvAlternatifKriteria.CurrentRow Is Nothing Then Exit Sub

        cmbAlternatif.SelectedValue = dgvAlternatifKriteria.CurrentRow.Cells("id_alternatif").Value
        cmbKriteria.SelectedValue = dgvAlternatifKriteria.CurrentRow.Cells("id_kriteria").Value
        txtNilai.Text = dgvAlternatifKriteria.CurrentRow.Cells("nilai").Value.ToString
    End Sub

    'Pasangan yang sudah punya nilai diubah, yang belum ditambahkan
    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        If jalankan("UPDATE alternatif_kriteria SET nilai = @nilai WHERE id_alternatif = @id_alternatif AND id_kriteria = @id_kriteria") = 0 Then
            jalankan("INSERT INTO alternatif_kriteria (id_alternatif, id_kriteria, nilai) VALUES (@id_alternatif, @id_kriteria, @nilai)")
        End If
        tampilData()
    End Sub

    Private Sub btnHapus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHapus.Click
        jalankan("DELETE FROM alternatif_kriteria WHERE id_alternatif = @id_alternatif AND id_kriteria = @id_kriteria")
        tampilData()
    End Sub
End Class
