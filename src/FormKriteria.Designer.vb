<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKriteria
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdKriteria = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNamaKriteria = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbCostBenefit = New System.Windows.Forms.ComboBox()
        Me.btnTambah = New System.Windows.Forms.Button()
        Me.btnSimpan = New System.Windows.Forms.Button()
        Me.btnHapus = New System.Windows.Forms.Button()
        Me.dgvKriteria = New System.Windows.Forms.DataGridView()
        CType(Me.dgvKriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID Kriteria"
        '
        'txtIdKriteria
        '
        Me.txtIdKriteria.Location = New System.Drawing.Point(110, 12)
        Me.txtIdKriteria.Name = "txtIdKriteria"
        Me.txtIdKriteria.Size = New System.Drawing.Size(80, 20)
        Me.txtIdKriteria.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nama Kriteria"
        '
        'txtNamaKriteria
        '
        Me.txtNamaKriteria.Location = New System.Drawing.Point(110, 38)
        Me.txtNamaKriteria.Name = "txtNamaKriteria"
        Me.txtNamaKriteria.Size = New System.Drawing.Size(250, 20)
        Me.txtNamaKriteria.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cost / Benefit"
        '
        'cmbCostBenefit
        '
        Me.cmbCostBenefit.Location = New System.Drawing.Point(110, 64)
        Me.cmbCostBenefit.Name = "cmbCostBenefit"
        Me.cmbCostBenefit.Size = New System.Drawing.Size(120, 21)
        Me.cmbCostBenefit.TabIndex = 5
        Me.cmbCostBenefit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCostBenefit.Items.AddRange(New Object() {"cost", "benefit"})
        '
        'btnTambah
        '
        Me.btnTambah.Location = New System.Drawing.Point(282, 62)
        Me.btnTambah.Name = "btnTambah"
        Me.btnTambah.Size = New System.Drawing.Size(75, 23)
        Me.btnTambah.TabIndex = 6
        Me.btnTambah.Text = "Tambah"
        Me.btnTambah.UseVisualStyleBackColor = True
        '
        'btnSimpan
        '
        Me.btnSimpan.Location = New System.Drawing.Point(363, 62)
        Me.btnSimpan.Name = "btnSimpan"
        Me.btnSimpan.Size = New System.Drawing.Size(75, 23)
        Me.btnSimpan.TabIndex = 7
        Me.btnSimpan.Text = "Simpan"
        Me.btnSimpan.UseVisualStyleBackColor = True
        '
        'btnHapus
        '
        Me.btnHapus.Location = New System.Drawing.Point(444, 62)
        Me.btnHapus.Name = "btnHapus"
        Me.btnHapus.Size = New System.Drawing.Size(75, 23)
        Me.btnHapus.TabIndex = 8
        Me.btnHapus.Text = "Hapus"
        Me.btnHapus.UseVisualStyleBackColor = True
        '
        'dgvKriteria
        '
        Me.dgvKriteria.Location = New System.Drawing.Point(12, 120)
        Me.dgvKriteria.Name = "dgvKriteria"
        Me.dgvKriteria.Size = New System.Drawing.Size(496, 198)
        Me.dgvKriteria.TabIndex = 9
        Me.dgvKriteria.AllowUserToAddRows = False
        Me.dgvKriteria.AllowUserToDeleteRows = False
        Me.dgvKriteria.ReadOnly = True
        Me.dgvKriteria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'FormKriteria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 330)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtIdKriteria)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNamaKriteria)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbCostBenefit)
        Me.Controls.Add(Me.btnTambah)
        Me.Controls.Add(Me.btnSimpan)
        Me.Controls.Add(Me.btnHapus)
        Me.Controls.Add(Me.dgvKriteria)
        Me.Name = "FormKriteria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Kriteria"
        CType(Me.dgvKriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIdKriteria As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNamaKriteria As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbCostBenefit As System.Windows.Forms.ComboBox
    Friend WithEvents btnTambah As System.Windows.Forms.Button
    Friend WithEvents btnSimpan As System.Windows.Forms.Button
    Friend WithEvents btnHapus As System.Windows.Forms.Button
    Friend WithEvents dgvKriteria As System.Windows.Forms.DataGridView
End Class
