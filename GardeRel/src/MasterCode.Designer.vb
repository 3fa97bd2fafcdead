<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MasterCode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MasterCode))
        Me.BuCancel = New System.Windows.Forms.Button()
        Me.TBMastercode1 = New System.Windows.Forms.TextBox()
        Me.La4DigitMasterCode = New System.Windows.Forms.Label()
        Me.TBMastercode2 = New System.Windows.Forms.TextBox()
        Me.TBMastercode3 = New System.Windows.Forms.TextBox()
        Me.TBMastercode4 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'BuCancel
        '
        Me.BuCancel.Location = New System.Drawing.Point(12, 79)
        Me.BuCancel.Name = "BuCancel"
        Me.BuCancel.Size = New System.Drawing.Size(110, 23)
        Me.BuCancel.TabIndex = 5
        Me.BuCancel.Text = "CANCEL"
        Me.BuCancel.UseVisualStyleBackColor = True
        '
        'TBMastercode1
        '
        Me.TBMastercode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBMastercode1.Location = New System.Drawing.Point(12, 47)
        Me.TBMastercode1.MaxLength = 1
        Me.TBMastercode1.Name = "TBMastercode1"
        Me.TBMastercode1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBMastercode1.Size = New System.Drawing.Size(23, 26)
        Me.TBMastercode1.TabIndex = 0
        Me.TBMastercode1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'La4DigitMasterCode
        '
        Me.La4DigitMasterCode.Location = New System.Drawing.Point(3, -1)
        Me.La4DigitMasterCode.Name = "La4DigitMasterCode"
        Me.La4DigitMasterCode.Size = New System.Drawing.Size(133, 45)
        Me.La4DigitMasterCode.TabIndex = 6
        Me.La4DigitMasterCode.Text = "ENTER MASTER CODE"
        Me.La4DigitMasterCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBMastercode2
        '
        Me.TBMastercode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBMastercode2.Location = New System.Drawing.Point(41, 47)
        Me.TBMastercode2.MaxLength = 1
        Me.TBMastercode2.Name = "TBMastercode2"
        Me.TBMastercode2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBMastercode2.Size = New System.Drawing.Size(23, 26)
        Me.TBMastercode2.TabIndex = 1
        Me.TBMastercode2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBMastercode3
        '
        Me.TBMastercode3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBMastercode3.Location = New System.Drawing.Point(70, 47)
        Me.TBMastercode3.MaxLength = 1
        Me.TBMastercode3.Name = "TBMastercode3"
        Me.TBMastercode3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBMastercode3.Size = New System.Drawing.Size(23, 26)
        Me.TBMastercode3.TabIndex = 2
        Me.TBMastercode3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBMastercode4
        '
        Me.TBMastercode4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBMastercode4.Location = New System.Drawing.Point(99, 47)
        Me.TBMastercode4.MaxLength = 1
        Me.TBMastercode4.Name = "TBMastercode4"
        Me.TBMastercode4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBMastercode4.Size = New System.Drawing.Size(23, 26)
        Me.TBMastercode4.TabIndex = 3
        Me.TBMastercode4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MasterCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(139, 109)
        Me.ControlBox = False
        Me.Controls.Add(Me.TBMastercode4)
        Me.Controls.Add(Me.TBMastercode3)
        Me.Controls.Add(Me.TBMastercode2)
        Me.Controls.Add(Me.La4DigitMasterCode)
        Me.Controls.Add(Me.TBMastercode1)
        Me.Controls.Add(Me.BuCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MasterCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BuCancel As System.Windows.Forms.Button
    Friend WithEvents TBMastercode1 As System.Windows.Forms.TextBox
    Friend WithEvents La4DigitMasterCode As Label
    Friend WithEvents TBMastercode2 As System.Windows.Forms.TextBox
    Friend WithEvents TBMastercode3 As System.Windows.Forms.TextBox
    Friend WithEvents TBMastercode4 As System.Windows.Forms.TextBox
End Class
