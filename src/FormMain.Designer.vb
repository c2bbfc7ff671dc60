<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GantiPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataAlternatifToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataKriteriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataAlternatifKriteriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalisaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SPKMetodeAHPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalisaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeluarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilityToolStripMenuItem, Me.DataToolStripMenuItem, Me.AnalisaToolStripMenuItem, Me.KeluarToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(717, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilityToolStripMenuItem
        '
        Me.UtilityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem, Me.LogoutToolStripMenuItem, Me.GantiPasswordToolStripMenuItem})
        Me.UtilityToolStripMenuItem.Name = "UtilityToolStripMenuItem"
        Me.UtilityToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.UtilityToolStripMenuItem.Text = "&Utility"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.LoginToolStripMenuItem.Text = "Logi&n"
        '
        'LogoutToolStripMenuItem
        '
        Me.LogoutToolStripMenuItem.Name = "LogoutToolStripMenuItem"
        Me.LogoutToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.LogoutToolStripMenuItem.Text = "L&ogout"
        '
        'GantiPasswordToolStripMenuItem
        '
        Me.GantiPasswordToolStripMenuItem.Name = "GantiPasswordToolStripMenuItem"
        Me.GantiPasswordToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.GantiPasswordToolStripMenuItem.Text = "Ganti &Password"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataAlternatifToolStripMenuItem, Me.DataKriteriaToolStripMenuItem, Me.DataAlternatifKriteriaToolStripMenuItem})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.DataToolStripMenuItem.Text = "&Data"
        '
        'DataAlternatifToolStripMenuItem
        '
        Me.DataAlternatifToolStripMenuItem.Name = "DataAlternatifToolStripMenuItem"
        Me.DataAlternatifToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.DataAlternatifToolStripMenuItem.Text = "Data &Alternatif"
        '
        'DataKriteriaToolStripMenuItem
        '
        Me.DataKriteriaToolStripMenuItem.Name = "DataKriteriaToolStripMenuItem"
        Me.DataKriteriaToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.DataKriteriaToolStripMenuItem.Text = "Data &Kriteria"
        '
        'DataAlternatifKriteriaToolStripMenuItem
        '
        Me.DataAlternatifKriteriaToolStripMenuItem.Name = "DataAlternatifKriteriaToolStripMenuItem"
        Me.DataAlternatifKriteriaToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.DataAlternatifKriteriaToolStripMenuItem.Text = "&Data Alternatif Kriteria"
        '
        'AnalisaToolStripMenuItem
        '
        Me.AnalisaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SPKMetodeAHPToolStripMenuItem, Me.AnalisaToolStripMenuItem1})
        Me.AnalisaToolStripMenuItem.Name = "AnalisaToolStripMenuItem"
        Me.AnalisaToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.AnalisaToolStripMenuItem.Text = "&Analisa"
        '
        'SPKMetodeAHPToolStripMenuItem
        '
        Me.SPKMetodeAHPToolStripMenuItem.Name = "SPKMetodeAHPToolStripMenuItem"
        Me.SPKMetodeAHPToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.SPKMetodeAHPToolStripMenuItem.Text = "SPK Metode AHP"
        '
        'AnalisaToolStripMenuItem1
        '
        Me.AnalisaToolStripMenuItem1.Name = "AnalisaToolStripMenuItem1"
        Me.AnalisaToolStripMenuItem1.Size = New System.Drawing.Size(165, 22)
        Me.AnalisaToolStripMenuItem1.Text = "&Analisa"
        '
        'KeluarToolStripMenuItem
        '
        Me.KeluarToolStripMenuItem.Name = "KeluarToolStripMenuItem"
        Me.KeluarToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.KeluarToolStripMenuItem.Text = "&Keluar"
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 431)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SPK Metode Analytic Hierarchy Process (AHP) - http://demo-site.example"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GantiPasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataAlternatifToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataKriteriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataAlternatifKriteriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalisaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SPKMetodeAHPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalisaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeluarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
