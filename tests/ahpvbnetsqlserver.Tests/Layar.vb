<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does, through their default instances. Each test starts
''' from a new FormMain and closes every form it opened when it ends.
''' </summary>
Public MustInherit Class Layar
    Implements IDisposable

    Friend ReadOnly Property Forms As Global.ahp_vb_net_sqlserver.My.MyProject.MyForms
        Get
            Return Global.ahp_vb_net_sqlserver.My.MyProject.Forms
        End Get
    End Property

    Protected Sub New()
        Forms.FormMain.Show()
    End Sub

    ''' <summary>Runs the action, closes each MsgBox that it shows and returns their captions.</summary>
    Protected Function TutupMsgBox(ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           captions.Add(f.Text)
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return captions
    End Function

    Protected Function Login(ByVal username As String, ByVal password As String) As List(Of String)
        Forms.FormMain.LoginToolStripMenuItem.PerformClick()
        Forms.FormLogin.txtUsername.Text = username
        Forms.FormLogin.txtPassword.Text = password
        Return TutupMsgBox(AddressOf Forms.FormLogin.btnLogin.PerformClick)
    End Function

    Protected Function GantiPassword(ByVal lama As String, ByVal baru As String) As List(Of String)
        Forms.FormMain.GantiPasswordToolStripMenuItem.PerformClick()
        Forms.FormGantiPassword.txtPasswordLama.Text = lama
        Forms.FormGantiPassword.txtPasswordBaru.Text = baru
        Return TutupMsgBox(AddressOf Forms.FormGantiPassword.btnSimpan.PerformClick)
    End Function

    ''' <summary>Whether Login, Logout, Ganti Password and the three Data items are on.</summary>
    Protected Function MenuLogin() As Boolean()
        With Forms.FormMain
            Return {.LoginToolStripMenuItem.Enabled, .LogoutToolStripMenuItem.Enabled, .GantiPasswordToolStripMenuItem.Enabled,
                    .DataAlternatifToolStripMenuItem.Enabled, .DataKriteriaToolStripMenuItem.Enabled, .DataAlternatifKriteriaToolStripMenuItem.Enabled}
        End With
    End Function

    ''' <summary>Picks the grid row whose column holds the value, as a click on it does.</summary>
    Protected Sub PilihBaris(ByVal grid As DataGridView, ByVal column As String, ByVal value As String)
        Dim row = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(column).Value.ToString() = value)
        grid.CurrentCell = row.Cells(0)
    End Sub

    Protected Function IsiKolom(ByVal grid As DataGridView, ByVal column As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(column).Value.ToString()).ToArray()
    End Function

    ''' <summary>The ranking list of FormSPK or FormAnalisa: name and score per row.</summary>
    Protected Function Ranking(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & " " & i.SubItems(2).Text).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
End Class
