''' <summary>
''' Runs the "Retrieve all VCP info" scan from the button and waits for Form1's progress bar to
''' hide. It then checks the listed codes, the final bar value, and what repeated or overlapping
''' clicks do.
''' </summary>
Public Class VcpScanTests
    ''' <summary>
    ''' Clicks "Retrieve all VCP info" and pumps messages until the scan hides Form1.loadingPB.
    ''' </summary>
    Private Function Scan(form As Form1, info As monitorInfoForm, Optional clicks As Integer = 1) As String()
        For i = 1 To clicks
            info.allVCPInfoBtn.PerformClick()
        Next
        Assert.True(form.loadingPB.Visible)
        ' The deadline makes a scan that never finishes fail the test instead of hanging it.
        Dim deadline = Now.AddMinutes(3)
        Do While form.loadingPB.Visible AndAlso Now < deadline
            ' DoEvents lets the form handle pending messages while the test waits on the UI
            ' thread.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.False(form.loadingPB.Visible)
        ' Items are trimmed so that any padding around a line does not affect the comparison.
        Return info.allVCPInfoLB.Items.Cast(Of String)().Select(Function(item) item.Trim()).ToArray()
    End Function

    <Fact>
    Sub ScanListsOneLineForEachAnsweredCode()
        Dim form = StartForm1()
        Assert.Equal({"VCP 10 80", "VCP 12 40", "VCP D6 1"}, Scan(form, Choose(form, 1)))
        Assert.Equal(100, form.loadingPB.Value)
    End Sub

    <Fact>
    Sub ClickDuringScanIsIgnoredAndASecondScanListsEachCodeOnce()
        Dim form = StartForm1()
        Dim info = Choose(form, 0)
        ' Two clicks must still list each code once, because the click during the scan is ignored.
        Assert.Equal({"VCP 10 50", "VCP D6 1"}, Scan(form, info, 2))
        ' Changing D6 outside the form means a second scan must show 4 and replace the old list,
        ' not add to it.
        Monitor.runDDCUtil("setvcp 1 D6 4")
        Assert.Equal({"VCP 10 50", "VCP D6 4"}, Scan(form, info))
    End Sub
End Class
