<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class monitorInfoForm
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
        brightnessL = New Label()
        brightnessTB = New TrackBar()
        brightnessUD = New NumericUpDown()
        infoL = New Label()
        monitorNumberL = New Label()
        monitorNameL = New Label()
        monitorDDCcompL = New Label()
        allVCPInfoBtn = New Button()
        brightnessP = New Panel()
        allVCPInfoLB = New ListBox()
        getallVCPInfoBW = New System.ComponentModel.BackgroundWorker()
        monOnBtn = New Button()
        monStandbyBtn = New Button()
        monSuspendBtn = New Button()
        monOffBtn = New Button()
        monOff2Btn = New Button()
        CType(brightnessTB, ComponentModel.ISupportInitialize).BeginInit()
        CType(brightnessUD, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' brightnessL
        ' 
        brightnessL.AutoSize = True
        brightnessL.BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        brightnessL.Font = New Font("Consolas", 12F, FontStyle.Regular, GraphicsUnit.Point)
        brightnessL.ForeColor = Color.White
        brightnessL.Location = New Point(743, 19)
        brightnessL.Margin = New Padding(4, 0, 4, 0)
        brightnessL.Name = "brightnessL"
        brightnessL.Size = New Size(99, 19)
        brightnessL.TabIndex = 3
        brightnessL.Text = "Brightness"
        ' 
        ' brightnessTB
        ' 
        brightnessTB.BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        brightnessTB.Location = New Point(764, 42)
        brightnessTB.Margin = New Padding(4)
        brightnessTB.Maximum = 100
        brightnessTB.Name = "brightnessTB"
        brightnessTB.Orientation = Orientation.Vertical
        brightnessTB.Size = New Size(45, 350)
        brightnessTB.TabIndex = 4
        brightnessTB.TickStyle = TickStyle.Both
        ' 
        ' brightnessUD
        ' 
        brightnessUD.BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        brightnessUD.BorderStyle = BorderStyle.None
        brightnessUD.Font = New Font("Consolas", 12F, FontStyle.Regular, GraphicsUnit.Point)
        brightnessUD.ForeColor = Color.White
        brightnessUD.Location = New Point(764, 399)
        brightnessUD.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        brightnessUD.Name = "brightnessUD"
        brightnessUD.Size = New Size(45, 22)
        brightnessUD.TabIndex = 5
        brightnessUD.TextAlign = HorizontalAlignment.Center
        ' 
        ' infoL
        ' 
        infoL.AutoSize = True
        infoL.BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        infoL.Font = New Font("Consolas", 12F, FontStyle.Regular, GraphicsUnit.Point)
        infoL.ForeColor = Color.White
        infoL.Location = New Point(45, 42)
        infoL.Margin = New Padding(4, 0, 4, 0)
        infoL.Name = "infoL"
        infoL.Size = New Size(117, 19)
        infoL.TabIndex = 6
        infoL.Text = "Monitor Info"
        ' 
        ' monitorNumberL
        ' 
        monitorNumberL.AutoSize = True
        monitorNumberL.BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        monitorNumberL.Font = New Font("Consolas", 12F, FontStyle.Regular, GraphicsUnit.Point)
        monitorNumberL.ForeColor = Color.White
        monitorNumberL.Location = New Point(45, 78)
        monitorNumberL.Margin = New Padding(4, 0, 4, 0)
        monitorNumberL.Name = "monitorNumberL"
        monitorNumberL.Size = New Size(135, 19)
        monitorNumberL.TabIndex = 7
        monitorNumberL.Text = "Monitor number"
        ' 
        ' monitorNameL
        ' 
        monitorNameL.AutoSize = True
        monitorNameL.BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        monitorNameL.Font = New Font("Consolas", 12F, FontStyle.Regular, GraphicsUnit.Point)
        monitorNameL.ForeColor = Color.White
        monitorNameL.Location = New Point(45, 111)
        monitorNameL.Margin = New Padding(4, 0, 4, 0)
        monitorNameL.Name = "monitorNameL"
        monitorNameL.Size = New Size(117, 19)
        monitorNameL.TabIndex = 8
        monitorNameL.Text = "Monitor name"
        ' 
        ' monitorDDCcompL
        ' 
        monitorDDCcompL.AutoSize = True
        monitorDDCcompL.BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        monitorDDCcompL.Font = New Font("Consolas", 12F, FontStyle.Regular, GraphicsUnit.Point)
        monitorDDCcompL.ForeColor = Color.White
        monitorDDCcompL.Location = New Point(45, 147)
        monitorDDCcompL.Margin = New Padding(4, 0, 4, 0)
        monitorDDCcompL.Name = "monitorDDCcompL"
        monitorDDCcompL.Size = New Size(225, 19)
        monitorDDCcompL.TabIndex = 9
        monitorDDCcompL.Text = "Monitor DDC compatibilty"
        ' 
        ' allVCPInfoBtn
        ' 
        allVCPInfoBtn.BackColor = Color.FromArgb(CByte(80), CByte(80), CByte(80))
        allVCPInfoBtn.FlatStyle = FlatStyle.Flat
        allVCPInfoBtn.ForeColor = Color.White
        allVCPInfoBtn.Location = New Point(36, 198)
        allVCPInfoBtn.Margin = New Padding(0)
        allVCPInfoBtn.Name = "allVCPInfoBtn"
        allVCPInfoBtn.Size = New Size(234, 36)
        allVCPInfoBtn.TabIndex = 12
        allVCPInfoBtn.Text = "Retrieve all VCP info"
        allVCPInfoBtn.UseVisualStyleBackColor = False
        ' 
        ' brightnessP
        ' 
        brightnessP.Anchor = AnchorStyles.Left
        brightnessP.BackColor = Color.Black
        brightnessP.Location = New Point(821, 42)
        brightnessP.Name = "brightnessP"
        brightnessP.Size = New Size(10, 350)
        brightnessP.TabIndex = 14
        ' 
        ' allVCPInfoLB
        ' 
        allVCPInfoLB.BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        allVCPInfoLB.Font = New Font("Segoe UI", 14F, FontStyle.Regular, GraphicsUnit.Point)
        allVCPInfoLB.ForeColor = Color.White
        allVCPInfoLB.FormattingEnabled = True
        allVCPInfoLB.ImeMode = ImeMode.NoControl
        allVCPInfoLB.ItemHeight = 25
        allVCPInfoLB.Location = New Point(36, 253)
        allVCPInfoLB.Name = "allVCPInfoLB"
        allVCPInfoLB.Size = New Size(321, 179)
        allVCPInfoLB.TabIndex = 15
        ' 
        ' getallVCPInfoBW
        ' 
        getallVCPInfoBW.WorkerReportsProgress = True
        ' 
        ' monOnBtn
        ' 
        monOnBtn.BackColor = Color.FromArgb(CByte(80), CByte(80), CByte(80))
        monOnBtn.FlatStyle = FlatStyle.Flat
        monOnBtn.ForeColor = Color.White
        monOnBtn.Location = New Point(565, 35)
        monOnBtn.Margin = New Padding(0)
        monOnBtn.Name = "monOnBtn"
        monOnBtn.Size = New Size(150, 36)
        monOnBtn.TabIndex = 16
        monOnBtn.Text = "Switch On"
        monOnBtn.UseVisualStyleBackColor = False
        ' 
        ' monStandbyBtn
        ' 
        monStandbyBtn.BackColor = Color.FromArgb(CByte(80), CByte(80), CByte(80))
        monStandbyBtn.FlatStyle = FlatStyle.Flat
        monStandbyBtn.ForeColor = Color.White
        monStandbyBtn.Location = New Point(565, 82)
        monStandbyBtn.Margin = New Padding(0)
        monStandbyBtn.Name = "monStandbyBtn"
        monStandbyBtn.Size = New Size(150, 36)
        monStandbyBtn.TabIndex = 17
        monStandbyBtn.Text = "Standby"
        monStandbyBtn.UseVisualStyleBackColor = False
        ' 
        ' monSuspendBtn
        ' 
        monSuspendBtn.BackColor = Color.FromArgb(CByte(80), CByte(80), CByte(80))
        monSuspendBtn.FlatStyle = FlatStyle.Flat
        monSuspendBtn.ForeColor = Color.White
        monSuspendBtn.Location = New Point(565, 130)
        monSuspendBtn.Margin = New Padding(0)
        monSuspendBtn.Name = "monSuspendBtn"
        monSuspendBtn.Size = New Size(150, 36)
        monSuspendBtn.TabIndex = 18
        monSuspendBtn.Text = "Suspend"
        monSuspendBtn.UseVisualStyleBackColor = False
        ' 
        ' monOffBtn
        ' 
        monOffBtn.BackColor = Color.FromArgb(CByte(80), CByte(80), CByte(80))
        monOffBtn.FlatStyle = FlatStyle.Flat
        monOffBtn.ForeColor = Color.White
        monOffBtn.Location = New Point(565, 177)
        monOffBtn.Margin = New Padding(0)
        monOffBtn.Name = "monOffBtn"
        monOffBtn.Size = New Size(150, 36)
        monOffBtn.TabIndex = 19
        monOffBtn.Text = "Switch Off"
        monOffBtn.UseVisualStyleBackColor = False
        ' 
        ' monOff2Btn
        ' 
        monOff2Btn.BackColor = Color.FromArgb(CByte(80), CByte(80), CByte(80))
        monOff2Btn.FlatStyle = FlatStyle.Flat
        monOff2Btn.ForeColor = Color.White
        monOff2Btn.Location = New Point(565, 224)
        monOff2Btn.Margin = New Padding(0)
        monOff2Btn.Name = "monOff2Btn"
        monOff2Btn.Size = New Size(150, 36)
        monOff2Btn.TabIndex = 20
        monOff2Btn.Text = "Switch Off 2"
        monOff2Btn.UseVisualStyleBackColor = False
        ' 
        ' monitorInfoForm
        ' 
        AutoScaleDimensions = New SizeF(9F, 19F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        ClientSize = New Size(860, 450)
        Controls.Add(monOff2Btn)
        Controls.Add(monOffBtn)
        Controls.Add(monSuspendBtn)
        Controls.Add(monStandbyBtn)
        Controls.Add(monOnBtn)
        Controls.Add(allVCPInfoLB)
        Controls.Add(brightnessP)
        Controls.Add(allVCPInfoBtn)
        Controls.Add(monitorDDCcompL)
        Controls.Add(monitorNameL)
        Controls.Add(monitorNumberL)
        Controls.Add(infoL)
        Controls.Add(brightnessUD)
        Controls.Add(brightnessTB)
        Controls.Add(brightnessL)
        Font = New Font("Consolas", 12F, FontStyle.Regular, GraphicsUnit.Point)
        FormBorderStyle = FormBorderStyle.None
        Margin = New Padding(4)
        Name = "monitorInfoForm"
        Text = "monitorInfoForm"
        CType(brightnessTB, ComponentModel.ISupportInitialize).EndInit()
        CType(brightnessUD, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents brightnessL As Label
    Friend WithEvents brightnessTB As TrackBar
    Friend WithEvents brightnessUD As NumericUpDown
    Friend WithEvents infoL As Label
    Friend WithEvents monitorNumberL As Label
    Friend WithEvents monitorNameL As Label
    Friend WithEvents monitorDDCcompL As Label
    Friend WithEvents allVCPInfoBtn As Button
    Friend WithEvents brightnessP As Panel
    Friend WithEvents allVCPInfoLB As ListBox
    Friend WithEvents getallVCPInfoBW As System.ComponentModel.BackgroundWorker
    Friend WithEvents monOnBtn As Button
    Friend WithEvents monStandbyBtn As Button
    Friend WithEvents monSuspendBtn As Button
    Friend WithEvents monOffBtn As Button
    Friend WithEvents monOff2Btn As Button
End Class
