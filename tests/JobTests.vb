''' <summary>
''' Drives the main window the way a user would, through StartForm1, Choose and GetVcp, and checks
''' both the controls and the VCP values read back from the tool. Each test calls StartForm1 or
''' FreshTool first, so it gets a new folder of seed data and a new Form1, and writes from one test
''' never reach another.
''' </summary>
Public Class JobTests
    <Fact>
    Sub StartListsEveryDetectedDisplay()
        Dim form = StartForm1()
        ' Items are expected in the order detect prints them, as "<number> <name>".
        Assert.Equal({"1 Office Monitor", "2 Studio Monitor", "3 Projector"}, form.monitorLB.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub ChoosingADisplayShowsItsOwnFormInThePanel()
        Dim form = StartForm1()
        Dim first = Choose(form, 0)
        ' The seed data puts display 1 at brightness 50 and display 2 at 80.
        Assert.Equal("#1", first.monitorNumberL.Text)
        Assert.Equal("Name: Office Monitor", first.monitorNameL.Text)
        Assert.Equal("DDC compatible: True", first.monitorDDCcompL.Text)
        Assert.Equal(50, first.brightnessTB.Value)
        Assert.Equal(50D, first.brightnessUD.Value)

        Dim second = Choose(form, 1)
        ' Each choice builds a new info form instead of reusing the last one.
        Assert.NotSame(first, second)
        Assert.Equal("#2", second.monitorNumberL.Text)
        Assert.Equal(80, second.brightnessTB.Value)

        ' A display at brightness 100, which setBrightness accepts, still shows its form at 100.
        form.monitors(0).setBrightness(100)
        ' Choosing again builds a new form, so it must read the 100 that was just written through
        ' the Monitor.
        Dim full = Choose(form, 0)
        Assert.Equal(100, full.brightnessTB.Value)
        Assert.Equal(100D, full.brightnessUD.Value)
    End Sub

    <Fact>
    Sub BrightnessControlsKeepInStepAndSetTheDisplay()
        Dim info = Choose(StartForm1(), 0)
        info.brightnessTB.Value = 70
        Assert.Equal(70D, info.brightnessUD.Value)
        ' The expected grey of 178 is 70 percent of 255 (178.5) with the fraction dropped.
        Assert.Equal(Color.FromArgb(255, 178, 178, 178), info.brightnessP.BackColor)
        ' GetVcp drops the display number, so the line reads "VCP 10 70".
        Assert.Equal("VCP 10 70", GetVcp(1, "10"))

        ' The link also runs the other way: the numeric box moves the track bar and writes the
        ' display.
        info.brightnessUD.Value = 30
        Assert.Equal(30, info.brightnessTB.Value)
        Assert.Equal("VCP 10 30", GetVcp(1, "10"))
    End Sub

    <Fact>
    Sub PowerButtonsSetPowerModeD6()
        Dim info = Choose(StartForm1(), 1)
        Dim buttons = {info.monStandbyBtn, info.monSuspendBtn, info.monOffBtn, info.monOff2Btn, info.monOnBtn}
        ' Modes pair with buttons by index; On comes last, so the display ends with D6 at 1.
        Dim modes = {2, 3, 4, 5, 1}
        For i = 0 To buttons.Length - 1
            buttons(i).PerformClick()
            Assert.Equal("VCP D6 " & modes(i), GetVcp(2, "D6"))
        Next
    End Sub

    <Fact>
    Sub RunDDCUtilWritesTheBundledToolWhereNoneIsAndRunsIt()
        ' With no tool at winStr, runDDCUtil must write the bundled one before it can answer.
        FreshTool(False)
        ' The output is split on LF only, and Trim removes any trailing CR.
        Dim firstLine = Function() Monitor.runDDCUtil("detect").Split({vbLf}, StringSplitOptions.None)(0).Trim()
        Assert.Equal("1 Office Monitor", firstLine())
        Assert.True(IO.File.Exists(Monitor.winStr))

        ' A file at the path that is not the bundled tool is replaced by it before it runs.
        IO.File.WriteAllText(Monitor.winStr, "not the bundled tool")
        Assert.Equal("1 Office Monitor", firstLine())
    End Sub

    <Fact>
    Sub SetBrightnessSendsNothingOutsideZeroToHundred()
        Dim mon = StartForm1().monitors(0)
        ' Both out-of-range calls must leave the seeded 50 unchanged.
        mon.setBrightness(-1)
        mon.setBrightness(101)
        Assert.Equal("VCP 10 50", GetVcp(1, "10"))
        mon.setBrightness(100)
        Assert.Equal("VCP 10 100", GetVcp(1, "10"))
    End Sub

    <Fact>
    Sub DisplayThatAnswersNoVcpIsNotCompatibleAtBrightnessZero()
        ' Display 3 answers no brightness read, so the form shows it as not compatible, with both
        ' controls at 0.
        Dim info = Choose(StartForm1(), 2)
        Assert.Equal("DDC compatible: False", info.monitorDDCcompL.Text)
        Assert.Equal(0, info.brightnessTB.Value)
        Assert.Equal(0D, info.brightnessUD.Value)
    End Sub
End Class
