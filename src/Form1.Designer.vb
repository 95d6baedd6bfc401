<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        monitorLB = New ListBox()
        monitorPanel = New Panel()
        loadingPB = New ProgressBar()
        SuspendLayout()
        ' 
        ' monitorLB
        ' 
        monitorLB.BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        monitorLB.ForeColor = Color.White
        monitorLB.Location = New Point(12, 12)
        monitorLB.Name = "monitorLB"
        monitorLB.Size = New Size(240, 400)
        monitorLB.TabIndex = 0
        ' 
        ' monitorPanel
        ' 
        monitorPanel.Location = New Point(264, 12)
        monitorPanel.Name = "monitorPanel"
        monitorPanel.Size = New Size(1000, 560)
        monitorPanel.TabIndex = 1
        ' 
        ' loadingPB
        ' 
        loadingPB.Location = New Point(12, 424)
        loadingPB.Name = "loadingPB"
        loadingPB.Size = New Size(240, 24)
        loadingPB.TabIndex = 2
        loadingPB.Visible = False
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(9F, 19F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(45), CByte(45), CByte(45))
        ClientSize = New Size(1276, 584)
        Controls.Add(loadingPB)
        Controls.Add(monitorPanel)
        Controls.Add(monitorLB)
        Font = New Font("Consolas", 12F, FontStyle.Regular, GraphicsUnit.Point)
        ForeColor = Color.White
        Name = "Form1"
        Text = "MonitorConfig"
        ResumeLayout(False)
    End Sub

    Friend WithEvents monitorLB As ListBox
    Friend WithEvents monitorPanel As Panel
    Friend WithEvents loadingPB As ProgressBar
End Class
