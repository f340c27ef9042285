<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbHelp = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'tbHelp
        '
        Me.tbHelp.Location = New System.Drawing.Point(12, 12)
        Me.tbHelp.Multiline = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.ReadOnly = True
        Me.tbHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbHelp.Size = New System.Drawing.Size(460, 260)
        Me.tbHelp.TabIndex = 1
        Me.tbHelp.Text = "Username Base: the start of the user names. Generate numbers them from 1, so the base ""abcd"" gives abcd1, abcd2 and so on." & vbCrLf & _
                "Password Length: 8 to 12 characters." & vbCrLf & _
                "Password Key: up to 64 characters. The passwords are made from the key, so the same key gives the same passwords again." & vbCrLf & _
                "Number of user names to generate: 1 to 250." & vbCrLf & vbCrLf & _
                "Generate with a count of 1 shows one user name and its password on screen." & vbCrLf & vbCrLf & _
                "Generate with a count above 1 asks where to save a CSV file, then writes one line name,password for each user name, with no header line. Changing the count changes every password in the file." & vbCrLf & vbCrLf & _
                "Create 1 Password: check it and enter one whole user name, such as abcd2. Generate then shows that name's password again, made from the same key and length and the count left in the count box."
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(397, 280)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Help
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 315)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tbHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Help"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbHelp As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
