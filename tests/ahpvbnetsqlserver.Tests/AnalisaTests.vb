''' <summary>Jobs 8 and 9: the AHP on FormSPK's sample and on the database.</summary>
Public Class AnalisaTests
    Inherits Layar

    ' Worked out by hand from FormSPK's sample and its default comparisons.
    Private ReadOnly RankingAwal As String() = {"Galaxy 0.2701", "BB 0.2490", "Iphone 0.2446", "Lumia 0.2364"}

    Private Function Dibulatkan(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & " " & CDbl(i.SubItems(2).Text).ToString("0.0000")).ToArray()
    End Function

    <Fact>
    Public Sub SpkRanksTheSampleByTheComparisons()
        Forms.FormMain.SPKMetodeAHPToolStripMenuItem.PerformClick()
        With Forms.FormSPK
            .btnHitung.PerformClick()
            Assert.Equal(RankingAwal, Dibulatkan(.lvHasilAnalisa))
            Assert.StartsWith("Alternatif Terbaik = Galaxy dengan Nilai Terbesar = 0.2701", .lbHasil.Text)
            Assert.StartsWith("t = 6.0578", .lblT.Text)
            Assert.StartsWith("ci = 0.01157", .lblCi.Text)
            Assert.StartsWith("cr = 0.00933", .lblCr.Text)

            ' Kualitas a little more important than Harga (1/2) puts Iphone second
            .Controls.OfType(Of ComboBox)().First().SelectedIndex = 10
            .btnHitung.PerformClick()
            Assert.Equal({"Galaxy 0.2656", "Iphone 0.2501", "BB 0.2495", "Lumia 0.2347"}, Dibulatkan(.lvHasilAnalisa))
            Assert.Equal(410, .Width)

            .btnPerhitungan.PerformClick()
            Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width, .Width)
        End With
    End Sub

    <Fact>
    Public Sub AnalisaGivesTheSameRankingFromTheDatabase()
        Forms.FormMain.SPKMetodeAHPToolStripMenuItem.PerformClick()
        Forms.FormSPK.btnHitung.PerformClick()
        Forms.FormMain.AnalisaToolStripMenuItem1.PerformClick()
        Forms.FormAnalisa.btnHitung.PerformClick()

        Assert.Equal(RankingAwal, Dibulatkan(Forms.FormAnalisa.lvHasilAnalisa))
        Assert.Equal(Ranking(Forms.FormSPK.lvHasilAnalisa), Ranking(Forms.FormAnalisa.lvHasilAnalisa))
        Assert.Equal(Forms.FormSPK.lblCr.Text, Forms.FormAnalisa.lblCr.Text)
    End Sub
End Class
