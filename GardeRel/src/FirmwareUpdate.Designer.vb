<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FirmwareUpdate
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirmwareUpdate))
        Me.BuGetHEX = New System.Windows.Forms.Button()
        Me.TBHexData = New System.Windows.Forms.TextBox()
        Me.HexOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.fwProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LafwUploadProgress = New System.Windows.Forms.Label()
        Me.BUFirmwareUpdate = New System.Windows.Forms.Button()
        Me.BuCancel = New System.Windows.Forms.Button()
        Me.TimFM = New System.Windows.Forms.Timer(Me.components)
        Me.FirmwareSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.BuGetHEX1 = New System.Windows.Forms.Button()
        Me.TmrPending = New System.Windows.Forms.Timer(Me.components)
        Me.LafwUploadProgress2 = New System.Windows.Forms.Label()
        Me.BuAccessFWUpdate = New System.Windows.Forms.Button()
        Me.BuACHEX = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BuGetHEX
        '
        Me.BuGetHEX.Location = New System.Drawing.Point(101, 142)
        Me.BuGetHEX.Name = "BuGetHEX"
        Me.BuGetHEX.Size = New System.Drawing.Size(119, 21)
        Me.BuGetHEX.TabIndex = 0
        Me.BuGetHEX.Text = "GET HEX 4K/VR"
        Me.BuGetHEX.UseVisualStyleBackColor = True
        Me.BuGetHEX.Visible = False
        '
        'TBHexData
        '
        Me.TBHexData.Font = New System.Drawing.Font("Monospac821 BT", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBHexData.Location = New System.Drawing.Point(101, 80)
        Me.TBHexData.Multiline = True
        Me.TBHexData.Name = "TBHexData"
        Me.TBHexData.ReadOnly = True
        Me.TBHexData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBHexData.Size = New System.Drawing.Size(590, 83)
        Me.TBHexData.TabIndex = 1
        Me.TBHexData.Visible = False
        '
        'HexOpenFileDialog
        '
        Me.HexOpenFileDialog.Filter = "data files (*.vxd)|*.vxd|All files (*.*)|*.*"
        '
        'fwProgressBar1
        '
        Me.fwProgressBar1.Location = New System.Drawing.Point(12, 2)
        Me.fwProgressBar1.Name = "fwProgressBar1"
        Me.fwProgressBar1.Size = New System.Drawing.Size(767, 72)
        Me.fwProgressBar1.TabIndex = 2
        '
        'LafwUploadProgress
        '
        Me.LafwUploadProgress.BackColor = System.Drawing.Color.Transparent
        Me.LafwUploadProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LafwUploadProgress.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LafwUploadProgress.Location = New System.Drawing.Point(101, 80)
        Me.LafwUploadProgress.Name = "LafwUploadProgress"
        Me.LafwUploadProgress.Size = New System.Drawing.Size(590, 23)
        Me.LafwUploadProgress.TabIndex = 4
        Me.LafwUploadProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BUFirmwareUpdate
        '
        Me.BUFirmwareUpdate.Image = My.Resources.Resources.FirmwareUpdate
        Me.BUFirmwareUpdate.Location = New System.Drawing.Point(12, 80)
        Me.BUFirmwareUpdate.Name = "BUFirmwareUpdate"
        Me.BUFirmwareUpdate.Size = New System.Drawing.Size(83, 83)
        Me.BUFirmwareUpdate.TabIndex = 7
        Me.BUFirmwareUpdate.UseVisualStyleBackColor = True
        '
        'BuCancel
        '
        Me.BuCancel.Image = My.Resources.Resources.Clearl
        Me.BuCancel.Location = New System.Drawing.Point(697, 80)
        Me.BuCancel.Name = "BuCancel"
        Me.BuCancel.Size = New System.Drawing.Size(83, 83)
        Me.BuCancel.TabIndex = 8
        Me.BuCancel.UseVisualStyleBackColor = True
        '
        'TimFM
        '
        Me.TimFM.Interval = 1000
        '
        'BuGetHEX1
        '
        Me.BuGetHEX1.Location = New System.Drawing.Point(226, 142)
        Me.BuGetHEX1.Name = "BuGetHEX1"
        Me.BuGetHEX1.Size = New System.Drawing.Size(241, 21)
        Me.BuGetHEX1.TabIndex = 9
        Me.BuGetHEX1.Text = "GET HEX DIG/MULTI/18F46K22"
        Me.BuGetHEX1.UseVisualStyleBackColor = True
        Me.BuGetHEX1.Visible = False
        '
        'TmrPending
        '
        Me.TmrPending.Interval = 500
        '
        'LafwUploadProgress2
        '
        Me.LafwUploadProgress2.BackColor = System.Drawing.Color.Transparent
        Me.LafwUploadProgress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LafwUploadProgress2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LafwUploadProgress2.Location = New System.Drawing.Point(101, 103)
        Me.LafwUploadProgress2.Name = "LafwUploadProgress2"
        Me.LafwUploadProgress2.Size = New System.Drawing.Size(590, 23)
        Me.LafwUploadProgress2.TabIndex = 10
        Me.LafwUploadProgress2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BuAccessFWUpdate
        '
        Me.BuAccessFWUpdate.Location = New System.Drawing.Point(530, 140)
        Me.BuAccessFWUpdate.Name = "BuAccessFWUpdate"
        Me.BuAccessFWUpdate.Size = New System.Drawing.Size(135, 23)
        Me.BuAccessFWUpdate.TabIndex = 11
        Me.BuAccessFWUpdate.Text = "Update Access FW"
        Me.BuAccessFWUpdate.UseVisualStyleBackColor = True
        Me.BuAccessFWUpdate.Visible = False
        '
        'BuACHEX
        '
        Me.BuACHEX.Location = New System.Drawing.Point(530, 111)
        Me.BuACHEX.Name = "BuACHEX"
        Me.BuACHEX.Size = New System.Drawing.Size(135, 23)
        Me.BuACHEX.TabIndex = 12
        Me.BuACHEX.Text = "GET AC HEX"
        Me.BuACHEX.UseVisualStyleBackColor = True
        Me.BuACHEX.Visible = False
        '
        'FirmwareUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.BuACHEX)
        Me.Controls.Add(Me.BuAccessFWUpdate)
        Me.Controls.Add(Me.LafwUploadProgress2)
        Me.Controls.Add(Me.BuGetHEX1)
        Me.Controls.Add(Me.BuCancel)
        Me.Controls.Add(Me.BUFirmwareUpdate)
        Me.Controls.Add(Me.LafwUploadProgress)
        Me.Controls.Add(Me.BuGetHEX)
        Me.Controls.Add(Me.fwProgressBar1)
        Me.Controls.Add(Me.TBHexData)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FirmwareUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Firmware Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BuGetHEX As System.Windows.Forms.Button
    Friend WithEvents TBHexData As System.Windows.Forms.TextBox
    Friend WithEvents HexOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents fwProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LafwUploadProgress As System.Windows.Forms.Label
    Friend WithEvents BUFirmwareUpdate As System.Windows.Forms.Button
    Friend WithEvents BuCancel As System.Windows.Forms.Button
    Friend WithEvents TimFM As System.Windows.Forms.Timer
    Friend WithEvents FirmwareSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BuGetHEX1 As System.Windows.Forms.Button
    Friend WithEvents TmrPending As System.Windows.Forms.Timer
    Friend WithEvents LafwUploadProgress2 As System.Windows.Forms.Label
    Friend WithEvents BuAccessFWUpdate As System.Windows.Forms.Button
    Friend WithEvents BuACHEX As System.Windows.Forms.Button
End Class
