Module ModuleKoneksi

    'Koneksi ke database db_ahp di SQL Server komputer ini, dengan login SQL Server
    Public strkoneksi As String = "Data Source=localhost;Initial Catalog=db_ahp;User ID=sa;Password=ahp"

End Module
