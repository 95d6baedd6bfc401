' Stand-in for winddcutil, the Windows tool that reads and sets the VCP codes of monitors over
' DDC/CI; neither it nor a monitor can be had here. The displays live in displays.txt beside this
' program: a line "<number> <name>" for each display and "<number> VCP <code> <value>" for each
' code that it answers (code in hex, unpadded as Hex() gives it).
Module Program
    Sub Main(args As String())
        Dim path = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "displays.txt")
        Dim lines = IO.File.ReadAllLines(path).ToList()
        Dim key = If(args.Length > 2, args(1) & " VCP " & args(2).ToUpper() & " ", "")
        Dim index = lines.FindIndex(Function(line) line.StartsWith(key))
        Select Case args(0)
            Case "detect"
                For Each line In lines.Where(Function(l) Not l.Contains(" VCP "))
                    Console.WriteLine(line)
                Next
            Case "getvcp"
                If index >= 0 Then Console.WriteLine(lines(index).Substring(args(1).Length + 1))
            Case "setvcp"
                If index >= 0 Then
                    lines(index) = key & args(3)
                    IO.File.WriteAllLines(path, lines)
                End If
        End Select
    End Sub
End Module
