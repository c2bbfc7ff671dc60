<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAnalisa
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvKriteria = New System.Windows.Forms.ListView()
        Me.lvCostBenefit = New System.Windows.Forms.ListView()
        Me.lvAlternatif = New System.Windows.Forms.ListView()
        Me.lblCr = New System.Windows.Forms.Label()
        Me.lblCi = New System.Windows.Forms.Label()
        Me.lblT = New System.Windows.Forms.Label()
        Me.btnHitung = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lvJnk = New System.Windows.Forms.ListView()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lvPerbandinganKriteria = New System.Windows.Forms.ListView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnPerhitungan = New System.Windows.Forms.Button()
        Me.lbHasil = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lvHasilAnalisa = New System.Windows.Forms.ListView()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lvKw = New System.Windows.Forms.ListView()
        Me.lvW = New System.Windows.Forms.ListView()
        Me.lvAlternatifKriteria = New System.Windows.Forms.ListView()
        Me.lvHasil = New System.Windows.Forms.ListView()
        Me.lvJk = New System.Windows.Forms.ListView()
        Me.lvMinKar = New System.Windows.Forms.ListView()
        Me.lvNormMin = New System.Windows.Forms.ListView()
        Me.lvAlternatifRanking = New System.Windows.Forms.ListView()
        Me.lvHasilRanking = New System.Windows.Forms.ListView()
        Me.lvNk = New System.Windows.Forms.ListView()
        Me.lvJmlMin = New System.Windows.Forms.ListView()
        Me.lvNilaiMin = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(402, 390)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 207
        Me.Label4.Text = "CostBenefit"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(402, 273)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 208
        Me.Label2.Text = "Kriteria"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(402, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 206
        Me.Label1.Text = "Alternatif"
        '
        'lvKriteria
        '
        Me.lvKriteria.Location = New System.Drawing.Point(402, 289)
        Me.lvKriteria.Name = "lvKriteria"
        Me.lvKriteria.Size = New System.Drawing.Size(311, 88)
        Me.lvKriteria.TabIndex = 203
        Me.lvKriteria.UseCompatibleStateImageBehavior = False
        Me.lvKriteria.View = System.Windows.Forms.View.Details
        '
        'lvCostBenefit
        '
        Me.lvCostBenefit.Location = New System.Drawing.Point(402, 407)
        Me.lvCostBenefit.Name = "lvCostBenefit"
        Me.lvCostBenefit.Size = New System.Drawing.Size(311, 88)
        Me.lvCostBenefit.TabIndex = 204
        Me.lvCostBenefit.UseCompatibleStateImageBehavior = False
        Me.lvCostBenefit.View = System.Windows.Forms.View.Details
        '
        'lvAlternatif
        '
        Me.lvAlternatif.Location = New System.Drawing.Point(402, 174)
        Me.lvAlternatif.Name = "lvAlternatif"
        Me.lvAlternatif.Size = New System.Drawing.Size(311, 84)
        Me.lvAlternatif.TabIndex = 205
        Me.lvAlternatif.UseCompatibleStateImageBehavior = False
        Me.lvAlternatif.View = System.Windows.Forms.View.Details
        '
        'lblCr
        '
        Me.lblCr.AutoSize = True
        Me.lblCr.Location = New System.Drawing.Point(621, 678)
        Me.lblCr.Name = "lblCr"
        Me.lblCr.Size = New System.Drawing.Size(28, 13)
        Me.lblCr.TabIndex = 200
        Me.lblCr.Text = "cr = "
        '
        'lblCi
        '
        Me.lblCi.AutoSize = True
        Me.lblCi.Location = New System.Drawing.Point(519, 678)
        Me.lblCi.Name = "lblCi"
        Me.lblCi.Size = New System.Drawing.Size(27, 13)
        Me.lblCi.TabIndex = 201
        Me.lblCi.Text = "ci = "
        '
        'lblT
        '
        Me.lblT.AutoSize = True
        Me.lblT.Location = New System.Drawing.Point(399, 678)
        Me.lblT.Name = "lblT"
        Me.lblT.Size = New System.Drawing.Size(22, 13)
        Me.lblT.TabIndex = 202
        Me.lblT.Text = "t = "
        '
        'btnHitung
        '
        Me.btnHitung.Location = New System.Drawing.Point(307, 508)
        Me.btnHitung.Name = "btnHitung"
        Me.btnHitung.Size = New System.Drawing.Size(75, 23)
        Me.btnHitung.TabIndex = 199
        Me.btnHitung.Text = "Hitung"
        Me.btnHitung.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(729, 226)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 13)
        Me.Label19.TabIndex = 198
        Me.Label19.Text = "Jnk"
        '
        'lvJnk
        '
        Me.lvJnk.Location = New System.Drawing.Point(729, 242)
        Me.lvJnk.Name = "lvJnk"
        Me.lvJnk.Size = New System.Drawing.Size(309, 63)
        Me.lvJnk.TabIndex = 197
        Me.lvJnk.UseCompatibleStateImageBehavior = False
        Me.lvJnk.View = System.Windows.Forms.View.Details
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(399, 504)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 13)
        Me.Label18.TabIndex = 196
        Me.Label18.Text = "Perbandingan Kriteria"
        '
        'lvPerbandinganKriteria
        '
        Me.lvPerbandinganKriteria.Location = New System.Drawing.Point(399, 520)
        Me.lvPerbandinganKriteria.Name = "lvPerbandinganKriteria"
        Me.lvPerbandinganKriteria.Size = New System.Drawing.Size(311, 150)
        Me.lvPerbandinganKriteria.TabIndex = 195
        Me.lvPerbandinganKriteria.UseCompatibleStateImageBehavior = False
        Me.lvPerbandinganKriteria.View = System.Windows.Forms.View.Details
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(73, 13)
        Me.Label17.TabIndex = 194
        Me.Label17.Text = "Perbandingan"
        '
        'btnPerhitungan
        '
        Me.btnPerhitungan.Location = New System.Drawing.Point(307, 671)
        Me.btnPerhitungan.Name = "btnPerhitungan"
        Me.btnPerhitungan.Size = New System.Drawing.Size(75, 23)
        Me.btnPerhitungan.TabIndex = 193
        Me.btnPerhitungan.Text = "Perhitungan"
        Me.btnPerhitungan.UseVisualStyleBackColor = True
        '
        'lbHasil
        '
        Me.lbHasil.AutoSize = True
        Me.lbHasil.Location = New System.Drawing.Point(20, 649)
        Me.lbHasil.Name = "lbHasil"
        Me.lbHasil.Size = New System.Drawing.Size(0, 13)
        Me.lbHasil.TabIndex = 192
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 522)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 13)
        Me.Label16.TabIndex = 191
        Me.Label16.Text = "Hasil Analisa Produk"
        '
        'lvHasilAnalisa
        '
        Me.lvHasilAnalisa.Location = New System.Drawing.Point(14, 538)
        Me.lvHasilAnalisa.Name = "lvHasilAnalisa"
        Me.lvHasilAnalisa.Size = New System.Drawing.Size(368, 103)
        Me.lvHasilAnalisa.TabIndex = 190
        Me.lvHasilAnalisa.UseCompatibleStateImageBehavior = False
        Me.lvHasilAnalisa.View = System.Windows.Forms.View.Details
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(726, 406)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 13)
        Me.Label20.TabIndex = 181
        Me.Label20.Text = "Kw"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(726, 320)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 13)
        Me.Label10.TabIndex = 182
        Me.Label10.Text = "W"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(399, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 183
        Me.Label5.Text = "Alternatif Kriteria"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1049, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 184
        Me.Label9.Text = "NormMin"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1052, 267)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 179
        Me.Label14.Text = "Hasil"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(729, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 13)
        Me.Label12.TabIndex = 180
        Me.Label12.Text = "Jk"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(726, 582)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 185
        Me.Label8.Text = "MinKar"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1052, 529)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 13)
        Me.Label15.TabIndex = 188
        Me.Label15.Text = "Alternatif Ranking"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1052, 398)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 189
        Me.Label13.Text = "Hasil Ranking"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(729, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 186
        Me.Label11.Text = "Nk"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(1049, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 187
        Me.Label7.Text = "JmlMin"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(726, 496)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 178
        Me.Label6.Text = "NilaiMin"
        '
        'lvKw
        '
        Me.lvKw.Location = New System.Drawing.Point(729, 422)
        Me.lvKw.Name = "lvKw"
        Me.lvKw.Size = New System.Drawing.Size(309, 63)
        Me.lvKw.TabIndex = 169
        Me.lvKw.UseCompatibleStateImageBehavior = False
        Me.lvKw.View = System.Windows.Forms.View.Details
        '
        'lvW
        '
        Me.lvW.Location = New System.Drawing.Point(729, 336)
        Me.lvW.Name = "lvW"
        Me.lvW.Size = New System.Drawing.Size(309, 63)
        Me.lvW.TabIndex = 170
        Me.lvW.UseCompatibleStateImageBehavior = False
        Me.lvW.View = System.Windows.Forms.View.Details
        '
        'lvAlternatifKriteria
        '
        Me.lvAlternatifKriteria.Location = New System.Drawing.Point(399, 28)
        Me.lvAlternatifKriteria.Name = "lvAlternatifKriteria"
        Me.lvAlternatifKriteria.Size = New System.Drawing.Size(311, 119)
        Me.lvAlternatifKriteria.TabIndex = 171
        Me.lvAlternatifKriteria.UseCompatibleStateImageBehavior = False
        Me.lvAlternatifKriteria.View = System.Windows.Forms.View.Details
        '
        'lvHasil
        '
        Me.lvHasil.Location = New System.Drawing.Point(1052, 283)
        Me.lvHasil.Name = "lvHasil"
        Me.lvHasil.Size = New System.Drawing.Size(297, 105)
        Me.lvHasil.TabIndex = 172
        Me.lvHasil.UseCompatibleStateImageBehavior = False
        Me.lvHasil.View = System.Windows.Forms.View.Details
        '
        'lvJk
        '
        Me.lvJk.Location = New System.Drawing.Point(729, 28)
        Me.lvJk.Name = "lvJk"
        Me.lvJk.Size = New System.Drawing.Size(309, 60)
        Me.lvJk.TabIndex = 168
        Me.lvJk.UseCompatibleStateImageBehavior = False
        Me.lvJk.View = System.Windows.Forms.View.Details
        '
        'lvMinKar
        '
        Me.lvMinKar.Location = New System.Drawing.Point(729, 598)
        Me.lvMinKar.Name = "lvMinKar"
        Me.lvMinKar.Size = New System.Drawing.Size(309, 96)
        Me.lvMinKar.TabIndex = 166
        Me.lvMinKar.UseCompatibleStateImageBehavior = False
        Me.lvMinKar.View = System.Windows.Forms.View.Details
        '
        'lvNormMin
        '
        Me.lvNormMin.Location = New System.Drawing.Point(1052, 114)
        Me.lvNormMin.Name = "lvNormMin"
        Me.lvNormMin.Size = New System.Drawing.Size(297, 145)
        Me.lvNormMin.TabIndex = 167
        Me.lvNormMin.UseCompatibleStateImageBehavior = False
        Me.lvNormMin.View = System.Windows.Forms.View.Details
        '
        'lvAlternatifRanking
        '
        Me.lvAlternatifRanking.Location = New System.Drawing.Point(1052, 545)
        Me.lvAlternatifRanking.Name = "lvAlternatifRanking"
        Me.lvAlternatifRanking.Size = New System.Drawing.Size(297, 103)
        Me.lvAlternatifRanking.TabIndex = 175
        Me.lvAlternatifRanking.UseCompatibleStateImageBehavior = False
        Me.lvAlternatifRanking.View = System.Windows.Forms.View.Details
        '
        'lvHasilRanking
        '
        Me.lvHasilRanking.Location = New System.Drawing.Point(1052, 414)
        Me.lvHasilRanking.Name = "lvHasilRanking"
        Me.lvHasilRanking.Size = New System.Drawing.Size(297, 103)
        Me.lvHasilRanking.TabIndex = 176
        Me.lvHasilRanking.UseCompatibleStateImageBehavior = False
        Me.lvHasilRanking.View = System.Windows.Forms.View.Details
        '
        'lvNk
        '
        Me.lvNk.Location = New System.Drawing.Point(729, 114)
        Me.lvNk.Name = "lvNk"
        Me.lvNk.Size = New System.Drawing.Size(309, 109)
        Me.lvNk.TabIndex = 177
        Me.lvNk.UseCompatibleStateImageBehavior = False
        Me.lvNk.View = System.Windows.Forms.View.Details
        '
        'lvJmlMin
        '
        Me.lvJmlMin.Location = New System.Drawing.Point(1052, 28)
        Me.lvJmlMin.Name = "lvJmlMin"
        Me.lvJmlMin.Size = New System.Drawing.Size(297, 60)
        Me.lvJmlMin.TabIndex = 174
        Me.lvJmlMin.UseCompatibleStateImageBehavior = False
        Me.lvJmlMin.View = System.Windows.Forms.View.Details
        '
        'lvNilaiMin
        '
        Me.lvNilaiMin.Location = New System.Drawing.Point(729, 512)
        Me.lvNilaiMin.Name = "lvNilaiMin"
        Me.lvNilaiMin.Size = New System.Drawing.Size(309, 60)
        Me.lvNilaiMin.TabIndex = 173
        Me.lvNilaiMin.UseCompatibleStateImageBehavior = False
        Me.lvNilaiMin.View = System.Windows.Forms.View.Details
        '
        'FormAnalisa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(399, 705)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvKriteria)
        Me.Controls.Add(Me.lvCostBenefit)
        Me.Controls.Add(Me.lvAlternatif)
        Me.Controls.Add(Me.lblCr)
        Me.Controls.Add(Me.lblCi)
        Me.Controls.Add(Me.lblT)
        Me.Controls.Add(Me.btnHitung)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lvJnk)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lvPerbandinganKriteria)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.btnPerhitungan)
        Me.Controls.Add(Me.lbHasil)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lvHasilAnalisa)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lvKw)
        Me.Controls.Add(Me.lvW)
        Me.Controls.Add(Me.lvAlternatifKriteria)
        Me.Controls.Add(Me.lvHasil)
        Me.Controls.Add(Me.lvJk)
        Me.Controls.Add(Me.lvMinKar)
        Me.Controls.Add(Me.lvNormMin)
        Me.Controls.Add(Me.lvAlternatifRanking)
        Me.Controls.Add(Me.lvHasilRanking)
        Me.Controls.Add(Me.lvNk)
        Me.Controls.Add(Me.lvJmlMin)
        Me.Controls.Add(Me.lvNilaiMin)
        Me.Name = "FormAnalisa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pemilihan Produk dengan SPK Metode Analytic Hierarchy Process (AHP) - http://demoapps.example"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvKriteria As System.Windows.Forms.ListView
    Friend WithEvents lvCostBenefit As System.Windows.Forms.ListView
    Friend WithEvents lvAlternatif As System.Windows.Forms.ListView
    Friend WithEvents lblCr As System.Windows.Forms.Label
    Friend WithEvents lblCi As System.Windows.Forms.Label
    Friend WithEvents lblT As System.Windows.Forms.Label
    Friend WithEvents btnHitung As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lvJnk As System.Windows.Forms.ListView
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lvPerbandinganKriteria As System.Windows.Forms.ListView
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnPerhitungan As System.Windows.Forms.Button
    Friend WithEvents lbHasil As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lvHasilAnalisa As System.Windows.Forms.ListView
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lvKw As System.Windows.Forms.ListView
    Friend WithEvents lvW As System.Windows.Forms.ListView
    Friend WithEvents lvAlternatifKriteria As System.Windows.Forms.ListView
    Friend WithEvents lvHasil As System.Windows.Forms.ListView
    Friend WithEvents lvJk As System.Windows.Forms.ListView
    Friend WithEvents lvMinKar As System.Windows.Forms.ListView
    Friend WithEvents lvNormMin As System.Windows.Forms.ListView
    Friend WithEvents lvAlternatifRanking As System.Windows.Forms.ListView
    Friend WithEvents lvHasilRanking As System.Windows.Forms.ListView
    Friend WithEvents lvNk As System.Windows.Forms.ListView
    Friend WithEvents lvJmlMin As System.Windows.Forms.ListView
    Friend WithEvents lvNilaiMin As System.Windows.Forms.ListView
End Class
