''' <summary>Jobs 8 and 9: the AHP on FormSPK's sample and on the database.</summary>
Public Class AnalisaTests
    Inherits Layar

    ' Worked out by hand from FormSPK's sample and its default comparisons.
    Private ReadOnly RankingAwal As String() = {"Galaxy 0.2701", "BB 0.2490", "Iphone 0.2446", "Lumia 0.2364"}

    ''' <summary>
    ''' Turns each item into its column-1 text and its column-2 score rounded to four places, so
    ''' rankings compare without floating-point noise; for example, a score of 0.27012 gives "Galaxy
    ''' 0.2701".
    ''' </summary>
    Private Function Dibulatkan(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & " " & CDbl(i.SubItems(2).Text).ToString("0.0000")).ToArray()
    End Function

    <Fact>
    Public Sub SpkRanksTheSampleByTheComparisons()
        Forms.FormMain.SPKMetodeAHPToolStripMenuItem.PerformClick()
        With Forms.FormSPK
            ' Fifteen pairs, each of two different criteria and none twice
            Assert.Equal(15, .Controls.OfType(Of Label)().Select(Function(l) l.Text).Where(Function(t) t.Contains(" - ")).Distinct().Count())
            ' Computing with the untouched default comparisons must give RankingAwal.
            .btnHitung.PerformClick()
            Assert.Equal(RankingAwal, Dibulatkan(.lvHasilAnalisa))
            Assert.StartsWith("Alternatif Terbaik = Galaxy dengan Nilai Terbesar = 0.2701", .lbHasil.Text)
            ' StartsWith lets the labels carry more digits. The three figures agree with the usual
            ' AHP formulas for six criteria: ci = (6.0578 - 6) / 5 ≈ 0.0116, and cr = ci / 1.24,
            ' the random index for n = 6, ≈ 0.0093.
            Assert.StartsWith("t = 6.0578", .lblT.Text)
            Assert.StartsWith("ci = 0.01157", .lblCi.Text)
            Assert.StartsWith("cr = 0.00933", .lblCr.Text)

            ' Kualitas a little more important than Harga (1/2) puts Iphone second
            .Controls.OfType(Of ComboBox)().First().SelectedIndex = 10
            .btnHitung.PerformClick()
            Assert.Equal({"Galaxy 0.2656", "Iphone 0.2501", "BB 0.2495", "Lumia 0.2347"}, Dibulatkan(.lvHasilAnalisa))
            ' Computing leaves the form at its narrow width of 410. Only btnPerhitungan widens it
            ' to the screen's working area.
            Assert.Equal(410, .Width)

            .btnPerhitungan.PerformClick()
            Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width, .Width)
        End With
    End Sub

    <Fact>
    Public Sub AnalisaGivesTheSameRankingFromTheDatabase()
        Forms.FormMain.SPKMetodeAHPToolStripMenuItem.PerformClick()
        ' FormSPK is computed first so that its list and lblCr can be compared with FormAnalisa's
        ' results.
        Forms.FormSPK.btnHitung.PerformClick()
        Forms.FormMain.AnalisaToolStripMenuItem1.PerformClick()
        Forms.FormAnalisa.btnHitung.PerformClick()

        Assert.Equal(RankingAwal, Dibulatkan(Forms.FormAnalisa.lvHasilAnalisa))
        Assert.Equal(Ranking(Forms.FormSPK.lvHasilAnalisa), Ranking(Forms.FormAnalisa.lvHasilAnalisa))
        Assert.Equal(Forms.FormSPK.lblCr.Text, Forms.FormAnalisa.lblCr.Text)

        ' A box with no choice counts as Sama Penting
        Forms.FormAnalisa.Controls.OfType(Of ComboBox)().First().SelectedIndex = -1
        Forms.FormAnalisa.btnHitung.PerformClick()
        ' Clearing the first box changes one pair from its default, so the scores move away from
        ' RankingAwal while Galaxy stays first.
        Assert.Equal({"Galaxy 0.2672", "BB 0.2493", "Iphone 0.2484", "Lumia 0.2351"}, Dibulatkan(Forms.FormAnalisa.lvHasilAnalisa))
    End Sub

    <Fact>
    Public Sub AnalisaTakesFewerCriteriaAndRefusesAMissingScore()
        ' Login is needed first because the Data menu items stay disabled until FormLogin's
        ' handler enables them.
        Login("admin", "admin")

        ' Five criteria: ten pairs, with the first ten defaults
        Forms.FormMain.DataKriteriaToolStripMenuItem.PerformClick()
        ' Deleting criterion 6 leaves five criteria, which gives 5 × 4 / 2 = 10 pairs instead of 6
        ' × 5 / 2 = 15.
        PilihBaris(Forms.FormKriteria.dgvKriteria, "id_kriteria", "6")
        Forms.FormKriteria.btnHapus.PerformClick()
        Forms.FormMain.AnalisaToolStripMenuItem1.PerformClick()
        Forms.FormAnalisa.btnHitung.PerformClick()
        Assert.Equal({"Galaxy 0.2826", "BB 0.2555", "Iphone 0.2412", "Lumia 0.2207"}, Dibulatkan(Forms.FormAnalisa.lvHasilAnalisa))
        Forms.FormAnalisa.Close()
        ' Criterion 6 is added back as a benefit criterion so that later tests find six criteria
        ' again.
        Forms.FormKriteria.txtIdKriteria.Text = "6"
        Forms.FormKriteria.txtNamaKriteria.Text = "Garansi"
        Forms.FormKriteria.cmbCostBenefit.SelectedItem = "benefit"
        Forms.FormKriteria.btnTambah.PerformClick()

        ' An alternative with no scores yet
        Forms.FormMain.DataAlternatifToolStripMenuItem.PerformClick()
        Forms.FormAlternatif.txtIdAlternatif.Text = "90"
        Forms.FormAlternatif.txtNamaAlternatif.Text = "Nokia"
        Forms.FormAlternatif.btnTambah.PerformClick()
        Forms.FormMain.AnalisaToolStripMenuItem1.PerformClick()
        ' Nokia has no rows in alternatif_kriteria, so computing must raise exactly one message
        ' box, titled Analisa, and fill no ranking.
        Assert.Equal({"Analisa"}, TutupMsgBox(AddressOf Forms.FormAnalisa.btnHitung.PerformClick))
        Assert.Empty(Forms.FormAnalisa.lvHasilAnalisa.Items)
        ' Nokia is deleted through FormAlternatif's own DELETE, leaving the four seed
        ' alternatives.
        PilihBaris(Forms.FormAlternatif.dgvAlternatif, "id_alternatif", "90")
        Forms.FormAlternatif.btnHapus.PerformClick()
    End Sub
End Class
