<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPasswordInputBox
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
        Me.lblKennwortVorgabe = New System.Windows.Forms.Label
        Me.lblKennwort = New System.Windows.Forms.Label
        Me.txtKennwort = New System.Windows.Forms.TextBox
        Me.lblHinweis = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdAbbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblKennwortVorgabe
        '
        Me.lblKennwortVorgabe.AutoSize = True
        Me.lblKennwortVorgabe.Location = New System.Drawing.Point(12, 90)
        Me.lblKennwortVorgabe.Name = "lblKennwortVorgabe"
        Me.lblKennwortVorgabe.Size = New System.Drawing.Size(0, 13)
        Me.lblKennwortVorgabe.TabIndex = 5
        Me.lblKennwortVorgabe.Visible = False
        '
        'lblKennwort
        '
        Me.lblKennwort.AutoSize = True
        Me.lblKennwort.Location = New System.Drawing.Point(12, 15)
        Me.lblKennwort.Name = "lblKennwort"
        Me.lblKennwort.Size = New System.Drawing.Size(139, 13)
        Me.lblKennwort.TabIndex = 4
        Me.lblKennwort.Text = "Bitte das Kennwort eingeben:"
        '
        'txtKennwort
        '
        Me.txtKennwort.Location = New System.Drawing.Point(12, 34)
        Me.txtKennwort.Name = "txtKennwort"
        Me.txtKennwort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtKennwort.Size = New System.Drawing.Size(260, 20)
        Me.txtKennwort.TabIndex = 0
        '
        'lblHinweis
        '
        Me.lblHinweis.AutoSize = True
        Me.lblHinweis.ForeColor = System.Drawing.Color.Red
        Me.lblHinweis.Location = New System.Drawing.Point(12, 60)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(0, 13)
        Me.lblHinweis.TabIndex = 3
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(116, 85)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAbbrechen.Location = New System.Drawing.Point(197, 85)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.cmdAbbrechen.TabIndex = 2
        Me.cmdAbbrechen.Text = "Abbrechen"
        Me.cmdAbbrechen.UseVisualStyleBackColor = True
        '
        'frmPasswordInputBox
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdAbbrechen
        Me.ClientSize = New System.Drawing.Size(284, 120)
        Me.Controls.Add(Me.lblKennwortVorgabe)
        Me.Controls.Add(Me.lblKennwort)
        Me.Controls.Add(Me.txtKennwort)
        Me.Controls.Add(Me.lblHinweis)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPasswordInputBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kennwort"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblKennwortVorgabe As System.Windows.Forms.Label
    Friend WithEvents lblKennwort As System.Windows.Forms.Label
    Friend WithEvents txtKennwort As System.Windows.Forms.TextBox
    Friend WithEvents lblHinweis As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdAbbrechen As System.Windows.Forms.Button
End Class
