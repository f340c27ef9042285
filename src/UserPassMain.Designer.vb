<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserPassMain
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserPassMain))
        Me.btnGenerate = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnAbout = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblUsername = New System.Windows.Forms.Label
        Me.tbUsernameBase = New System.Windows.Forms.TextBox
        Me.tbPasswordKey = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tb1Pass = New System.Windows.Forms.TextBox
        Me.tb1User = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.nudUsernameCount = New System.Windows.Forms.NumericUpDown
        Me.nudPasswordLength = New System.Windows.Forms.NumericUpDown
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbPasswordOnly = New System.Windows.Forms.CheckBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudUsernameCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPasswordLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(455, 220)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(75, 23)
        Me.btnGenerate.TabIndex = 6
        Me.btnGenerate.Text = "Generate"
        Me.ToolTip1.SetToolTip(Me.btnGenerate, "Click to generate usernames and passwords based on the information entered on the" & _
                " left")
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(455, 12)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 23)
        Me.btnHelp.TabIndex = 9
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(455, 42)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(75, 23)
        Me.btnAbout.TabIndex = 8
        Me.btnAbout.Text = "About"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(455, 72)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "Close"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Password Length (minimum 6)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(104, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Password Key"
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Location = New System.Drawing.Point(96, 46)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(82, 13)
        Me.lblUsername.TabIndex = 13
        Me.lblUsername.Text = "Username Base"
        '
        'tbUsernameBase
        '
        Me.tbUsernameBase.Location = New System.Drawing.Point(184, 42)
        Me.tbUsernameBase.MaxLength = 32
        Me.tbUsernameBase.Name = "tbUsernameBase"
        Me.tbUsernameBase.Size = New System.Drawing.Size(255, 20)
        Me.tbUsernameBase.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.tbUsernameBase, "Enter a base for the user name. Minimum length 4 characters, maximum length 8.")
        Me.tbUsernameBase.WordWrap = False
        '
        'tbPasswordKey
        '
        Me.tbPasswordKey.Location = New System.Drawing.Point(184, 102)
        Me.tbPasswordKey.MaxLength = 64
        Me.tbPasswordKey.Name = "tbPasswordKey"
        Me.tbPasswordKey.Size = New System.Drawing.Size(255, 20)
        Me.tbPasswordKey.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.tbPasswordKey, "Enter a key to be used to generate a secure password. Phrase may be up to 64 char" & _
                "acters in length.")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tb1Pass)
        Me.GroupBox1.Controls.Add(Me.tb1User)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(359, 100)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Username/Password"
        '
        'tb1Pass
        '
        Me.tb1Pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1Pass.Location = New System.Drawing.Point(77, 60)
        Me.tb1Pass.Name = "tb1Pass"
        Me.tb1Pass.ReadOnly = True
        Me.tb1Pass.Size = New System.Drawing.Size(255, 20)
        Me.tb1Pass.TabIndex = 11
        '
        'tb1User
        '
        Me.tb1User.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1User.Location = New System.Drawing.Point(77, 30)
        Me.tb1User.Name = "tb1User"
        Me.tb1User.ReadOnly = True
        Me.tb1User.Size = New System.Drawing.Size(255, 20)
        Me.tb1User.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Password"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Username"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Number of user names to generate"
        '
        'nudUsernameCount
        '
        Me.nudUsernameCount.Location = New System.Drawing.Point(184, 131)
        Me.nudUsernameCount.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudUsernameCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUsernameCount.Name = "nudUsernameCount"
        Me.nudUsernameCount.Size = New System.Drawing.Size(120, 20)
        Me.nudUsernameCount.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.nudUsernameCount, "Enter the number of username/password combinations you want to generate")
        Me.nudUsernameCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudPasswordLength
        '
        Me.nudPasswordLength.Location = New System.Drawing.Point(185, 72)
        Me.nudPasswordLength.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudPasswordLength.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.nudPasswordLength.Name = "nudPasswordLength"
        Me.nudPasswordLength.Size = New System.Drawing.Size(120, 20)
        Me.nudPasswordLength.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.nudPasswordLength, "Select the minimum length you want for passwords. Minimum is 8, maximum 12")
        Me.nudPasswordLength.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'cbPasswordOnly
        '
        Me.cbPasswordOnly.AutoSize = True
        Me.cbPasswordOnly.Location = New System.Drawing.Point(184, 16)
        Me.cbPasswordOnly.Name = "cbPasswordOnly"
        Me.cbPasswordOnly.Size = New System.Drawing.Size(115, 17)
        Me.cbPasswordOnly.TabIndex = 1
        Me.cbPasswordOnly.Text = "Create 1 Password"
        Me.ToolTip1.SetToolTip(Me.cbPasswordOnly, "Check to create 1 password base on username and key")
        Me.cbPasswordOnly.UseVisualStyleBackColor = True
        '
        'UserPassMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 283)
        Me.Controls.Add(Me.cbPasswordOnly)
        Me.Controls.Add(Me.nudPasswordLength)
        Me.Controls.Add(Me.nudUsernameCount)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnGenerate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbPasswordKey)
        Me.Controls.Add(Me.tbUsernameBase)
        Me.Controls.Add(Me.lblUsername)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnHelp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserPassMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Username/Password Generator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudUsernameCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPasswordLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents tbUsernameBase As System.Windows.Forms.TextBox
    Friend WithEvents tbPasswordKey As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb1Pass As System.Windows.Forms.TextBox
    Friend WithEvents tb1User As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nudUsernameCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPasswordLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cbPasswordOnly As System.Windows.Forms.CheckBox

End Class
