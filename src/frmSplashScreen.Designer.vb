<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplashScreen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PBoxLogo = New System.Windows.Forms.PictureBox()
        Me.lblProgrammname = New System.Windows.Forms.Label()
        Me.lblBeschreibung = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        CType(Me.PBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBoxLogo
        '
        Me.PBoxLogo.Image = Global.Sahne.My.Resources.Resources.SahneLogo
        Me.PBoxLogo.Location = New System.Drawing.Point(20, 20)
        Me.PBoxLogo.Name = "PBoxLogo"
        Me.PBoxLogo.Size = New System.Drawing.Size(128, 128)
        Me.PBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PBoxLogo.TabIndex = 0
        Me.PBoxLogo.TabStop = False
        '
        'lblProgrammname
        '
        Me.lblProgrammname.AutoSize = True
        Me.lblProgrammname.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgrammname.Location = New System.Drawing.Point(170, 30)
        Me.lblProgrammname.Name = "lblProgrammname"
        Me.lblProgrammname.Size = New System.Drawing.Size(106, 37)
        Me.lblProgrammname.TabIndex = 1
        Me.lblProgrammname.Text = "Sahne"
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.AutoSize = True
        Me.lblBeschreibung.Location = New System.Drawing.Point(174, 80)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.Size = New System.Drawing.Size(150, 13)
        Me.lblBeschreibung.TabIndex = 2
        Me.lblBeschreibung.Text = "Intrastat-Meldung aus büro+"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(174, 120)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(42, 13)
        Me.lblVersion.TabIndex = 3
        Me.lblVersion.Text = "Version"
        '
        'frmSplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(400, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblBeschreibung)
        Me.Controls.Add(Me.lblProgrammname)
        Me.Controls.Add(Me.PBoxLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sahne"
        CType(Me.PBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblProgrammname As System.Windows.Forms.Label
    Friend WithEvents lblBeschreibung As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label

End Class
