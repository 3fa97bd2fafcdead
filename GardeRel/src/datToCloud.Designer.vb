<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class datToCloud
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(datToCloud))
        Me.LaEmail = New System.Windows.Forms.Label()
        Me.LaPassword = New System.Windows.Forms.Label()
        Me.TBEmail = New System.Windows.Forms.TextBox()
        Me.TBPassword = New System.Windows.Forms.TextBox()
        Me.BuNext = New System.Windows.Forms.Button()
        Me.BuCancel = New System.Windows.Forms.Button()
        Me.LaPrompt = New System.Windows.Forms.Label()
        Me.LaInfo = New System.Windows.Forms.Label()
        Me.CoSites = New System.Windows.Forms.ComboBox()
        Me.CoGSMs = New System.Windows.Forms.ComboBox()
        Me.BuBack = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LaEmail
        '
        Me.LaEmail.AutoSize = True
        Me.LaEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaEmail.Location = New System.Drawing.Point(7, 58)
        Me.LaEmail.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaEmail.Name = "LaEmail"
        Me.LaEmail.Size = New System.Drawing.Size(60, 17)
        Me.LaEmail.TabIndex = 0
        Me.LaEmail.Text = "Emails:"
        '
        'LaPassword
        '
        Me.LaPassword.AutoSize = True
        Me.LaPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaPassword.Location = New System.Drawing.Point(7, 88)
        Me.LaPassword.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaPassword.Name = "LaPassword"
        Me.LaPassword.Size = New System.Drawing.Size(82, 17)
        Me.LaPassword.TabIndex = 1
        Me.LaPassword.Text = "Password:"
        '
        'TBEmail
        '
        Me.TBEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBEmail.Location = New System.Drawing.Point(92, 55)
        Me.TBEmail.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TBEmail.Name = "TBEmail"
        Me.TBEmail.Size = New System.Drawing.Size(228, 23)
        Me.TBEmail.TabIndex = 2
        '
        'TBPassword
        '
        Me.TBPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBPassword.Location = New System.Drawing.Point(92, 82)
        Me.TBPassword.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TBPassword.Name = "TBPassword"
        Me.TBPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBPassword.Size = New System.Drawing.Size(228, 23)
        Me.TBPassword.TabIndex = 3
        '
        'BuNext
        '
        Me.BuNext.Location = New System.Drawing.Point(303, 159)
        Me.BuNext.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BuNext.Name = "BuNext"
        Me.BuNext.Size = New System.Drawing.Size(100, 27)
        Me.BuNext.TabIndex = 4
        Me.BuNext.Text = "Next"
        Me.BuNext.UseVisualStyleBackColor = True
        '
        'BuCancel
        '
        Me.BuCancel.Location = New System.Drawing.Point(416, 159)
        Me.BuCancel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BuCancel.Name = "BuCancel"
        Me.BuCancel.Size = New System.Drawing.Size(100, 27)
        Me.BuCancel.TabIndex = 5
        Me.BuCancel.Text = "Cancel"
        Me.BuCancel.UseVisualStyleBackColor = True
        '
        'LaPrompt
        '
        Me.LaPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaPrompt.Location = New System.Drawing.Point(92, 7)
        Me.LaPrompt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaPrompt.Name = "LaPrompt"
        Me.LaPrompt.Size = New System.Drawing.Size(226, 45)
        Me.LaPrompt.TabIndex = 6
        Me.LaPrompt.Text = "Enter the login details for the Fenmenex  SMSPRO app"
        '
        'LaInfo
        '
        Me.LaInfo.Location = New System.Drawing.Point(332, 7)
        Me.LaInfo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaInfo.Name = "LaInfo"
        Me.LaInfo.Size = New System.Drawing.Size(183, 144)
        Me.LaInfo.TabIndex = 7
        Me.LaInfo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'CoSites
        '
        Me.CoSites.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoSites.FormattingEnabled = True
        Me.CoSites.Location = New System.Drawing.Point(92, 54)
        Me.CoSites.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoSites.Name = "CoSites"
        Me.CoSites.Size = New System.Drawing.Size(228, 25)
        Me.CoSites.TabIndex = 8
        Me.CoSites.Visible = False
        '
        'CoGSMs
        '
        Me.CoGSMs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoGSMs.FormattingEnabled = True
        Me.CoGSMs.Location = New System.Drawing.Point(92, 81)
        Me.CoGSMs.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoGSMs.Name = "CoGSMs"
        Me.CoGSMs.Size = New System.Drawing.Size(228, 25)
        Me.CoGSMs.TabIndex = 9
        Me.CoGSMs.Visible = False
        '
        'BuBack
        '
        Me.BuBack.Enabled = False
        Me.BuBack.Location = New System.Drawing.Point(190, 159)
        Me.BuBack.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BuBack.Name = "BuBack"
        Me.BuBack.Size = New System.Drawing.Size(100, 27)
        Me.BuBack.TabIndex = 10
        Me.BuBack.Text = "Back"
        Me.BuBack.UseVisualStyleBackColor = True
        '
        'datToCloud
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 196)
        Me.ControlBox = False
        Me.Controls.Add(Me.BuBack)
        Me.Controls.Add(Me.CoGSMs)
        Me.Controls.Add(Me.CoSites)
        Me.Controls.Add(Me.LaInfo)
        Me.Controls.Add(Me.LaPrompt)
        Me.Controls.Add(Me.BuCancel)
        Me.Controls.Add(Me.BuNext)
        Me.Controls.Add(Me.TBPassword)
        Me.Controls.Add(Me.TBEmail)
        Me.Controls.Add(Me.LaPassword)
        Me.Controls.Add(Me.LaEmail)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "datToCloud"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upload data to cloud"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LaEmail As System.Windows.Forms.Label
    Friend WithEvents LaPassword As System.Windows.Forms.Label
    Friend WithEvents TBEmail As System.Windows.Forms.TextBox
    Friend WithEvents TBPassword As System.Windows.Forms.TextBox
    Friend WithEvents BuNext As System.Windows.Forms.Button
    Friend WithEvents BuCancel As System.Windows.Forms.Button
    Friend WithEvents LaPrompt As System.Windows.Forms.Label
    Friend WithEvents LaInfo As System.Windows.Forms.Label
    Friend WithEvents CoSites As System.Windows.Forms.ComboBox
    Friend WithEvents CoGSMs As System.Windows.Forms.ComboBox
    Friend WithEvents BuBack As System.Windows.Forms.Button
End Class
