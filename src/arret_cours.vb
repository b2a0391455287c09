' A countdown window that runs one chosen action when its counter reaches zero. The load handler
' hides the form and records the labels' default color, and the caller must set temps_restant and
' action before Timer1 is enabled. Each Timer1 tick decreases the counter, colors the labels, and
' handles the action string that matches. When the countdown ends, it either runs the action or
' resets the window. The closing handlers stop the timer, reset the labels and show arret again.
Imports System.Windows.Forms
Imports FixSoft.Fixed.Forms


Partial Public Class arret_cours
    Inherits FixSoft.Fixed.Forms.HyperAero

    ''' <summary>
    ''' The counter drops by one on each tick, and the labels show it as seconds. At zero or below,
    ''' the selected action runs.
    ''' </summary>
    Public temps_restant As Integer
    ''' <summary>
    ''' Timer1_Tick compares this with exact strings. Any other value still counts down and changes
    ''' color, but it sets no text and does nothing at zero.
    ''' </summary>
    Public action As String
    
    ''' <summary>
    ''' The labels' default color, restored whenever the window goes back to idle.
    ''' </summary>
    Dim couleur As Color

    ''' <summary>
    ''' The primary monitor size, taken at load. dheight and dwidth hold its two parts.
    ''' </summary>
    Public desktopSize As Size
    Public dheight, dwidth As Integer

    Private Sub arret_cours_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Shows arret again on every close, whatever the reason.
        Shutdown_Delayer_Aero.arret.Visible = True
        ' Closing by hand only hides the window, so the same window shows the next countdown.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

    Private Sub arret_cours_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        desktopSize = System.Windows.Forms.SystemInformation.PrimaryMonitorSize        'obtenir taille de l'écran
        dheight = desktopSize.Height
        dwidth = desktopSize.Width

        ' This must be read before any tick turns the labels red. Otherwise the later restores
        ' would put red back.
        couleur = lbl_status.ForeColor
        Me.Visible = False
    End Sub

    'actions lors de la fermeture du programme
    Private Sub arret_cours_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing

        ' Runs on the same closing event. Stopping the timer first keeps a pending tick from
        ' changing the labels after they are reset.
        Timer1.Enabled = False
        lbl_status.Text = "Currently"
        lbl_temps.Text = "no action"
        lbl_status.ForeColor = couleur
        lbl_temps.ForeColor = couleur
        arret.Visible = True
        Me.Visible = False

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The counter can go below zero if the action is unknown, because only a matched action
        ' stops the timer.
        temps_restant -= 1

        ' The labels turn red for the last 300. For example, 301 becomes 300 and stays in the
        ' default color, while the next tick's 299 turns red. The Else branch restores the color
        ' if a new, longer countdown starts.
        If temps_restant < 300 Then
            If lbl_status.ForeColor <> Color.Red Then
                lbl_status.ForeColor = Color.Red
                lbl_temps.ForeColor = Color.Red
            End If
        Else
            If lbl_status.ForeColor <> couleur Then
                lbl_status.ForeColor = couleur
                lbl_temps.ForeColor = couleur
            End If
        End If


        ' At zero, the timer is stopped and the window is hidden before the modal MsgBox appears.
        ' This keeps further ticks from firing while the box is open.
        If action = "Show a message" Then
            If temps_restant <= 0 Then
                Timer1.Enabled = False
                lbl_status.Text = "Currently"
                lbl_temps.Text = "no action"
                lbl_status.ForeColor = couleur
                lbl_temps.ForeColor = couleur
                arret.Visible = True
                Me.Visible = False

                MsgBox(arret.texte_message, MsgBoxStyle.Information)
            Else
                If temps_restant > 60 Then
                    lbl_status.Text = "Time remaining:"
                    ' Minutes are rounded up: 125 s gives 3, exactly 120 s gives 2.
                    lbl_temps.Text = Str(Math.Ceiling(temps_restant / 60)) & " minutes"
                Else
                    lbl_status.Text = "Time remaining:"
                    ' Str puts a leading space before positive numbers, so "in" & Str(5) reads "in
                    ' 5".
                    lbl_temps.Text = Str(temps_restant) & " second(s)"
                End If
            End If
        End If

        If action = "Close session" Then
            If temps_restant <= 0 Then
                ' Unlike the message action, this branch leaves the labels and window as they are,
                ' and only stops the timer after LogOff returns.
                LogOff() 'Close session
                Timer1.Enabled = False
            Else
                ' At 61, Math.Ceiling(61/60) gives " 2 minutes". At exactly 60, the display
                ' switches to " 60 second(s)".
                If temps_restant > 60 Then
                    lbl_status.Text = "Session closing"
                    lbl_temps.Text = "in" & Str(Math.Ceiling(temps_restant / 60)) & " minutes"
                Else
                    lbl_status.Text = "Session closing"
                    lbl_temps.Text = "in" & Str(temps_restant) & " second(s)"
                End If
            End If
        End If

        If action = "Shutdown" Then
            If temps_restant <= 0 Then
                ShutDown(0)
                Timer1.Enabled = False
            Else
                If temps_restant > 60 Then
                    lbl_status.Text = "Computer shutdown"
                    lbl_temps.Text = "in" & Str(Math.Ceiling(temps_restant / 60)) & " minutes"
                Else
                    lbl_status.Text = "Computer shutdown"
                    lbl_temps.Text = "in" & Str(temps_restant) & " second(s)"
                End If
            End If
        End If

        If action = "Restart" Then
            If temps_restant <= 0 Then
                Restart(0)
                Timer1.Enabled = False
            Else
                If temps_restant > 60 Then
                    lbl_status.Text = "Computer restart"
                    lbl_temps.Text = "in" & Str(Math.Ceiling(temps_restant / 60)) & " minutes"
                Else
                    lbl_status.Text = "Computer restart"
                    lbl_temps.Text = "in" & Str(temps_restant) & " second(s)"
                End If
            End If
        End If

        If action = "Sleep" Then
            If temps_restant <= 0 Then
                Timer1.Enabled = False
                lbl_status.Text = "Currently"
                lbl_temps.Text = "no action"
                lbl_status.ForeColor = couleur
                lbl_temps.ForeColor = couleur
                arret.Visible = True
                Me.Visible = False

                ' The window is reset before StandBy is called, so it is already idle when the
                ' machine resumes.
                StandBy() 'StandBy
            Else
                If temps_restant > 60 Then
                    lbl_status.Text = "Computer sleep"
                    lbl_temps.Text = "in" & Str(Math.Ceiling(temps_restant / 60)) & " minutes"
                Else
                    lbl_status.Text = "Computer sleep"
                    lbl_temps.Text = "in" & Str(temps_restant) & " second(s)"
                End If
            End If
        End If

        If action = "Hibernate" Then
            If temps_restant <= 0 Then
                ' Here the action comes first, and the reset runs only once Hibernate returns.
                Hibernate()
                Timer1.Enabled = False
                lbl_status.Text = "Currently"
                lbl_temps.Text = "no action"
                lbl_status.ForeColor = couleur
                lbl_temps.ForeColor = couleur
                arret.Visible = True
                Me.Visible = False
            Else
                If temps_restant > 60 Then
                    lbl_status.Text = "Computer hibernation"
                    lbl_temps.Text = "in" & Str(Math.Ceiling(temps_restant / 60)) & " minutes"
                Else
                    lbl_status.Text = "Computer hibernation"
                    lbl_temps.Text = "in" & Str(temps_restant) & " second(s)"
                End If
            End If
        End If


    End Sub

End Class
