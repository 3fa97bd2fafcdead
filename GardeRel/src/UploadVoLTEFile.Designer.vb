<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UploadVoLTEFile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UploadVoLTEFile))
        Me.LaPrompt = New System.Windows.Forms.Label()
        Me.TBFIle = New System.Windows.Forms.TextBox()
        Me.BuBrowse = New System.Windows.Forms.Button()
        Me.BuUpload = New System.Windows.Forms.Button()
        Me.CBFile = New System.Windows.Forms.ComboBox()
        Me.BuActivateVoLTEFile = New System.Windows.Forms.Button()
        Me.BuUpdateVoLTEList = New System.Windows.Forms.Button()
        Me.TBAT_Reply = New System.Windows.Forms.TextBox()
        Me.BuClear = New System.Windows.Forms.Button()
        Me.PortsComboBox = New System.Windows.Forms.ComboBox()
        Me.BuComRefresh = New System.Windows.Forms.Button()
        Me.BuComOpen = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.BuReboot = New System.Windows.Forms.Button()
        Me.BuSelect = New System.Windows.Forms.Button()
        Me.TBATSend = New System.Windows.Forms.TextBox()
        Me.BuATSend = New System.Windows.Forms.Button()
        Me.BuRemoveVoLTEFile = New System.Windows.Forms.Button()
        Me.Bucgpaddr = New System.Windows.Forms.Button()
        Me.Bucpsi = New System.Windows.Forms.Button()
        Me.Bucsq = New System.Windows.Forms.Button()
        Me.Bucdgcont = New System.Windows.Forms.Button()
        Me.Buqcpdpimscfge = New System.Windows.Forms.Button()
        Me.Busimcomati = New System.Windows.Forms.Button()
        Me.Bucqcnv = New System.Windows.Forms.Button()
        Me.BuVoLTEWizard = New System.Windows.Forms.Button()
        Me.BuClose = New System.Windows.Forms.Button()
        Me.LaWizardProgress = New System.Windows.Forms.Label()
        Me.CBAdvanced = New System.Windows.Forms.CheckBox()
        Me.BuWizNext = New System.Windows.Forms.Button()
        Me.BuWizCancel = New System.Windows.Forms.Button()
        Me.LaPleaseWait = New System.Windows.Forms.Label()
        Me.CBCountryCarrier = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'LaPrompt
        '
        Me.LaPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaPrompt.Location = New System.Drawing.Point(9, 7)
        Me.LaPrompt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaPrompt.Name = "LaPrompt"
        Me.LaPrompt.Size = New System.Drawing.Size(506, 45)
        Me.LaPrompt.TabIndex = 14
        Me.LaPrompt.Text = "MODULE MUST BE IN AT COMMAND MODE, CONTACT FENMENEX TECHNICAL SUPPORT FOR ASSISTANCE."
        '
        'TBFIle
        '
        Me.TBFIle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBFIle.Location = New System.Drawing.Point(12, 123)
        Me.TBFIle.Margin = New System.Windows.Forms.Padding(2)
        Me.TBFIle.Name = "TBFIle"
        Me.TBFIle.Size = New System.Drawing.Size(360, 23)
        Me.TBFIle.TabIndex = 15
        '
        'BuBrowse
        '
        Me.BuBrowse.Location = New System.Drawing.Point(373, 124)
        Me.BuBrowse.Margin = New System.Windows.Forms.Padding(2)
        Me.BuBrowse.Name = "BuBrowse"
        Me.BuBrowse.Size = New System.Drawing.Size(63, 22)
        Me.BuBrowse.TabIndex = 16
        Me.BuBrowse.Text = "BROWSE"
        Me.BuBrowse.UseVisualStyleBackColor = True
        '
        'BuUpload
        '
        Me.BuUpload.Location = New System.Drawing.Point(440, 124)
        Me.BuUpload.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpload.Name = "BuUpload"
        Me.BuUpload.Size = New System.Drawing.Size(75, 23)
        Me.BuUpload.TabIndex = 17
        Me.BuUpload.Text = "UPLOAD"
        Me.BuUpload.UseVisualStyleBackColor = True
        '
        'CBFile
        '
        Me.CBFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBFile.FormattingEnabled = True
        Me.CBFile.Location = New System.Drawing.Point(12, 167)
        Me.CBFile.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFile.Name = "CBFile"
        Me.CBFile.Size = New System.Drawing.Size(360, 25)
        Me.CBFile.TabIndex = 18
        '
        'BuActivateVoLTEFile
        '
        Me.BuActivateVoLTEFile.Location = New System.Drawing.Point(440, 194)
        Me.BuActivateVoLTEFile.Margin = New System.Windows.Forms.Padding(2)
        Me.BuActivateVoLTEFile.Name = "BuActivateVoLTEFile"
        Me.BuActivateVoLTEFile.Size = New System.Drawing.Size(75, 21)
        Me.BuActivateVoLTEFile.TabIndex = 20
        Me.BuActivateVoLTEFile.Text = "ACTIVATE"
        Me.BuActivateVoLTEFile.UseVisualStyleBackColor = True
        '
        'BuUpdateVoLTEList
        '
        Me.BuUpdateVoLTEList.Location = New System.Drawing.Point(373, 167)
        Me.BuUpdateVoLTEList.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateVoLTEList.Name = "BuUpdateVoLTEList"
        Me.BuUpdateVoLTEList.Size = New System.Drawing.Size(63, 22)
        Me.BuUpdateVoLTEList.TabIndex = 19
        Me.BuUpdateVoLTEList.Text = "UPDATE"
        Me.BuUpdateVoLTEList.UseVisualStyleBackColor = True
        '
        'TBAT_Reply
        '
        Me.TBAT_Reply.BackColor = System.Drawing.Color.Black
        Me.TBAT_Reply.Font = New System.Drawing.Font("Monospac821 BT", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBAT_Reply.ForeColor = System.Drawing.Color.Lime
        Me.TBAT_Reply.Location = New System.Drawing.Point(9, 302)
        Me.TBAT_Reply.Margin = New System.Windows.Forms.Padding(2)
        Me.TBAT_Reply.Multiline = True
        Me.TBAT_Reply.Name = "TBAT_Reply"
        Me.TBAT_Reply.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBAT_Reply.Size = New System.Drawing.Size(512, 227)
        Me.TBAT_Reply.TabIndex = 21
        '
        'BuClear
        '
        Me.BuClear.Location = New System.Drawing.Point(440, 533)
        Me.BuClear.Margin = New System.Windows.Forms.Padding(2)
        Me.BuClear.Name = "BuClear"
        Me.BuClear.Size = New System.Drawing.Size(80, 19)
        Me.BuClear.TabIndex = 22
        Me.BuClear.Text = "CLEAR"
        Me.BuClear.UseVisualStyleBackColor = True
        '
        'PortsComboBox
        '
        Me.PortsComboBox.FormattingEnabled = True
        Me.PortsComboBox.Location = New System.Drawing.Point(88, 80)
        Me.PortsComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.PortsComboBox.Name = "PortsComboBox"
        Me.PortsComboBox.Size = New System.Drawing.Size(72, 21)
        Me.PortsComboBox.TabIndex = 23
        '
        'BuComRefresh
        '
        Me.BuComRefresh.Location = New System.Drawing.Point(12, 79)
        Me.BuComRefresh.Margin = New System.Windows.Forms.Padding(2)
        Me.BuComRefresh.Name = "BuComRefresh"
        Me.BuComRefresh.Size = New System.Drawing.Size(71, 22)
        Me.BuComRefresh.TabIndex = 24
        Me.BuComRefresh.Text = "REFRESH"
        Me.BuComRefresh.UseVisualStyleBackColor = True
        '
        'BuComOpen
        '
        Me.BuComOpen.Location = New System.Drawing.Point(164, 80)
        Me.BuComOpen.Margin = New System.Windows.Forms.Padding(2)
        Me.BuComOpen.Name = "BuComOpen"
        Me.BuComOpen.Size = New System.Drawing.Size(60, 22)
        Me.BuComOpen.TabIndex = 25
        Me.BuComOpen.Text = "OPEN"
        Me.BuComOpen.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "MBN Files|*.mbn"
        Me.OpenFileDialog1.Title = "Find MBN file"
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(9, 533)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(427, 19)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 26
        '
        'Timer2
        '
        Me.Timer2.Interval = 10000
        '
        'BuReboot
        '
        Me.BuReboot.Location = New System.Drawing.Point(440, 80)
        Me.BuReboot.Margin = New System.Windows.Forms.Padding(2)
        Me.BuReboot.Name = "BuReboot"
        Me.BuReboot.Size = New System.Drawing.Size(75, 21)
        Me.BuReboot.TabIndex = 27
        Me.BuReboot.Text = "REBOOT"
        Me.BuReboot.UseVisualStyleBackColor = True
        '
        'BuSelect
        '
        Me.BuSelect.Location = New System.Drawing.Point(440, 167)
        Me.BuSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.BuSelect.Name = "BuSelect"
        Me.BuSelect.Size = New System.Drawing.Size(75, 22)
        Me.BuSelect.TabIndex = 28
        Me.BuSelect.Text = "SELECT"
        Me.BuSelect.UseVisualStyleBackColor = True
        '
        'TBATSend
        '
        Me.TBATSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBATSend.Location = New System.Drawing.Point(12, 274)
        Me.TBATSend.Margin = New System.Windows.Forms.Padding(2)
        Me.TBATSend.Name = "TBATSend"
        Me.TBATSend.Size = New System.Drawing.Size(425, 23)
        Me.TBATSend.TabIndex = 29
        '
        'BuATSend
        '
        Me.BuATSend.Location = New System.Drawing.Point(440, 274)
        Me.BuATSend.Margin = New System.Windows.Forms.Padding(2)
        Me.BuATSend.Name = "BuATSend"
        Me.BuATSend.Size = New System.Drawing.Size(75, 22)
        Me.BuATSend.TabIndex = 30
        Me.BuATSend.Text = "SEND"
        Me.BuATSend.UseVisualStyleBackColor = True
        '
        'BuRemoveVoLTEFile
        '
        Me.BuRemoveVoLTEFile.Location = New System.Drawing.Point(440, 220)
        Me.BuRemoveVoLTEFile.Margin = New System.Windows.Forms.Padding(2)
        Me.BuRemoveVoLTEFile.Name = "BuRemoveVoLTEFile"
        Me.BuRemoveVoLTEFile.Size = New System.Drawing.Size(75, 21)
        Me.BuRemoveVoLTEFile.TabIndex = 31
        Me.BuRemoveVoLTEFile.Text = "REMOVE"
        Me.BuRemoveVoLTEFile.UseVisualStyleBackColor = True
        '
        'Bucgpaddr
        '
        Me.Bucgpaddr.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bucgpaddr.Location = New System.Drawing.Point(11, 256)
        Me.Bucgpaddr.Margin = New System.Windows.Forms.Padding(2)
        Me.Bucgpaddr.Name = "Bucgpaddr"
        Me.Bucgpaddr.Size = New System.Drawing.Size(75, 15)
        Me.Bucgpaddr.TabIndex = 32
        Me.Bucgpaddr.Text = "AT+CGPADDR"
        Me.Bucgpaddr.UseVisualStyleBackColor = True
        '
        'Bucpsi
        '
        Me.Bucpsi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bucpsi.Location = New System.Drawing.Point(90, 256)
        Me.Bucpsi.Margin = New System.Windows.Forms.Padding(2)
        Me.Bucpsi.Name = "Bucpsi"
        Me.Bucpsi.Size = New System.Drawing.Size(75, 15)
        Me.Bucpsi.TabIndex = 33
        Me.Bucpsi.Text = "AT+CPSI?"
        Me.Bucpsi.UseVisualStyleBackColor = True
        '
        'Bucsq
        '
        Me.Bucsq.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bucsq.Location = New System.Drawing.Point(169, 256)
        Me.Bucsq.Margin = New System.Windows.Forms.Padding(2)
        Me.Bucsq.Name = "Bucsq"
        Me.Bucsq.Size = New System.Drawing.Size(75, 15)
        Me.Bucsq.TabIndex = 34
        Me.Bucsq.Text = "AT+CSQ"
        Me.Bucsq.UseVisualStyleBackColor = True
        '
        'Bucdgcont
        '
        Me.Bucdgcont.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bucdgcont.Location = New System.Drawing.Point(248, 256)
        Me.Bucdgcont.Margin = New System.Windows.Forms.Padding(2)
        Me.Bucdgcont.Name = "Bucdgcont"
        Me.Bucdgcont.Size = New System.Drawing.Size(75, 15)
        Me.Bucdgcont.TabIndex = 35
        Me.Bucdgcont.Text = "AT+CGDCONT?"
        Me.Bucdgcont.UseVisualStyleBackColor = True
        '
        'Buqcpdpimscfge
        '
        Me.Buqcpdpimscfge.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buqcpdpimscfge.Location = New System.Drawing.Point(327, 256)
        Me.Buqcpdpimscfge.Margin = New System.Windows.Forms.Padding(2)
        Me.Buqcpdpimscfge.Name = "Buqcpdpimscfge"
        Me.Buqcpdpimscfge.Size = New System.Drawing.Size(97, 15)
        Me.Buqcpdpimscfge.TabIndex = 36
        Me.Buqcpdpimscfge.Text = "AT$QCPDPIMSCFGE?"
        Me.Buqcpdpimscfge.UseVisualStyleBackColor = True
        '
        'Busimcomati
        '
        Me.Busimcomati.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Busimcomati.Location = New System.Drawing.Point(11, 236)
        Me.Busimcomati.Margin = New System.Windows.Forms.Padding(2)
        Me.Busimcomati.Name = "Busimcomati"
        Me.Busimcomati.Size = New System.Drawing.Size(75, 15)
        Me.Busimcomati.TabIndex = 37
        Me.Busimcomati.Text = "AT+SIMCOMATI"
        Me.Busimcomati.UseVisualStyleBackColor = True
        '
        'Bucqcnv
        '
        Me.Bucqcnv.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bucqcnv.Location = New System.Drawing.Point(90, 236)
        Me.Bucqcnv.Margin = New System.Windows.Forms.Padding(2)
        Me.Bucqcnv.Name = "Bucqcnv"
        Me.Bucqcnv.Size = New System.Drawing.Size(75, 15)
        Me.Bucqcnv.TabIndex = 38
        Me.Bucqcnv.Text = "AT+CQCNV"
        Me.Bucqcnv.UseVisualStyleBackColor = True
        '
        'BuVoLTEWizard
        '
        Me.BuVoLTEWizard.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuVoLTEWizard.Location = New System.Drawing.Point(12, 48)
        Me.BuVoLTEWizard.Margin = New System.Windows.Forms.Padding(2)
        Me.BuVoLTEWizard.Name = "BuVoLTEWizard"
        Me.BuVoLTEWizard.Size = New System.Drawing.Size(347, 21)
        Me.BuVoLTEWizard.TabIndex = 39
        Me.BuVoLTEWizard.Text = "START WIZARD"
        Me.BuVoLTEWizard.UseVisualStyleBackColor = True
        '
        'BuClose
        '
        Me.BuClose.Location = New System.Drawing.Point(225, 80)
        Me.BuClose.Margin = New System.Windows.Forms.Padding(2)
        Me.BuClose.Name = "BuClose"
        Me.BuClose.Size = New System.Drawing.Size(63, 22)
        Me.BuClose.TabIndex = 40
        Me.BuClose.Text = "CLOSE"
        Me.BuClose.UseVisualStyleBackColor = True
        '
        'LaWizardProgress
        '
        Me.LaWizardProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaWizardProgress.Location = New System.Drawing.Point(11, 71)
        Me.LaWizardProgress.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaWizardProgress.Name = "LaWizardProgress"
        Me.LaWizardProgress.Size = New System.Drawing.Size(508, 227)
        Me.LaWizardProgress.TabIndex = 41
        '
        'CBAdvanced
        '
        Me.CBAdvanced.AutoSize = True
        Me.CBAdvanced.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBAdvanced.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBAdvanced.Location = New System.Drawing.Point(364, 51)
        Me.CBAdvanced.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAdvanced.Name = "CBAdvanced"
        Me.CBAdvanced.Size = New System.Drawing.Size(157, 17)
        Me.CBAdvanced.TabIndex = 42
        Me.CBAdvanced.Text = "OR SHOW ADVANCED"
        Me.CBAdvanced.UseVisualStyleBackColor = True
        '
        'BuWizNext
        '
        Me.BuWizNext.Location = New System.Drawing.Point(327, 269)
        Me.BuWizNext.Margin = New System.Windows.Forms.Padding(2)
        Me.BuWizNext.Name = "BuWizNext"
        Me.BuWizNext.Size = New System.Drawing.Size(87, 27)
        Me.BuWizNext.TabIndex = 43
        Me.BuWizNext.Text = "NEXT"
        Me.BuWizNext.UseVisualStyleBackColor = True
        Me.BuWizNext.Visible = False
        '
        'BuWizCancel
        '
        Me.BuWizCancel.Location = New System.Drawing.Point(434, 269)
        Me.BuWizCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.BuWizCancel.Name = "BuWizCancel"
        Me.BuWizCancel.Size = New System.Drawing.Size(86, 27)
        Me.BuWizCancel.TabIndex = 44
        Me.BuWizCancel.Text = "CANCEL"
        Me.BuWizCancel.UseVisualStyleBackColor = True
        Me.BuWizCancel.Visible = False
        '
        'LaPleaseWait
        '
        Me.LaPleaseWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaPleaseWait.ForeColor = System.Drawing.Color.Red
        Me.LaPleaseWait.Location = New System.Drawing.Point(13, 273)
        Me.LaPleaseWait.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaPleaseWait.Name = "LaPleaseWait"
        Me.LaPleaseWait.Size = New System.Drawing.Size(311, 19)
        Me.LaPleaseWait.TabIndex = 46
        Me.LaPleaseWait.Text = "PLEASE WAIT..."
        Me.LaPleaseWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LaPleaseWait.Visible = False
        '
        'CBCountryCarrier
        '
        Me.CBCountryCarrier.FormattingEnabled = True
        Me.CBCountryCarrier.Items.AddRange(New Object() {"GENERIC", "Australia Telstra"})
        Me.CBCountryCarrier.Location = New System.Drawing.Point(15, 71)
        Me.CBCountryCarrier.Name = "CBCountryCarrier"
        Me.CBCountryCarrier.Size = New System.Drawing.Size(344, 21)
        Me.CBCountryCarrier.TabIndex = 47
        Me.CBCountryCarrier.Text = "GENERIC"
        '
        'UploadVoLTEFile
        '
        Me.AcceptButton = Me.BuATSend
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 555)
        Me.Controls.Add(Me.CBCountryCarrier)
        Me.Controls.Add(Me.LaPleaseWait)
        Me.Controls.Add(Me.BuWizCancel)
        Me.Controls.Add(Me.BuWizNext)
        Me.Controls.Add(Me.CBAdvanced)
        Me.Controls.Add(Me.LaWizardProgress)
        Me.Controls.Add(Me.BuClose)
        Me.Controls.Add(Me.BuVoLTEWizard)
        Me.Controls.Add(Me.Bucqcnv)
        Me.Controls.Add(Me.Busimcomati)
        Me.Controls.Add(Me.Buqcpdpimscfge)
        Me.Controls.Add(Me.Bucdgcont)
        Me.Controls.Add(Me.Bucsq)
        Me.Controls.Add(Me.Bucpsi)
        Me.Controls.Add(Me.Bucgpaddr)
        Me.Controls.Add(Me.BuRemoveVoLTEFile)
        Me.Controls.Add(Me.BuATSend)
        Me.Controls.Add(Me.TBATSend)
        Me.Controls.Add(Me.BuSelect)
        Me.Controls.Add(Me.BuReboot)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.BuComOpen)
        Me.Controls.Add(Me.BuComRefresh)
        Me.Controls.Add(Me.PortsComboBox)
        Me.Controls.Add(Me.BuClear)
        Me.Controls.Add(Me.TBAT_Reply)
        Me.Controls.Add(Me.BuActivateVoLTEFile)
        Me.Controls.Add(Me.BuUpdateVoLTEList)
        Me.Controls.Add(Me.CBFile)
        Me.Controls.Add(Me.BuUpload)
        Me.Controls.Add(Me.BuBrowse)
        Me.Controls.Add(Me.TBFIle)
        Me.Controls.Add(Me.LaPrompt)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UploadVoLTEFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "VoLTE FILES"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LaPrompt As System.Windows.Forms.Label
    Friend WithEvents TBFIle As System.Windows.Forms.TextBox
    Friend WithEvents BuBrowse As System.Windows.Forms.Button
    Friend WithEvents BuUpload As System.Windows.Forms.Button
    Friend WithEvents CBFile As System.Windows.Forms.ComboBox
    Friend WithEvents BuActivateVoLTEFile As System.Windows.Forms.Button
    Friend WithEvents BuUpdateVoLTEList As System.Windows.Forms.Button
    Friend WithEvents TBAT_Reply As System.Windows.Forms.TextBox
    Friend WithEvents BuClear As System.Windows.Forms.Button
    Friend WithEvents PortsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BuComRefresh As System.Windows.Forms.Button
    Friend WithEvents BuComOpen As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents BuReboot As System.Windows.Forms.Button
    Friend WithEvents BuSelect As System.Windows.Forms.Button
    Friend WithEvents TBATSend As System.Windows.Forms.TextBox
    Friend WithEvents BuATSend As System.Windows.Forms.Button
    Friend WithEvents BuRemoveVoLTEFile As System.Windows.Forms.Button
    Friend WithEvents Bucgpaddr As System.Windows.Forms.Button
    Friend WithEvents Bucpsi As System.Windows.Forms.Button
    Friend WithEvents Bucsq As System.Windows.Forms.Button
    Friend WithEvents Bucdgcont As System.Windows.Forms.Button
    Friend WithEvents Buqcpdpimscfge As System.Windows.Forms.Button
    Friend WithEvents Busimcomati As System.Windows.Forms.Button
    Friend WithEvents Bucqcnv As System.Windows.Forms.Button
    Friend WithEvents BuVoLTEWizard As System.Windows.Forms.Button
    Friend WithEvents BuClose As System.Windows.Forms.Button
    Friend WithEvents LaWizardProgress As System.Windows.Forms.Label
    Friend WithEvents CBAdvanced As System.Windows.Forms.CheckBox
    Friend WithEvents BuWizNext As System.Windows.Forms.Button
    Friend WithEvents BuWizCancel As System.Windows.Forms.Button
    Friend WithEvents LaPleaseWait As System.Windows.Forms.Label
    Friend WithEvents CBCountryCarrier As System.Windows.Forms.ComboBox
End Class
