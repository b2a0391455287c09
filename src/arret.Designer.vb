<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class arret
    Inherits FixSoft.Fixed.Forms.HyperAero

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arret))
        Me.bulle_site = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_heures = New System.Windows.Forms.Label
        Me.lbl_minutes = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_heures = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_minutes = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_secondes = New System.Windows.Forms.NumericUpDown
        Me.groupe_delai = New System.Windows.Forms.GroupBox
        Me.txt_action = New System.Windows.Forms.ComboBox
        Me.lbl_action = New System.Windows.Forms.Label
        Me.cmd_programme = New System.Windows.Forms.Button
        Me.cmd_quitter = New System.Windows.Forms.Button
        Me.logo = New System.Windows.Forms.PictureBox
        CType(Me.txt_heures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_minutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_secondes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupe_delai.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bulle_site
        '
        Me.bulle_site.ToolTipTitle = "Example Shutdown Delayer 1.2"
        '
        'lbl_heures
        '
        Me.lbl_heures.Location = New System.Drawing.Point(8, 22)
        Me.lbl_heures.Name = "lbl_heures"
        Me.lbl_heures.Size = New System.Drawing.Size(60, 13)
        Me.lbl_heures.TabIndex = 0
        Me.lbl_heures.Text = "Hour(s)"
        Me.lbl_heures.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_minutes
        '
        Me.lbl_minutes.Location = New System.Drawing.Point(74, 22)
        Me.lbl_minutes.Name = "lbl_minutes"
        Me.lbl_minutes.Size = New System.Drawing.Size(60, 13)
        Me.lbl_minutes.TabIndex = 1
        Me.lbl_minutes.Text = "Minute(s)"
        Me.lbl_minutes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(138, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Second(s)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_heures
        '
        Me.txt_heures.Location = New System.Drawing.Point(17, 46)
        Me.txt_heures.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt_heures.Name = "txt_heures"
        Me.txt_heures.Size = New System.Drawing.Size(40, 20)
        Me.txt_heures.TabIndex = 5
        Me.txt_heures.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(65, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = ":"
        '
        'txt_minutes
        '
        Me.txt_minutes.Location = New System.Drawing.Point(83, 46)
        Me.txt_minutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.txt_minutes.Name = "txt_minutes"
        Me.txt_minutes.Size = New System.Drawing.Size(40, 20)
        Me.txt_minutes.TabIndex = 6
        Me.txt_minutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_minutes.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(131, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = ":"
        '
        'txt_secondes
        '
        Me.txt_secondes.Location = New System.Drawing.Point(149, 46)
        Me.txt_secondes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.txt_secondes.Name = "txt_secondes"
        Me.txt_secondes.Size = New System.Drawing.Size(40, 20)
        Me.txt_secondes.TabIndex = 7
        Me.txt_secondes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'groupe_delai
        '
        Me.groupe_delai.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.groupe_delai.Controls.Add(Me.txt_secondes)
        Me.groupe_delai.Controls.Add(Me.Label2)
        Me.groupe_delai.Controls.Add(Me.txt_minutes)
        Me.groupe_delai.Controls.Add(Me.Label1)
        Me.groupe_delai.Controls.Add(Me.txt_heures)
        Me.groupe_delai.Controls.Add(Me.Label3)
        Me.groupe_delai.Controls.Add(Me.lbl_minutes)
        Me.groupe_delai.Controls.Add(Me.lbl_heures)
        Me.groupe_delai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.groupe_delai.Location = New System.Drawing.Point(12, 6)
        Me.groupe_delai.Name = "groupe_delai"
        Me.groupe_delai.Size = New System.Drawing.Size(210, 84)
        Me.groupe_delai.TabIndex = 0
        Me.groupe_delai.TabStop = False
        Me.groupe_delai.Text = "Delay before action"
        '
        'txt_action
        '
        Me.txt_action.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_action.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_action.FormattingEnabled = True
        Me.txt_action.Items.AddRange(New Object() {"Show a message", "Close session", "Shutdown", "Restart", "Sleep", "Hibernate"})
        Me.txt_action.Location = New System.Drawing.Point(94, 106)
        Me.txt_action.Name = "txt_action"
        Me.txt_action.Size = New System.Drawing.Size(120, 21)
        Me.txt_action.TabIndex = 1
        '
        'lbl_action
        '
        Me.lbl_action.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_action.AutoSize = True
        Me.lbl_action.Location = New System.Drawing.Point(20, 109)
        Me.lbl_action.Name = "lbl_action"
        Me.lbl_action.Size = New System.Drawing.Size(71, 13)
        Me.lbl_action.TabIndex = 2
        Me.lbl_action.Text = "Windows will:"
        '
        'cmd_programme
        '
        Me.cmd_programme.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmd_programme.Location = New System.Drawing.Point(92, 141)
        Me.cmd_programme.Name = "cmd_programme"
        Me.cmd_programme.Size = New System.Drawing.Size(130, 32)
        Me.cmd_programme.TabIndex = 3
        Me.cmd_programme.Text = "Plan action"
        Me.cmd_programme.UseVisualStyleBackColor = True
        '
        'cmd_quitter
        '
        Me.cmd_quitter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmd_quitter.Location = New System.Drawing.Point(92, 179)
        Me.cmd_quitter.Name = "cmd_quitter"
        Me.cmd_quitter.Size = New System.Drawing.Size(130, 24)
        Me.cmd_quitter.TabIndex = 5
        Me.cmd_quitter.Text = "Exit"
        Me.cmd_quitter.UseVisualStyleBackColor = True
        '
        'logo
        '
        Me.logo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(12, 145)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(68, 54)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.logo.TabIndex = 6
        Me.logo.TabStop = False
        '
        'arret
        '
        Me.AeroBackgroundEnabled = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(234, 214)
        Me.Controls.Add(Me.logo)
        Me.Controls.Add(Me.cmd_quitter)
        Me.Controls.Add(Me.cmd_programme)
        Me.Controls.Add(Me.lbl_action)
        Me.Controls.Add(Me.txt_action)
        Me.Controls.Add(Me.groupe_delai)
        Me.EndAnimationMode = FixSoft.Fixed.Forms.HyperAero.AnimationMode.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = True
        Me.Name = "arret"
        Me.RealIcon = CType(resources.GetObject("$this.RealIcon"), System.Drawing.Icon)
        Me.StartAnimationMode = FixSoft.Fixed.Forms.HyperAero.AnimationMode.None
        Me.StartSoundMode = FixSoft.Fixed.Forms.HyperAero.SoundMode.None
        Me.Text = "Shutdown Delayer"
        CType(Me.txt_heures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_minutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_secondes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupe_delai.ResumeLayout(False)
        Me.groupe_delai.PerformLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bulle_site As System.Windows.Forms.ToolTip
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
    Friend WithEvents cmd_quitter As System.Windows.Forms.Button
    Friend WithEvents logo As System.Windows.Forms.PictureBox
End Class
