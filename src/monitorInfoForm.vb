''' <summary>
''' Shows one Monitor's controls. The trackbar and numeric box stay in step, tint a gray preview
''' panel and send the level to the monitor. The power buttons pass straight to the monitor. A
''' BackgroundWorker queries VCP codes 0 to 255 through Monitor.runDDCUtil and gathers non-empty
''' replies in tempList. The completion handler copies that list into the list box, while Form1's
''' progress bar tracks the scan.
''' </summary>
Public Class monitorInfoForm
    Dim mon As Monitor
    Dim tempList As New List(Of String)
    Public Sub New(ByVal parent As Monitor)
        Me.InitializeComponent()
        mon = parent
    End Sub
    Private Sub brightness_ValueChanged(sender As Object, e As EventArgs) Handles brightnessTB.ValueChanged, brightnessUD.ValueChanged
        Dim value As Integer = 0
        If sender.Equals(brightnessUD) Then
            value = Convert.ToInt32(brightnessUD.Value)
        ElseIf sender.Equals(brightnessTB) Then
            value = brightnessTB.Value
        End If
        ' Writing the value into both controls keeps them equal, whichever one raised the event.
        brightnessUD.Value = value
        brightnessTB.Value = value
        ' Maps 0–100 to a gray level; e.g. 50 × 2.55 = 127.5, which converts to 128.
        brightnessP.BackColor = Color.FromArgb(255, value * 2.55, value * 2.55, value * 2.55)
        mon.setBrightness(value)
    End Sub

    Private Sub allVCPInfoBtn_Click(sender As Object, e As EventArgs) Handles allVCPInfoBtn.Click
        ' A click while a scan runs is ignored; each scan lists only what it finds.
        If getallVCPInfoBW.IsBusy Then Return
        ' tempList is filled by DoWork and read only after the worker completes, so it must be
        ' emptied before each run.
        tempList.Clear()
        allVCPInfoLB.Items.Clear()
        getallVCPInfoBW.RunWorkerAsync()
        Form1.loadingPB.Visible = True
    End Sub

    Private Sub getallVCPInfoBW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles getallVCPInfoBW.DoWork
        Dim temp As Object
        For i As Integer = 0 To 255
            ' Hex gives no leading zero, e.g. code 5 is sent as "5" and code 16 as "10".
            temp = Monitor.runDDCUtil("getvcp " & mon.number & " " & Hex(i))
            If temp IsNot "" Then
                tempList.Add(temp)
            End If
            ' For example, i = 128 gives about 50.2, passed on as 50, and i = 255 gives 100.
            getallVCPInfoBW.ReportProgress((i / 255) * 100)
        Next
    End Sub

    Private Sub getallVCPInfoBW_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles getallVCPInfoBW.RunWorkerCompleted
        ' This handler runs after DoWork has finished, so the list is complete.
        For Each item As String In tempList
            allVCPInfoLB.Items.Add(item)
        Next
        Form1.loadingPB.Visible = False
    End Sub

    ''' <summary>
    ''' Each power button calls the matching Monitor method directly.
    ''' </summary>
    Private Sub monOnBtn_Click(sender As Object, e As EventArgs) Handles monOnBtn.Click
        mon.switchOn()
    End Sub

    Private Sub monStandbyBtn_Click(sender As Object, e As EventArgs) Handles monStandbyBtn.Click
        mon.standby()
    End Sub

    Private Sub monSuspendBtn_Click(sender As Object, e As EventArgs) Handles monSuspendBtn.Click
        mon.suspend()
    End Sub

    Private Sub monOffBtn_Click(sender As Object, e As EventArgs) Handles monOffBtn.Click
        mon.switchOff()
    End Sub

    Private Sub monOff2Btn_Click(sender As Object, e As EventArgs) Handles monOff2Btn.Click
        mon.switchOff2()
    End Sub

    Private Sub getallVCPInfoBW_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles getallVCPInfoBW.ProgressChanged
        Form1.loadingPB.Value = e.ProgressPercentage
    End Sub
End Class
