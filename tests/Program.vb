' The tests share Form1's default instance and Monitor.winStr, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Program
    ''' <summary>
    ''' Points Monitor.winStr at a fresh folder holding the seed data and, when withTool is set, a copy of the stand-in.
    ''' </summary>
    Sub FreshTool(withTool As Boolean)
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        IO.File.Copy("displays.txt", IO.Path.Combine(folder, "displays.txt"))
        Monitor.winStr = IO.Path.Combine(folder, "winddcutil.exe")
        If withTool Then IO.File.Copy("winddcutil.exe", Monitor.winStr)
    End Sub

    ''' <summary>
    ''' Opens a new main window on a fresh stand-in, as the program starts.
    ''' </summary>
    Function StartForm1() As Form1
        FreshTool(True)
        Global.MonitorConfig.My.MyProject.Forms.Form1 = Nothing
        Dim form = Global.MonitorConfig.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Chooses the display at index in the main window's list and returns the info form shown in its panel.
    ''' </summary>
    Function Choose(form As Form1, index As Integer) As monitorInfoForm
        form.monitorLB.SelectedIndex = index
        Assert.Equal(1, form.monitorPanel.Controls.Count)
        Return form.monitorPanel.Controls(0)
    End Function

    Function GetVcp(number As Integer, code As String) As String
        Return Monitor.runDDCUtil("getvcp " & number & " " & code).Trim()
    End Function
End Module
