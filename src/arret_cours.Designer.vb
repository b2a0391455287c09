<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class arret_cours
    Inherits FixSoft.Fixed.Forms.HyperAero

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procÚdure suivante est requise par le Concepteur Windows Form
    'Elle peut ûtre modifiÚe à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'Úditeur de code.
    Friend WithEvents bulle_site As System.Windows.Forms.ToolTip
    Friend WithEvents timer As System.Windows.Forms.Timer
    Friend WithEvents lbl_heures As System.Windows.Forms.Label
    Friend WithEvents lbl_minutes As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_heures As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_minutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_secondes As System.Windows.Forms.NumericUpDown
    Friend WithEvents groupe_delai As System.Windows.Forms.GroupBox
    Friend WithEvents txt_action As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_action As System.Windows.Forms.Label
    Friend WithEvents cmd_programme As System.Windows.Forms.Button
    Friend WithEvents cmd_annuler As System.Windows.Forms.Button
    Friend WithEvents cmd_quitter As System.Windows.Forms.Button
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents status_gras As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbl_temps As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arret_cours))
        Me.lbl_status = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_temps = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl_status
        '
        Me.lbl_status.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_status.Location = New System.Drawing.Point(-18, 18)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(220, 17)
        Me.lbl_status.TabIndex = 1
        Me.lbl_status.Text = "Currently"
        Me.lbl_status.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'lbl_temps
        '
        Me.lbl_temps.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_temps.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_temps.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_temps.Location = New System.Drawing.Point(-18, 38)
        Me.lbl_temps.Name = "lbl_temps"
        Me.lbl_temps.Size = New System.Drawing.Size(220, 17)
        Me.lbl_temps.TabIndex = 3
        Me.lbl_temps.Text = "no action"
        Me.lbl_temps.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'arret_cours
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(184, 57)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.lbl_temps)
        Me.EndAnimationMode = FixSoft.Fixed.Forms.HyperAero.AnimationMode.Zoom
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(8, 8)
        Me.MinimizeBox = True
        Me.Name = "arret_cours"
        Me.RealIcon = CType(resources.GetObject("$this.RealIcon"), System.Drawing.Icon)
        Me.ShowIcon = False
        Me.StartAnimationMode = FixSoft.Fixed.Forms.HyperAero.AnimationMode.Zoom
        Me.StartSoundMode = FixSoft.Fixed.Forms.HyperAero.SoundMode.System
        Me.Text = ""
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
End Class
