Public Class arret
    ''' <summary>
    ''' Total delay in seconds, copied into arret_cours when the countdown starts.
    ''' </summary>
    Public temps_restant As Integer
    Public texte_message As String
    Public programme, arguments As String


    Private Sub frm_arret_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_action.Text = "Shutdown"
        bulle_site.SetToolTip(logo, "Follow me on DeviantART:" & vbCr & "http://artist.example/")
        ' arret_cours is shown at load without an owner, then shown again by cmd_programme_Click.
        arret_cours.Show(Nothing)
    End Sub

    Private Sub cmd_programme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_programme.Click
        ' Val gives 0 for empty or non-numeric text, so blank boxes add nothing; e.g. 1 h, 30 min,
        ' 15 s gives 3600 + 1800 + 15 = 5415 s.
        Dim heures As Integer = Val(txt_heures.Text) * 3600    '1h = 3600s
        Dim minutes As Integer = Val(txt_minutes.Text) * 60
        Dim secondes As Integer = Val(txt_secondes.Text)
        temps_restant = heures + minutes + secondes
        arret_cours.temps_restant = temps_restant
        arret_cours.action = txt_action.Text
        ' The timer is enabled only after the delay and action are set, so its first tick sees
        ' both.
        arret_cours.Timer1.Enabled = True
        Me.Visible = False
        arret_cours.Visible = True
    End Sub

    Private Sub cmd_quitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_quitter.Click
        End
    End Sub

    Private Sub logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles logo.Click
        Dim programme_explorer As String
        ' The browser path is built from the PROGRAMFILES environment variable.
        programme_explorer = Environ("PROGRAMFILES")
        Shell(programme_explorer & "\Internet Explorer\iexplore.exe http://artist.example/", AppWinStyle.NormalFocus)
    End Sub

    Private Sub txt_action_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_action.SelectedIndexChanged
        ' The message is asked for each time this entry is chosen.
        If txt_action.Text = "Show a message" Then
            texte_message = InputBox("Type in the message you want to appear:")
        End If
    End Sub
End Class
