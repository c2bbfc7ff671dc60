Imports System.Data.SqlClient

''' <summary>
''' Form that reads alternatives, criteria and scores, builds one combo box per pair of criteria,
''' and on Hitung computes weights, consistency and the ranking into the Object arrays below.
''' </summary>
Public Class FormAnalisa

    'Definisi Array-Array untuk menyimpan data-data dan nilai-nilai perhitungan
    Dim alternatif() ' Untuk menyimpan daftar Alternatif
    Dim kriteria() ' Untuk menyimpan daftar Kriteria
    Dim costbenefit() ' Untuk menyimpan daftar CostBenefit (C/B)
    Dim alternatifkriteria(,) ' Untuk menyimpan Alternatif Kriteria
    Dim perbandingankriteria(,) ' Untuk menyimpan perbandingan Kriteria
    Dim jk() ' Untuk menyimpan jumlah tiap kolom pada perbandingan kriteria
    Dim nk(,) ' Untuk menyimpan nilai tiap elemen dibagi jumlah kolom yang bersangkutan
    Dim jnk() ' Untuk menyimpan jumlah tiap baris pada nk
    ''' <summary>
    ''' w(i) is the mean of row i of nk, so the weights add up to 1.
    ''' </summary>
    Dim w() ' Untuk menyimpan Eigen Vector/nilai prioritas
    Dim kw() ' untuk menyimpan nilai perkalian masing-masing elemen pada kolom perbandingan kriteria dengan masing-masing elemen pada W
    Dim t ' untuk menyimpan jumlah tiap elemen pada nilai Kw dibagi nilai W yang bersangkutan
    Dim ri ' untuk menyimpan nilai random indeks
    Dim ci ' untuk menyimpan (t-n)/(n-1)
    Dim cr ' untuk menyimpan nilai CI/RI
    'ini array nilai minimum (cost) atau maksimum (benefit) tiap kriteria
    Dim nilaimin()
    'ini array array mincar alternatif dan kriteria
    Dim minkar(,)
    'jumlah per kolom array mincar alternatif kriteria
    Dim jmlmin()
    'min kar per jml min
    Dim normmin(,)
    'ini hasil akhir nya dari normmin * w
    Dim hsl()
    'ini array hasil ranking
    Dim hasilranking()
    Dim alternatifranking()
    'ini combobox dan label buat perbandingan kriteria
    Dim cmb() As System.Windows.Forms.ComboBox
    Dim lbl() As System.Windows.Forms.Label

    'Fungsi ini digunakan untuk menampilkan data ke ListView dengan memberikan 2 PARAMETER yaitu nama listview dan Array 
    Public Sub tampilLV(ByVal lv As ListView, ByVal arrdata(,) As Object)
        'fungsi clear() digunakan untuk membersihkan isi ListView
        lv.Items.Clear()
        'Fungsi Clear() yang ini membersihkan Judul Kolom
        lv.Columns.Clear()

        Dim x As Integer
        Dim ba() As String

        For x = 0 To UBound(arrdata, 2)
            'Untuk menambahkan nama kolom
            lv.Columns.Add("")
        Next

        For i = 0 To UBound(arrdata, 1)
            ' A fresh array per row, sized to the column count.
            ReDim ba(UBound(arrdata, 2))

            For j = 0 To UBound(arrdata, 2)
                'Untuk menambahkan nilai-nilai pada ListView
                ba(j) = arrdata(i, j).ToString()
            Next
            lv.Items.Add(New ListViewItem(ba))
        Next
    End Sub

    'Fungsi ini untuk menampilkan nilai pada array 1 dimensi per baris
    Public Sub tampilLVbaris(ByVal lv As ListView, ByVal arrdata() As Object)
        'fungsi clear() digunakan untuk membersihkan isi ListView
        lv.Items.Clear()
        'Fungsi Clear() yang ini membersihkan Judul Kolom
        lv.Columns.Clear()

        Dim x As Integer
        Dim ba() As String

        ' One column per element, with all values in a single row.
        For x = 0 To UBound(arrdata)
            'Untuk menambahkan nama kolom
            lv.Columns.Add("")
        Next
        ReDim ba(UBound(arrdata))

        For i = 0 To UBound(arrdata)
            'Untuk menambahkan nilai-nilai pada ListView
            ba(i) = arrdata(i).ToString()
        Next
        lv.Items.Add(New ListViewItem(ba))
    End Sub

    'Fungsi ini untuk menampilkan nilai pada array 1 dimensi per kolom
    Public Sub tampilLVkolom(ByVal lv As ListView, ByVal arrdata() As Object)
        'fungsi clear() digunakan untuk membersihkan isi ListView
        lv.Items.Clear()
        'Fungsi Clear() yang ini membersihkan Judul Kolom
        lv.Columns.Clear()

        ' Untuk menambahkan nama kolom
        lv.Columns.Add("")

        Dim ba() As String

        ' One item per element, all in a single column.
        For i = 0 To UBound(arrdata)
            ReDim ba(0)
            'Untuk menambahkan nilai-nilai pada ListView
            ba(0) = arrdata(i).ToString()

            lv.Items.Add(New ListViewItem(ba))
        Next
    End Sub

    Private Sub FormAnalisa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' membuka koneksi database
        Dim cn As New SqlConnection(strkoneksi)
        cn.Open()

        'mengisi data alternatif ke array
        Dim da1 As New SqlDataAdapter("SELECT * FROM alternatif ORDER BY id_alternatif", cn)
        'data alternatif itu ditaruh di data table ini
        Dim dt1 As New DataTable
        da1.Fill(dt1)

        ' Arrays are sized from row counts. Alternatives keep id_alternatif order and criteria
        ' keep id_kriteria order, so index i means the same record in every array.
        ReDim alternatif(dt1.Rows.Count - 1)

        Dim i, j, a, b, c As Integer

        'ngeloop data alternatif ke array
        For i = 0 To dt1.Rows.Count - 1
            alternatif(i) = dt1.Rows(i).Item("nama_alternatif").ToString
        Next

        'mengisi data kriteria ke array
        Dim da2 As New SqlDataAdapter("SELECT * FROM kriteria ORDER BY id_kriteria", cn)
        Dim dt2 As New DataTable
        da2.Fill(dt2)
        cn.Close()

        ReDim kriteria(dt2.Rows.Count - 1)
        ReDim costbenefit(dt2.Rows.Count - 1)

        For i = 0 To dt2.Rows.Count - 1
            kriteria(i) = dt2.Rows(i).Item("nama_kriteria").ToString
            costbenefit(i) = dt2.Rows(i).Item("costbenefit").ToString
        Next

        ' membuka koneksi database
        Dim cn2 As New SqlConnection(strkoneksi)
        cn2.Open()

        ' One query per (alternative, criterion) pair. A pair with no matching row leaves its
        ' element Nothing.
        ReDim alternatifkriteria(dt1.Rows.Count - 1, dt2.Rows.Count - 1)

        For i = 0 To dt1.Rows.Count - 1
            For j = 0 To dt2.Rows.Count - 1
                ' Mengambil data Alternatif Kriteria
                Dim alternatifkriteriaCommand As New SqlCommand("SELECT * FROM alternatif_kriteria WHERE id_alternatif = @id_alternatif AND id_kriteria = @id_kriteria", cn2)
                alternatifkriteriaCommand.Parameters.AddWithValue("@id_alternatif", Val(dt1.Rows(i).Item("id_alternatif").ToString))
                alternatifkriteriaCommand.Parameters.AddWithValue("@id_kriteria", Val(dt2.Rows(j).Item("id_kriteria").ToString))

                ' Membuat data reader
                Dim alternatifkriteriaRead As SqlDataReader

                ' Membaca data yang didapat
                alternatifkriteriaRead = alternatifkriteriaCommand.ExecuteReader
                ' Only the first matching row is read.
                If alternatifkriteriaRead.Read = True Then

                    alternatifkriteria(i, j) = alternatifkriteriaRead("nilai")
                End If

                ' Menutup data reader
                alternatifkriteriaRead.Close()
                ' Membuang objek command
                alternatifkriteriaCommand.Dispose()
            Next
        Next
        cn2.Close()


        ' c counts the pairs a < b in row-major order. With n criteria there are n(n-1)/2 pairs,
        ' e.g. 15 for 6. btnHitung walks the pairs in the same order, so cmb(c) stays tied to (a,
        ' b).
        c = -1
        'perbandingankriteria



        For a = 0 To UBound(kriteria)
            For b = 0 To UBound(kriteria)
                'bikin label
                If a < b Then

                    c = c + 1
                    ReDim Preserve lbl(c)
                    lbl(c) = New Label
                    lbl(c).Text = kriteria(a) & " - " & kriteria(b)
                    lbl(c).Visible = True
                    ' Each pair gets its own row, 30 px apart from 45 down, inside the left 390 px
                    ' that the form shows by default.
                    lbl(c).Top = 45 + (c * 30)
                    lbl(c).Left = 10
                    lbl(c).Width = 120
                    Me.Controls.Add(lbl(c))

                    'bikin combobox
                    ReDim Preserve cmb(c)
                    cmb(c) = New ComboBox
                    cmb(c).Visible = True
                    cmb(c).Top = 45 + (c * 30)
                    cmb(c).Left = 130
                    cmb(c).Width = 250

                    'penambahan items pada combobox
                    cmb(c).Items.Add(kriteria(a) & " Sama Penting Dengan " & kriteria(b) & " (Nilai=1)")
                    cmb(c).Items.Add(kriteria(a) & " Sedikit Lebih Penting Dari " & kriteria(b) & " (Nilai=3)")
                    cmb(c).Items.Add(kriteria(a) & " Lebih Penting Dari " & kriteria(b) & " (Nilai=5)")
                    cmb(c).Items.Add(kriteria(a) & " Lebih Mutlak Penting Dari " & kriteria(b) & " (Nilai=7)")
                    cmb(c).Items.Add(kriteria(a) & " Mutlak Penting Dari " & kriteria(b) & " (Nilai=9)")
                    cmb(c).Items.Add(kriteria(a) & " Nilai Berdekatan Dengan " & kriteria(b) & " (Nilai=2)")

                    cmb(c).Items.Add(kriteria(b) & " Sedikit Lebih Penting Dari " & kriteria(a) & " (Nilai=1/3)")
                    cmb(c).Items.Add(kriteria(b) & " Lebih Penting Dari " & kriteria(a) & " (Nilai=1/5)")
                    cmb(c).Items.Add(kriteria(b) & " Lebih Mutlak Penting Dari " & kriteria(a) & " (Nilai=1/7)")
                    cmb(c).Items.Add(kriteria(b) & " Mutlak Penting Dari " & kriteria(a) & " (Nilai=1/9)")
                    cmb(c).Items.Add(kriteria(b) & " Nilai Berdekatan Dengan " & kriteria(a) & " (Nilai=1/2)")

                    Me.Controls.Add(cmb(c))

                End If
            Next
        Next

        ' Default answers by pair index, for the pairs that exist: c is the last one, and fewer
        ' than six criteria make fewer than 15.
        If c >= 0 Then cmb(0).SelectedIndex = 2
        If c >= 1 Then cmb(1).SelectedIndex = 2
        If c >= 2 Then cmb(2).SelectedIndex = 2
        If c >= 3 Then cmb(3).SelectedIndex = 1
        If c >= 4 Then cmb(4).SelectedIndex = 1
        If c >= 5 Then cmb(5).SelectedIndex = 0
        If c >= 6 Then cmb(6).SelectedIndex = 0
        If c >= 7 Then cmb(7).SelectedIndex = 6
        If c >= 8 Then cmb(8).SelectedIndex = 6
        If c >= 9 Then cmb(9).SelectedIndex = 0
        If c >= 10 Then cmb(10).SelectedIndex = 6
        If c >= 11 Then cmb(11).SelectedIndex = 6
        If c >= 12 Then cmb(12).SelectedIndex = 6
        If c >= 13 Then cmb(13).SelectedIndex = 6
        If c >= 14 Then cmb(14).SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The form starts 399 wide, so only the inputs and result show. This widens it to the screen
    ''' to reveal the intermediate lists on the right.
    ''' </summary>
    Private Sub btnPerhitungan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPerhitungan.Click

        Me.Height = 754
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width 'lebar form = lebar layar
        Me.Top = 0
        Me.Left = 0


    End Sub

    Private Sub btnHitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHitung.Click


        Dim a, b As Integer
        Dim c, hsltmp
        Dim alternatiftmp

        Dim c2 = -1

        ' Every alternative needs a score on every criterion.
        For i = 0 To UBound(alternatif)
            For j = 0 To UBound(kriteria)
                If alternatifkriteria(i, j) Is Nothing Then
                    MsgBox("Nilai " & alternatif(i) & " pada kriteria " & kriteria(j) & " belum diisi", MsgBoxStyle.Exclamation, "Analisa")
                    Exit Sub
                End If
            Next
        Next

        ' The upper cell gets the chosen value, its mirror the reciprocal, and the diagonal 1.
        ' Example: 5 at (0,1) puts 0.2 at (1,0).
        ReDim perbandingankriteria(UBound(kriteria), UBound(kriteria))

        For a = 0 To UBound(kriteria)
            For b = 0 To UBound(kriteria)
                If a < b Then

                    c2 = c2 + 1

                    ' With no selection c stays 1, as Sama Penting.
                    c = 1
                    If cmb(c2).SelectedIndex = 0 Then
                        c = 1
                    ElseIf cmb(c2).SelectedIndex = 1 Then
                        c = 3
                    ElseIf cmb(c2).SelectedIndex = 2 Then
                        c = 5
                    ElseIf cmb(c2).SelectedIndex = 3 Then
                        c = 7
                    ElseIf cmb(c2).SelectedIndex = 4 Then
                        c = 9
                    ElseIf cmb(c2).SelectedIndex = 5 Then
                        c = 2
                    ElseIf cmb(c2).SelectedIndex = 6 Then
                        c = 1 / 3
                    ElseIf cmb(c2).SelectedIndex = 7 Then
                        c = 1 / 5
                    ElseIf cmb(c2).SelectedIndex = 8 Then
                        c = 1 / 7
                    ElseIf cmb(c2).SelectedIndex = 9 Then
                        c = 1 / 9
                    ElseIf cmb(c2).SelectedIndex = 10 Then
                        c = 1 / 2
                    End If

                    perbandingankriteria(a, b) = c
                    perbandingankriteria(a, a) = 1
                    perbandingankriteria(b, b) = 1
                    perbandingankriteria(b, a) = 1 / c

                End If

            Next

        Next

        tampilLV(lvPerbandinganKriteria, perbandingankriteria)

        'penjumlahan kolom
        ReDim jk(UBound(kriteria))

        ' jk(i) is the sum of column i.
        For i = 0 To UBound(kriteria)
            jk(i) = 0
            For j = 0 To UBound(kriteria)
                jk(i) = jk(i) + perbandingankriteria(j, i)
            Next
        Next

        'nilai kelipatan 
        ReDim nk(UBound(kriteria), UBound(kriteria))

        For i = 0 To UBound(kriteria)
            For j = 0 To UBound(kriteria)
                ' Example with [[1,3],[1/3,1]]: jk = 4/3 and 4, nk = [[0.75,0.75],[0.25,0.25]],
                ' jnk = 1.5 and 0.5, and w = 0.75 and 0.25.
                nk(i, j) = perbandingankriteria(i, j) / jk(j)
            Next
        Next

        'jumlah tiap baris nilai kelipatan
        ReDim jnk(UBound(kriteria))

        For i = 0 To UBound(kriteria)
            jnk(i) = 0
            For j = 0 To UBound(kriteria)
                jnk(i) = jnk(i) + (nk(i, j))
            Next
        Next

        ReDim w(UBound(kriteria))

        'Nilai Priority Vector
        For i = 0 To UBound(kriteria)
            w(i) = jnk(i) / kriteria.Length
        Next

        'perkalian perbandingan kriteria dengan W
        ReDim kw(UBound(kriteria))

        For i = 0 To UBound(kriteria)
            kw(i) = 0
            For j = 0 To UBound(kriteria)
                ' kw is the matrix times w. In the example kw = 1.5 and 0.5, so each kw(i)/w(i) is
                ' 2 and t = 2 = n.
                kw(i) = kw(i) + (perbandingankriteria(i, j) * w(j))
            Next
        Next

        t = 0

        For i = 0 To UBound(kriteria)
            t = t + (kw(i) / w(i))
        Next

        t = t / kriteria.Length

        ' ci measures how far t exceeds n. A fully consistent matrix gives 0, as in the example.
        ci = (t - kriteria.Length) / (kriteria.Length - 1)

        ' Random index by matrix size. Two or fewer criteria use 0.01, so cr = ci/ri has a nonzero
        ' divisor.
        If kriteria.Length = 3 Then
            ri = 0.58
        ElseIf kriteria.Length = 4 Then
            ri = 0.9
        ElseIf kriteria.Length = 5 Then
            ri = 1.12
        ElseIf kriteria.Length = 6 Then
            ri = 1.24
        ElseIf kriteria.Length <= 2 Then
            ri = 0.01
        ElseIf kriteria.Length >= 7 Then
            ri = 1.32
        End If

        cr = ci / ri

        ReDim nilaimin(UBound(kriteria))

        For i = 0 To UBound(kriteria)
            ' Any costbenefit other than exactly "cost" is treated as benefit. The start values of
            ' plus or minus 1000000 assume every score lies inside that range.
            nilaimin(i) = 1000000
            'bagian kriteria
            If costbenefit(i) = "cost" Then
                For j = 0 To UBound(alternatif)
                    If nilaimin(i) > alternatifkriteria(j, i) Then nilaimin(i) = alternatifkriteria(j, i)
                Next
            Else
                nilaimin(i) = -1000000
                For j = 0 To UBound(alternatif)
                    If nilaimin(i) < alternatifkriteria(j, i) Then nilaimin(i) = alternatifkriteria(j, i)
                Next
            End If
        Next

        'nilai minimum (cost) atau maksimum (benefit) setiap atribut

        ReDim minkar(UBound(alternatif), UBound(kriteria))
        For i = 0 To UBound(alternatif)
            For j = 0 To UBound(kriteria)
                ' Both ratios give the best alternative 1 and the rest less than 1. Example: cost
                ' scores 10 and 20 with minimum 10 give 1 and 0.5, jmlmin is 1.5, and normmin
                ' becomes 0.667 and 0.333.
                If costbenefit(j) = "cost" Then
                    'nilai minimum setiap kriteria dibagi nilai alternatif kriteria, dimasukin ke minkar
                    minkar(i, j) = nilaimin(j) / alternatifkriteria(i, j)
                Else
                    minkar(i, j) = alternatifkriteria(i, j) / nilaimin(j)
                End If
            Next
        Next
        ReDim jmlmin(UBound(kriteria))

        For i = 0 To UBound(kriteria)
            jmlmin(i) = 0
            For j = 0 To UBound(alternatif)
                jmlmin(i) = jmlmin(i) + minkar(j, i)
            Next
        Next

        ReDim normmin(UBound(alternatif), UBound(kriteria))

        For i = 0 To UBound(alternatif)
            For j = 0 To UBound(kriteria)
                ' Each column of normmin adds up to 1.
                normmin(i, j) = minkar(i, j) / jmlmin(j)
            Next
        Next

        'pokoknya normmin x w
        ReDim hsl(UBound(alternatif))

        For i = 0 To UBound(alternatif)
            hsl(i) = 0
            For j = 0 To UBound(kriteria)
                ' hsl(i) is the weighted sum of the normalised scores of alternative i.
                hsl(i) = hsl(i) + (normmin(i, j) * w(j))
            Next
        Next

        ReDim alternatifranking(UBound(alternatif))
        ReDim hasilranking(UBound(alternatif))

        For i = 0 To UBound(alternatif)
            hasilranking(i) = hsl(i)
            alternatifranking(i) = alternatif(i)
        Next

        ' mengurutkan hasil dari yang terbesar
        For i = 0 To UBound(alternatif)
            ' Exchange sort into descending order. alternatifranking is swapped together with
            ' hasilranking, so names stay with their scores. Strict > leaves equal scores
            ' unswapped.
            For j = i To UBound(alternatif)
                If hasilranking(j) > hasilranking(i) Then
                    hsltmp = hasilranking(i)
                    alternatiftmp = alternatifranking(i)
                    hasilranking(i) = hasilranking(j)
                    alternatifranking(i) = alternatifranking(j)
                    hasilranking(j) = hsltmp
                    alternatifranking(j) = alternatiftmp
                End If
            Next
        Next

        'bagian menampilkan ke listview
        tampilLVbaris(lvAlternatif, alternatif)
        tampilLVbaris(lvKriteria, kriteria)
        tampilLVbaris(lvCostBenefit, costbenefit)
        tampilLV(lvAlternatifKriteria, alternatifkriteria)
        tampilLV(lvPerbandinganKriteria, perbandingankriteria)
        tampilLVbaris(lvJk, jk)
        tampilLV(lvNk, nk)
        tampilLVkolom(lvJnk, jnk)
        tampilLVkolom(lvW, w)
        tampilLVkolom(lvKw, kw)

        lblT.Text = "t = " & t
        lblCi.Text = "ci = " & ci
        lblCr.Text = "cr = " & cr

        tampilLVkolom(lvNilaiMin, nilaimin)
        tampilLV(lvMinKar, minkar)
        tampilLVkolom(lvJmlMin, jmlmin)
        tampilLV(lvNormMin, normmin)
        tampilLVkolom(lvHasil, hsl)
        tampilLVkolom(lvHasilRanking, hasilranking)
        tampilLVkolom(lvAlternatifRanking, alternatifranking)
        lvHasilAnalisa.Items.Clear()
        lvHasilAnalisa.Columns.Clear()
        lvHasilAnalisa.Columns.Add("Ranking")
        lvHasilAnalisa.Columns.Add("Alternatif Produk")
        lvHasilAnalisa.Columns.Add("Nilai")

        For i = 0 To UBound(hasilranking)
            Dim ba(2) As String

            ba(0) = (i + 1).ToString
            ba(1) = alternatifranking(i).ToString
            ba(2) = hasilranking(i).ToString

            lvHasilAnalisa.Items.Add(New ListViewItem(ba))
        Next

        ' Index 0 holds the highest score after the sort. At least one alternative is needed.
        lbHasil.Text = "Alternatif Terbaik = " & alternatifranking(0).ToString & " dengan Nilai Terbesar = " & hasilranking(0).ToString

        ' Shrinks the form back to the left column after computing.
        Me.Height = 754
        Me.Width = 410

    End Sub
End Class
