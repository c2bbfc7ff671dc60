''' <summary>Jobs 5 to 7: the Data menu's forms, each through its own handlers against the database.</summary>
Public Class DataTests
    Inherits Layar

    ''' <summary>
    ''' Every test logs in first, since the Data menu items stay disabled until FormLogin enables
    ''' them.
    ''' </summary>
    Public Sub New()
        Login("admin", "admin")
    End Sub

    <Fact>
    Public Sub DataAlternatifAddsEditsAndDeletesARow()
        Forms.FormMain.DataAlternatifToolStripMenuItem.PerformClick()
        With Forms.FormAlternatif
            ' The seed rows appear in id order, because tampilData sorts by id_alternatif.
            Assert.Equal({"Galaxy", "Iphone", "BB", "Lumia"}, IsiKolom(.dgvAlternatif, "nama_alternatif"))

            .txtIdAlternatif.Text = "90"
            .txtNamaAlternatif.Text = "Nokia"
            .btnTambah.PerformClick()
            ' Id 90 sorts after 1 to 4, so after jalankan refills the grid the new row is the last
            ' one.
            Assert.Equal("Nokia", IsiKolom(.dgvAlternatif, "nama_alternatif").Last())

            ' Picking a row must fill the boxes through the grid's SelectionChanged handler.
            PilihBaris(.dgvAlternatif, "id_alternatif", "2")
            Assert.Equal("Iphone", .txtNamaAlternatif.Text)
            PilihBaris(.dgvAlternatif, "id_alternatif", "90")
            .txtNamaAlternatif.Text = "Nokia 3310"
            .btnSimpan.PerformClick()
            Assert.Equal({"Galaxy", "Iphone", "BB", "Lumia", "Nokia 3310"}, IsiKolom(.dgvAlternatif, "nama_alternatif"))

            ' Refilling the grid after Simpan moves the current row back to the first row and
            ' loads Galaxy's values into the boxes. Without picking 90 again, Hapus would delete
            ' id 1.
            PilihBaris(.dgvAlternatif, "id_alternatif", "90")
            .btnHapus.PerformClick()
            Assert.Equal({"1", "2", "3", "4"}, IsiKolom(.dgvAlternatif, "id_alternatif"))
        End With
    End Sub

    <Fact>
    Public Sub DataKriteriaAddsEditsAndDeletesARow()
        Forms.FormMain.DataKriteriaToolStripMenuItem.PerformClick()
        With Forms.FormKriteria
            ' Criterion 1 is the only cost criterion among the six seed rows.
            Assert.Equal({"cost", "benefit", "benefit", "benefit", "benefit", "benefit"}, IsiKolom(.dgvKriteria, "costbenefit"))

            .txtIdKriteria.Text = "90"
            .txtNamaKriteria.Text = "Baterai"
            .cmbCostBenefit.SelectedItem = "benefit"
            .btnTambah.PerformClick()

            PilihBaris(.dgvKriteria, "id_kriteria", "1")
            Assert.Equal("cost", .cmbCostBenefit.Text)
            PilihBaris(.dgvKriteria, "id_kriteria", "90")
            .txtNamaKriteria.Text = "Berat"
            .cmbCostBenefit.SelectedItem = "cost"
            .btnSimpan.PerformClick()
            ' Simpan refilled the grid, so row 90 has to be picked again before its saved values
            ' can be read. It is still the current row when Hapus runs.
            PilihBaris(.dgvKriteria, "id_kriteria", "90")
            Assert.Equal("Berat", .txtNamaKriteria.Text)
            Assert.Equal("cost", .cmbCostBenefit.Text)

            .btnHapus.PerformClick()
            Assert.Equal({"1", "2", "3", "4", "5", "6"}, IsiKolom(.dgvKriteria, "id_kriteria"))
        End With
    End Sub

    <Fact>
    Public Sub DataAlternatifKriteriaSetsAScoreThatAnalisaUses()
        Forms.FormMain.DataAlternatifKriteriaToolStripMenuItem.PerformClick()
        With Forms.FormAlternatifKriteria
            ' 24 rows is 4 alternatives × 6 criteria, one joined row for each pair.
            Assert.Equal(24, .dgvAlternatifKriteria.Rows.Count)

            ' Lumia on Harga: deleted, saved again (a new row), then changed
            PilihBaris(.dgvAlternatifKriteria, "nama_alternatif", "Lumia")
            ' Lumia's rows are sorted by id_kriteria, and the first of them is Harga.
            Assert.Equal("Harga", .cmbKriteria.Text)
            ' Hapus deletes the pair that SelectionChanged put into the two combos, which leaves
            ' 23 rows.
            .btnHapus.PerformClick()
            Assert.Equal(23, .dgvAlternatifKriteria.Rows.Count)
            .cmbAlternatif.Text = "Lumia"
            .cmbKriteria.Text = "Harga"
            .txtNilai.Text = "4000"
            ' That pair no longer exists, so the UPDATE changes 0 rows and btnSimpan goes on to
            ' the INSERT, bringing the count back to 24.
            .btnSimpan.PerformClick()
            Assert.Equal(24, .dgvAlternatifKriteria.Rows.Count)

            ' The refill moved the current row away from Lumia. This time the UPDATE changes one
            ' row, so no INSERT follows.
            PilihBaris(.dgvAlternatifKriteria, "nama_alternatif", "Lumia")
            .txtNilai.Text = "1000"
            .btnSimpan.PerformClick()
            ' Picking the row by its value checks that the 1000 landed on the Lumia–Harga pair.
            PilihBaris(.dgvAlternatifKriteria, "nilai", "1000")
            Assert.Equal("Lumia Harga", .cmbAlternatif.Text & " " & .cmbKriteria.Text)
        End With
        Forms.FormMain.AnalisaToolStripMenuItem1.PerformClick()
        Forms.FormAnalisa.btnHitung.PerformClick()
        ' Lumia comes out best only if FormAnalisa reads the changed score from the database.
        Assert.StartsWith("Alternatif Terbaik = Lumia", Forms.FormAnalisa.lbHasil.Text)

        With Forms.FormAlternatifKriteria
            PilihBaris(.dgvAlternatifKriteria, "nilai", "1000")
            ' Puts the seed score back, because AnalisaTests expects RankingAwal from the
            ' database.
            .txtNilai.Text = "4000"
            .btnSimpan.PerformClick()
        End With
    End Sub

    <Fact>
    Public Sub AnEmptyBoxIsRefusedAndNothingWritten()
        Forms.FormMain.DataAlternatifToolStripMenuItem.PerformClick()
        Forms.FormAlternatif.txtIdAlternatif.Text = "91"
        Forms.FormAlternatif.txtNamaAlternatif.Text = ""
        ' The empty name is refused before any SQL runs, so the grid still holds the four seed
        ' rows.
        Assert.Equal({"Data Alternatif"}, TutupMsgBox(AddressOf Forms.FormAlternatif.btnTambah.PerformClick))
        Assert.Equal(4, Forms.FormAlternatif.dgvAlternatif.Rows.Count)

        Forms.FormMain.DataKriteriaToolStripMenuItem.PerformClick()
        Forms.FormKriteria.txtIdKriteria.Text = "91"
        Forms.FormKriteria.txtNamaKriteria.Text = "Baterai"
        ' With no selection, cmbCostBenefit.Text is empty, which jalankan refuses.
        Forms.FormKriteria.cmbCostBenefit.SelectedIndex = -1
        Assert.Equal({"Data Kriteria"}, TutupMsgBox(AddressOf Forms.FormKriteria.btnTambah.PerformClick))
        Assert.Equal(6, Forms.FormKriteria.dgvKriteria.Rows.Count)

        Forms.FormMain.DataAlternatifKriteriaToolStripMenuItem.PerformClick()
        Forms.FormAlternatifKriteria.txtNilai.Text = "mahal"
        ' "mahal" fails IsNumeric, so jalankan returns -1 rather than 0. btnSimpan therefore skips
        ' the INSERT and shows only one message box, and the first score stays 3500.
        Assert.Equal({"Data Alternatif Kriteria"}, TutupMsgBox(AddressOf Forms.FormAlternatifKriteria.btnSimpan.PerformClick))
        Assert.Equal("3500", Forms.FormAlternatifKriteria.dgvAlternatifKriteria.Rows(0).Cells("nilai").Value.ToString())
    End Sub
End Class
