Public Class Monitor
    Sub New(_number As Integer, _name As String, _ddcCompatible As Boolean)
        number = _number
        name = _name
        ddcCompatible = _ddcCompatible
    End Sub
    Public number As Integer
    Public name As String
    Public ddcCompatible As Boolean = False
    Public shared winStr = "C:\\MonitorConfig\\winddcutil.exe"
    ''' <summary>
    ''' Starts the tool, waits until its standard output closes and returns all of that text; the
    ''' return type is left untyped, and getValue parses the result on the brightness path.
    ''' </summary>
    Public Shared Function runDDCUtil(arguments As String)
        ' Execute winddcutil with arguments
        Dim p As New System.Diagnostics.Process
        ' The folder must exist before WriteAllBytes can create the tool file inside it.
        If Not My.Computer.FileSystem.DirectoryExists("C:\\MonitorConfig") Then
            My.Computer.FileSystem.CreateDirectory("C:\\MonitorConfig")
        End If
        ' The bundled tool is written out when missing or when the file at this path differs from it,
        ' so only the bundled tool is run.
        If Not My.Computer.FileSystem.FileExists(winStr) OrElse Not IO.File.ReadAllBytes(winStr).SequenceEqual(My.Resources.winddcutil) Then
            IO.File.WriteAllBytes(winStr, My.Resources.winddcutil)
        End If
        Dim psi As New System.Diagnostics.ProcessStartInfo(winStr, arguments)
        psi.UseShellExecute = False
        ' Redirecting output requires UseShellExecute to be False; the text is read to its end
        ' below.
        psi.RedirectStandardOutput = True
        psi.WindowStyle = ProcessWindowStyle.Hidden
        psi.CreateNoWindow = True
        p.StartInfo = psi
        p.Start()
        Dim result As String
        Using reader As System.IO.StreamReader = p.StandardOutput
            result = reader.ReadToEnd()
        End Using
        p.Dispose()
        Return result
    End Function

    ''' <summary>
    ''' Each Monitor has one info form, built with the instance and reused every time activateForm
    ''' places it in the panel.
    ''' </summary>
    Private infoForm As New monitorInfoForm(Me)
    Private currentBrightness As Integer
    Sub setBrightness(brightness As Integer)
        ' check if value is in range
        If Not (brightness < 0 Or brightness > 100) Then
            ' For monitor 2 at brightness 40 the arguments are "setvcp 2 10 40".
            runDDCUtil("setvcp " & number & " 10 " & brightness)
        End If
    End Sub

    Function getBrightness()
        Return runDDCUtil("getvcp " & number & " 10")
    End Function
    Sub activateForm()
        For Each ctrl In Form1.monitorPanel.Controls
            Form1.monitorPanel.Controls.Remove(ctrl)
        Next

        With infoForm
            ' A form must stop being top-level before it can be added as a child control.
            .TopLevel = False
            Form1.monitorPanel.Controls.Add(infoForm)
            .BringToFront()
            .Show()
        End With
        ' The brightness is read before updateForm so that the trackbar and the up-down box start
        ' at the monitor's current value.
        currentBrightness = getValue(getBrightness)
        updateForm()
    End Sub
    Private Sub updateForm()
        infoForm.brightnessTB.Value = currentBrightness
        infoForm.brightnessUD.Value = currentBrightness
        infoForm.monitorNumberL.Text = "#" & number
        infoForm.monitorNameL.Text = "Name: " & name
        infoForm.monitorDDCcompL.Text = "DDC compatible: " & ddcCompatible
    End Sub
    Sub switchOn()
        ' Hex(1) yields "1", so monitor 3 gets "setvcp 3 d6 1"; the other power methods differ
        ' only in this last value.
        runDDCUtil("setvcp " & number & " d6 " & Hex(1))
    End Sub
    Sub standby()
        runDDCUtil("setvcp " & number & " d6 " & Hex(2))
    End Sub
    Sub suspend()
        runDDCUtil("setvcp " & number & " d6 " & Hex(3))
    End Sub

    Sub switchOff()
        runDDCUtil("setvcp " & number & " d6 " & Hex(4))
    End Sub

    Sub switchOff2()
        runDDCUtil("setvcp " & number & " d6 " & Hex(5))
    End Sub

    ''' <summary>
    ''' Returns the last space-separated token of the tool's output, or 0 when that token is empty,
    ''' as when the output ends in a space.
    ''' </summary>
    Private Function getValue(output As String)
        Dim outputArray = output.Split(" ")
        If outputArray.Last = "" Then
            Return 0
        End If
        Return outputArray.Last
    End Function

End Class
