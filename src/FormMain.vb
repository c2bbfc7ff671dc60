''' <summary>
''' Main window whose menu opens the program's other forms through their default instances and
''' tracks whether a user is signed in. The public userlogin field holds the current user name, and
''' the menu items' Enabled flags mirror that state. Load and Logout both put the menu into the same
''' signed-out layout: Login enabled, while Logout, password change and the data menus are disabled.
''' Nothing in this class sets userlogin or re-enables those items. The analysis and
''' decision-support items are never disabled here, so they stay reachable while signed out.
''' </summary>
Public Class FormMain

    ''' <summary>
    ''' An empty string means nobody is signed in, and Logout resets it to that value.
    ''' </summary>
    Public userlogin As String = ""


    ''' <summary>
    ''' End stops the whole process at once, without closing forms normally or raising their
    ''' FormClosing events.
    ''' </summary>
    Private Sub KeluarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeluarToolStripMenuItem.Click
        End
    End Sub

    Private Sub LoginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginToolStripMenuItem.Click
        ' Showing a default instance reuses that form while it is still open, so repeated clicks
        ' do not stack new login windows.
        FormLogin.Show()
    End Sub

    Private Sub LogoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoutToolStripMenuItem.Click

        userlogin = ""

        LoginToolStripMenuItem.Enabled = True
        LogoutToolStripMenuItem.Enabled = False
        GantiPasswordToolStripMenuItem.Enabled = False

        DataAlternatifToolStripMenuItem.Enabled = False
        DataAlternatifKriteriaToolStripMenuItem.Enabled = False
        DataKriteriaToolStripMenuItem.Enabled = False

        DataAlternatifKriteriaToolStripMenuItem.Enabled = False
    End Sub

    Private Sub GantiPasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GantiPasswordToolStripMenuItem.Click
        FormGantiPassword.Show()
    End Sub

    Private Sub DataAlternatifToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataAlternatifToolStripMenuItem.Click
        FormAlternatif.Show()
    End Sub

    Private Sub DataKriteriaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataKriteriaToolStripMenuItem.Click
        FormKriteria.Show()
    End Sub

    Private Sub DataAlternatifKriteriaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataAlternatifKriteriaToolStripMenuItem.Click
        FormAlternatifKriteria.Show()
    End Sub

    Private Sub AnalisaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalisaToolStripMenuItem1.Click
        FormAnalisa.Show()
    End Sub

    ''' <summary>
    ''' Starts signed out, matching the layout Logout restores, so both paths must be edited
    ''' together.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoginToolStripMenuItem.Enabled = True
        LogoutToolStripMenuItem.Enabled = False
        GantiPasswordToolStripMenuItem.Enabled = False

        DataAlternatifToolStripMenuItem.Enabled = False
        DataAlternatifKriteriaToolStripMenuItem.Enabled = False
        DataKriteriaToolStripMenuItem.Enabled = False

        DataAlternatifKriteriaToolStripMenuItem.Enabled = False
    End Sub

    Private Sub SPKMetodeAHPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPKMetodeAHPToolStripMenuItem.Click
        FormSPK.Show()
    End Sub
End Class
