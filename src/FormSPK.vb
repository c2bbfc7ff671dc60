Public Class FormSPK

    'Deklarasi variabel global
    Dim alternatif() = {"Galaxy", "Iphone", "BB", "Lumia"} 'deklarasi variabel alternatif pada sistem pendukung keputusan
    Dim kriteria() = {"Harga", "Kualitas", "Fitur", "Populer", "Purna Jual", "Garansi"} 'deklarasi variabel kriteria pada SPK
    ''' <summary>
    ''' This array must have one entry per criterion; only the exact string "cost" is treated as
    ''' cost, and any other value counts as benefit.
    ''' </summary>
    Dim costbenefit() = {"cost", "benefit", "benefit", "benefit", "benefit", "benefit"} 'deklarasi variabel costbenefit pada SPK
    ''' <summary>
    ''' Rows follow alternatif and columns follow kriteria and costbenefit, so the table must stay 4
    ''' by 6 to match those arrays.
    ''' </summary>
    Dim alternatifkriteria(,) = {{3500, 70, 10, 80, 3000, 36}, {4500, 90, 10, 60, 2500, 48}, {4000, 80, 9, 90, 2000, 48}, {4000, 70, 8, 50, 1500, 60}} 'deklarasi variabel alternatifkriteria pada SPK
    Dim perbandingankriteria(,) 'deklarasi variabel perbandingankriteria pada SPK
    Dim jk() 'deklarasi variabel jk pada SPK
    Dim nk(,) 'deklarasi variabel nk pada SPK
    Dim jnk() 'deklarasi variabel jnk pada SPK
    Dim w(), kw(), t, ri, ci, cr 'deklarasi variabel w, kw, t, ri, ci, cr pada SPK
    Dim nilaimin(), minkar(,), jmlmin(), normmin(,) 'deklarasi variabel nilaimin, minkar, jmlmin, normmin pada SPK
    Dim hsl(), hasilranking(), alternatifranking() 'deklarasi variabel hsl, hasilranking, alternatifranking pada SPK

    Dim cmb() As ComboBox 'pendeklarasian array cmb() array kosong 
    Dim lbl() As Label 'pendeklarasian array lbl() array kosong 

    ''' <summary>
    ''' Shows a 2-D array with one ListView row per first index and one column per second index.
    ''' Every cell is converted with ToString, so no cell may be Nothing.
    ''' </summary>
    Sub tampilLV(ByVal lv As ListView, ByVal arrdata(,) As Object) 'fungsi Listview menerima inputan data
        lv.Items.Clear() 'membuat list-item kosong
        lv.Columns.Clear() 'kolom dibuat kosong

        Dim a, b As Integer, c() As String 'deklarasi variabel c array string kosong
        For a = 0 To UBound(arrdata, 2) 'mengulang pada setiap kolom
            lv.Columns.Add("") 'menambahkan kolom baru
        Next
        For a = 0 To UBound(arrdata) 'mengulang pada setiap baris
            ReDim c(UBound(arrdata, 2)) 'menambahkan jumlah maksimal array
            For b = 0 To UBound(arrdata, 2) 'mengulang pada setiap kolom
                c(b) = arrdata(a, b).ToString 'c(b) mendapatkan data dari array arrdata
            Next
            lv.Items.Add(New ListViewItem(c)) 'menambahkan baris listview baru
        Next
    End Sub

    ''' <summary>
    ''' Shows a 1-D array as a single row, one column per element.
    ''' </summary>
    Sub tampilLVbaris(ByVal lv As ListView, ByVal arrdata() As Object)
        lv.Items.Clear() 'membuat list-item kosong
        lv.Columns.Clear() 'kolom dibuat kosong

        Dim a As Integer, c() As String
        For a = 0 To UBound(arrdata) 'mengulang pada setiap baris
            lv.Columns.Add("") 'menambahkan kolom baru
        Next
        ReDim c(UBound(arrdata)) 'menambahkan jumlah maksimal array
        For a = 0 To UBound(arrdata) 'mengulang pada setiap baris
            c(a) = arrdata(a).ToString 'c(a) mendapatkan data dari array arrdata
        Next
        lv.Items.Add(New ListViewItem(c)) 'menambahkan baris listview baru
    End Sub

    ''' <summary>
    ''' Shows a 1-D array as a single column, one row per element.
    ''' </summary>
    Sub tampilLVkolom(ByVal lv As ListView, ByVal arrdata() As Object)
        lv.Items.Clear() 'membuat list-item kosong
        lv.Columns.Clear() 'kolom dibuat kosong
        lv.Columns.Add("") 'menambahkan kolom baru

        Dim a As Integer, c() As String
        For a = 0 To UBound(arrdata) 'mengulang pada setiap baris
            ReDim c(0) 'menambahkan jumlah maksimal array
            c(0) = arrdata(a).ToString 'c(0) mendapatkan data dari array arrdata
            lv.Items.Add(New ListViewItem(c)) 'menambahkan baris listview baru
        Next
    End Sub

    Private Sub FormSPK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '--untuk menampilkan label, dan combobox

        Dim i, j As Integer, k As Integer = -1
        ' Each pair i < j gets one label and one combo box, numbered k in row-major order; with
        ' six criteria that is 6*5/2 = 15 boxes, k = 0..14. The defaults below and the read-back
        ' in btnHitung_Click depend on this same k order.
        For i = 0 To UBound(kriteria) 'mengulang pada setiap baris
            For j = 0 To UBound(kriteria) 'mengulang pada setiap kolom
                If i < j Then 'penentuan index dari array i harus lebih kecil dari array j
                    'melakukan proses penambahan label pada masing-masing tampilan GUI
                    k = k + 1
                    'penambahan index array lbl
                    ReDim Preserve lbl(k)
                    'pembuatan object label baru
                    lbl(k) = New Label
                    lbl(k).Text = kriteria(i) & " - " & kriteria(j)
                    lbl(k).Visible = True
                    lbl(k).Top = 45 + k * 30
                    lbl(k).Left = 10
                    lbl(k).Width = 120
                    Me.Controls.Add(lbl(k)) 'Menambahkan variabel label1 ke form

                    'melakukan proses penambahan combo box pada masing-masing tampilan GUI
                    'penambahan index array cmb
                    ReDim Preserve cmb(k)
                    'pembuatan object combo box baru
                    cmb(k) = New ComboBox
                    cmb(k).Visible = True
                    cmb(k).Top = 45 + k * 30
                    cmb(k).Left = 130
                    cmb(k).Width = 250
                    ' The order of these items is the SelectedIndex table in btnHitung_Click: 0..5
                    ' give 1, 3, 5, 7, 9, 2 and 6..10 give the reciprocals 1/3, 1/5, 1/7, 1/9,
                    ' 1/2. Reordering items here changes the values read there.
                    cmb(k).Items.Add(kriteria(i) & " Sama Penting Dengan " & kriteria(j) & " (Nilai=1)") 'penambahan item pada combobox
                    cmb(k).Items.Add(kriteria(i) & " Sedikit Lebih Penting Dari " & kriteria(j) & " (Nilai=3)")
                    cmb(k).Items.Add(kriteria(i) & " Lebih Penting Dari " & kriteria(j) & " (Nilai=5)")
                    cmb(k).Items.Add(kriteria(i) & " Lebih Mutlak Penting Dari " & kriteria(j) & " (Nilai=7)")
                    cmb(k).Items.Add(kriteria(i) & " Mutlak Penting Dari " & kriteria(j) & " (Nilai=9)")
                    cmb(k).Items.Add(kriteria(i) & " Nilai Berdekatan Dengan " & kriteria(j) & " (Nilai=2)")
                    cmb(k).Items.Add(kriteria(j) & " Sedikit Lebih Penting Dari " & kriteria(i) & " (Nilai=1/3)")
                    cmb(k).Items.Add(kriteria(j) & " Lebih Penting Dari " & kriteria(i) & " (Nilai=1/5)")
                    cmb(k).Items.Add(kriteria(j) & " Lebih Mutlak Penting Dari " & kriteria(i) & " (Nilai=1/7)")
                    cmb(k).Items.Add(kriteria(j) & " Mutlak Penting Dari " & kriteria(i) & " (Nilai=1/9)")
                    cmb(k).Items.Add(kriteria(j) & " Nilai Berdekatan Dengan " & kriteria(i) & " (Nilai=1/2)")
                    Me.Controls.Add(cmb(k)) 'menambahkan variabel combobox ke form
                End If
            Next
        Next

        'memberikan nilai index awal untuk combobox
        ' These indices address cmb by the k order above, so they only fit while kriteria keeps
        ' six entries.
        cmb(0).SelectedIndex = 2
        cmb(1).SelectedIndex = 2
        cmb(2).SelectedIndex = 2
        cmb(3).SelectedIndex = 1
        cmb(4).SelectedIndex = 1
        cmb(5).SelectedIndex = 0
        cmb(6).SelectedIndex = 0
        cmb(7).SelectedIndex = 6
        cmb(8).SelectedIndex = 6
        cmb(9).SelectedIndex = 0
        cmb(10).SelectedIndex = 6
        cmb(11).SelectedIndex = 6
        cmb(12).SelectedIndex = 6
        cmb(13).SelectedIndex = 6
        cmb(14).SelectedIndex = 0

    End Sub

    Private Sub btnPerhitungan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPerhitungan.Click
        ' Widening the form to the working area exposes the step-by-step lists placed right of x =
        ' 400.
        Me.Height = 754
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width
        Me.Top = 0
        Me.Left = 0
    End Sub

    Private Sub btnHitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHitung.Click
        ' k starts at -1 so that the first pair increments it to 0, matching the numbering used in
        ' FormSPK_Load.
        Dim i, j As Integer, tmp As Object, k As Integer = -1

        ReDim perbandingankriteria(UBound(kriteria), UBound(kriteria)) 'menambahkan jumlah maksimal array
        'memberikan nilai untuk perbandingan kriteria
        For i = 0 To UBound(kriteria)
            For j = 0 To UBound(kriteria)
                If i < j Then
                    k = k + 1
                    'Memberikan nilai array cmb
                    tmp = 1 'tanpa pilihan sama dengan Sama Penting
                    If cmb(k).SelectedIndex = 0 Then
                        tmp = 1
                    ElseIf cmb(k).SelectedIndex = 1 Then
                        tmp = 3
                    ElseIf cmb(k).SelectedIndex = 2 Then
                        tmp = 5
                    ElseIf cmb(k).SelectedIndex = 3 Then
                        tmp = 7
                    ElseIf cmb(k).SelectedIndex = 4 Then
                        tmp = 9
                    ElseIf cmb(k).SelectedIndex = 5 Then
                        tmp = 2
                    ElseIf cmb(k).SelectedIndex = 6 Then
                        tmp = 1 / 3
                    ElseIf cmb(k).SelectedIndex = 7 Then
                        tmp = 1 / 5
                    ElseIf cmb(k).SelectedIndex = 8 Then
                        tmp = 1 / 7
                    ElseIf cmb(k).SelectedIndex = 9 Then
                        tmp = 1 / 9
                    ElseIf cmb(k).SelectedIndex = 10 Then
                        tmp = 1 / 2
                    End If

                    'Memberikan nilai array perbandingankriteria
                    perbandingankriteria(i, j) = tmp 'Memberikan nilai
                    ' The diagonal is set inside the pair loop; with two or more criteria every
                    ' index appears in some pair, so every diagonal cell gets 1.
                    perbandingankriteria(i, i) = 1 'index yang sama selalu bernilai 1
                    perbandingankriteria(j, j) = 1 'index yang sama selalu bernilai 1
                    ' The lower triangle is the reciprocal of the upper one, e.g. a(i,j) = 5 gives
                    ' a(j,i) = 0.2.
                    perbandingankriteria(j, i) = 1 / tmp 'Kebalikan dari nilai
                End If
            Next
        Next

        'Menampilkan hasil pada listview
        tampilLV(lvPerbandinganKriteria, perbandingankriteria)

        'Menentukan jumlah jk
        ReDim jk(UBound(kriteria)) 'menambahkan jumlah maksimal array jk
        For i = 0 To UBound(kriteria) 'mengulang pada setiap kolom
            jk(i) = 0 'mengisi array dengan nilai default 0
            For j = 0 To UBound(kriteria)
                jk(i) = jk(i) + perbandingankriteria(j, i) 'menjumlahkan angka pada setiap kolom
            Next
        Next

        'Menentukan nilai nk
        ReDim nk(UBound(kriteria), UBound(kriteria)) 'menambahkan jumlah maksimal array nk
        ' Dividing by the column sum makes each column of nk add up to 1.
        For i = 0 To UBound(kriteria) 'mengulang pada setiap baris
            For j = 0 To UBound(kriteria) 'mengulang pada setiap kolom
                'mengisi array angka pada setiap kolom
                nk(i, j) = perbandingankriteria(i, j) / jk(j)
            Next
        Next

        'Menentukan nilai jnk
        ReDim jnk(UBound(kriteria)) 'menambahkan jumlah maksimal array jnk
        For i = 0 To UBound(kriteria) 'mengulang pada setiap baris
            jnk(i) = 0 'mengisi array dengan nilai default 0
            For j = 0 To UBound(kriteria) 'mengulang pada setiap kolom
                jnk(i) = jnk(i) + nk(i, j) 'mengisi array angka pada baris
            Next
        Next

        'Menentukan nilai w
        ReDim w(UBound(kriteria)) 'menambahkan jumlah maksimal array w
        For i = 0 To UBound(kriteria) 'mengulang pada setiap baris
            ' Each row of nk sums to jnk, and the n columns each add up to 1, so the jnk values
            ' total n and the weights w total 1.
            w(i) = jnk(i) / kriteria.Length 'mengisi pada setiap baris
        Next

        'Menentukan nilai kw
        ReDim kw(UBound(kriteria)) 'menambahkan jumlah maksimal array kw
        For i = 0 To UBound(kriteria) 'mengulang pada setiap baris
            kw(i) = 0 'mengisi nilai default 0 pada array
            For j = 0 To UBound(kriteria) 'mengulang pada setiap kolom
                'mengisi angka pada array kw pada setiap baris dan kolom
                kw(i) = kw(i) + perbandingankriteria(i, j) * w(j)
            Next
        Next

        't
        t = 0
        ' For a fully consistent matrix every kw(i)/w(i) equals n, so t = n and ci = 0; larger t
        ' means less consistent judgements.
        For i = 0 To UBound(kriteria) 'mengulang pada setiap baris
            't ditambah hasil bagi kw dengan w
            t = t + kw(i) / w(i)
        Next
        't = total pada hasil bagi kw dengan w dibagi jumlah kriteria
        t = t / kriteria.Length

        'ci
        ci = (t - kriteria.Length) / (kriteria.Length - 1)

        'ri
        ' ri depends only on the number of criteria; with the six criteria here 1.24 is used.
        If kriteria.Length = 3 Then
            ri = 0.58
        ElseIf kriteria.Length = 4 Then
            ri = 0.9
        ElseIf kriteria.Length = 5 Then
            ri = 1.12
        ElseIf kriteria.Length = 6 Then
            ri = 1.24
        ElseIf kriteria.Length <= 2 Then
            ' The small nonzero value keeps cr = ci / ri from dividing by zero.
            ri = 0.01
        ElseIf kriteria.Length >= 7 Then
            ri = 1.32
        End If

        'cr
        cr = ci / ri

        'nilaimin
        ReDim nilaimin(UBound(kriteria))
        For i = 0 To UBound(kriteria)
            ' The starting values assume every table value lies between -1000000 and 1000000.
            nilaimin(i) = 1000000
            ' For a cost criterion nilaimin holds the column minimum; for a benefit criterion it
            ' holds the column maximum.
            If costbenefit(i) = "cost" Then
                'cari nilai minimum
                For j = 0 To UBound(alternatif)
                    If nilaimin(i) > alternatifkriteria(j, i) Then
                        nilaimin(i) = alternatifkriteria(j, i)
                    End If
                Next
            Else
                'cari nilai maximum
                nilaimin(i) = -1000000
                For j = 0 To UBound(alternatif)
                    If nilaimin(i) < alternatifkriteria(j, i) Then
                        nilaimin(i) = alternatifkriteria(j, i)
                    End If
                Next
            End If
        Next

        'minkar
        ReDim minkar(UBound(alternatif), UBound(kriteria))
        For i = 0 To UBound(alternatif)
            For j = 0 To UBound(kriteria)
                If costbenefit(j) = "cost" Then
                    ' Both branches put the best alternative at 1 and the others below it: Harga
                    ' 3500/4500 gives about 0.778 for Iphone, and Kualitas 70/90 gives about 0.778
                    ' for Galaxy.
                    minkar(i, j) = nilaimin(j) / alternatifkriteria(i, j)
                Else
                    minkar(i, j) = alternatifkriteria(i, j) / nilaimin(j)
                End If
            Next
        Next

        'jmlmin
        ReDim jmlmin(UBound(kriteria))
        For i = 0 To UBound(kriteria)
            jmlmin(i) = 0
            For j = 0 To UBound(alternatif)
                jmlmin(i) = jmlmin(i) + minkar(j, i)
            Next
        Next

        'normmin
        ReDim normmin(UBound(alternatif), UBound(kriteria))
        For i = 0 To UBound(alternatif)
            For j = 0 To UBound(kriteria)
                ' After this each criterion column of normmin adds up to 1.
                normmin(i, j) = minkar(i, j) / jmlmin(j)
            Next
        Next

        'Hasil perbandingan kriteria
        ReDim hsl(UBound(alternatif))
        For i = 0 To UBound(alternatif)
            hsl(i) = 0
            For j = 0 To UBound(kriteria)
                ' Since the normmin columns and the weights w each total 1, the hsl values of all
                ' alternatives together total 1.
                hsl(i) = hsl(i) + normmin(i, j) * w(j)
            Next
        Next

        'Pengurutan data
        Dim hsltmp, alternatiftmp
        ReDim alternatifranking(UBound(alternatif))
        ReDim hasilranking(UBound(alternatif))
        ' The scores and names are copied so that hsl and alternatif keep their original order for
        ' their own lists.
        For i = 0 To UBound(alternatif)
            hasilranking(i) = hsl(i)
            alternatifranking(i) = alternatif(i)
        Next
        ' This is a descending exchange sort that swaps a score and its name together, so each
        ' name stays paired with its score; the strict > leaves equal scores unswapped.
        For i = 0 To UBound(alternatif)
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

        '--tampilkan hasil

        'alternatif
        tampilLVbaris(lvAlternatif, alternatif)

        'kriteria
        tampilLVbaris(lvKriteria, kriteria)

        'costbenefit
        tampilLVbaris(lvCostBenefit, costbenefit)

        'alternatifkriteria
        tampilLV(lvAlternatifKriteria, alternatifkriteria)

        'perbandingankriteria
        tampilLV(lvPerbandinganKriteria, perbandingankriteria)

        'jk
        tampilLVbaris(lvJk, jk)

        'nk
        tampilLV(lvNk, nk)

        'jnk
        tampilLVkolom(lvJnk, jnk)

        'w
        tampilLVkolom(lvW, w)

        'kw
        tampilLVkolom(lvKw, kw)

        't
        lblT.Text = "t = " & t

        'ci
        lblCi.Text = "ci = " & ci

        'cr
        lblCr.Text = "cr = " & cr

        'nilaimin
        tampilLVkolom(lvNilaiMin, nilaimin)

        'minkar
        tampilLV(lvMinKar, minkar)

        'jmlmin
        tampilLVkolom(lvJmlMin, jmlmin)

        'normmin
        tampilLV(lvNormMin, normmin)

        'hsl
        tampilLVkolom(lvHasil, hsl)

        'hasil ranking
        tampilLVkolom(lvHasilRanking, hasilranking)

        'alternatif ranking
        tampilLVkolom(lvAlternatifRanking, alternatifranking)

        'tampilkan hasil akhir

        'reset listview hasil
        lvHasilAnalisa.Items.Clear()
        lvHasilAnalisa.Columns.Clear()
        lvHasilAnalisa.Columns.Add("Ranking")
        lvHasilAnalisa.Columns.Add("Alternatif Produk")
        lvHasilAnalisa.Columns.Add("Nilai")


        'isi listview
        For i = 0 To UBound(hasilranking)
            Dim tmphasil(2) As String
            tmphasil(0) = (i + 1).ToString
            tmphasil(1) = alternatifranking(i).ToString
            tmphasil(2) = hasilranking(i).ToString
            lvHasilAnalisa.Items.Add(New ListViewItem(tmphasil))
        Next
        ' After the descending sort, index 0 holds the highest score.
        lbHasil.Text = "Alternatif Terbaik = " & alternatifranking(0).ToString & " dengan Nilai Terbesar = " & hasilranking(0).ToString

        Me.Height = 754
        ' Narrowing back to 410 hides the step lists again and leaves the input side and the final
        ' ranking visible.
        Me.Width = 410
    End Sub

End Class
