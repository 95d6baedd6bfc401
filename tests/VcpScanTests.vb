Public Class VcpScanTests
    ''' <summary>
    ''' Clicks "Retrieve all VCP info" and pumps messages until the scan hides Form1.loadingPB.
    ''' </summary>
    Private Function Scan(form As Form1, info As monitorInfoForm) As String()
        info.allVCPInfoBtn.PerformClick()
        Assert.True(form.loadingPB.Visible)
        Dim deadline = Now.AddMinutes(3)
        Do While form.loadingPB.Visible AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.False(form.loadingPB.Visible)
        Return info.allVCPInfoLB.Items.Cast(Of String)().Select(Function(item) item.Trim()).ToArray()
    End Function

    <Fact>
    Sub ScanListsOneLineForEachAnsweredCode()
        Dim form = StartForm1()
        Assert.Equal({"VCP 10 80", "VCP 12 40", "VCP D6 1"}, Scan(form, Choose(form, 1)))
        Assert.Equal(100, form.loadingPB.Value)
    End Sub
End Class
