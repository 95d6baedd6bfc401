''' <summary>
''' Lists each display that the detect command reports, records whether it answers a brightness
''' read, and opens the chosen display's form whenever the list selection changes.
''' </summary>
Public Class Form1
    Friend monitors As New List(Of Monitor)

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' detect prints one line "<number> <name>" for each display.
        For Each line As String In Monitor.runDDCUtil("detect").Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            ' Splitting into at most two parts keeps names with spaces whole, so "2 Studio
            ' Monitor" gives "2" and "Studio Monitor".
            Dim parts = line.Split({" "c}, 2)
            Dim mon As New Monitor(parts(0), parts(1), False)
            mon.ddcCompatible = mon.getBrightness() <> ""
            monitors.Add(mon)
            monitorLB.Items.Add(mon.number & " " & mon.name)
        Next
    End Sub

    Private Sub monitorLB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles monitorLB.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is chosen; otherwise it matches monitors because both
        ' lists are filled in the same order.
        If monitorLB.SelectedIndex >= 0 Then monitors(monitorLB.SelectedIndex).activateForm()
    End Sub
End Class
