' Runs the built loader under Mono and Xvfb in a temporary folder of fake programs, one test a job,
' and prints "N passed, N failed". Each fake program is a shell script that appends its tag to ran.txt.
Module LoaderTests
    Private Passed, Failed As Integer

    Function Main() As Integer
        Check("install an update and launch", "main.exe=new Ventas-Abril.exe=old",
              "TmpApCmbjEj.exe=old Ventas-Abril.exe=new main.exe=new ran.txt=new")
        Check("roll back and launch", "main.exe=new Ventas-Abril.exe=new TmpApCmbjEj.exe=old TmpRfApCmbjEj.exe=mark",
              "Ventas-Abril.exe=old main.exe=new ran.txt=old")
        Check("launch when already installed", "main.exe=new Ventas-Abril.exe=new TmpApCmbjEj.exe=old",
              "TmpApCmbjEj.exe=old Ventas-Abril.exe=new main.exe=new ran.txt=new")
        Check("exit when no update file is present", "", "")
        Check("only the first update file of the chain is acted on", "main.exe=new Ventas-Abril.exe=old Setup1.exe=setup MP-Sistema.exe=sistema",
              "MP-Sistema.exe=sistema Setup1.exe=setup TmpApCmbjEj.exe=old Ventas-Abril.exe=new main.exe=new ran.txt=new")
        Check("missing program leaves the folder unchanged and launches nothing", "main.exe=new", "main.exe=new")
        Check("a later branch installs its own update file", "Loc-Alcalá.exe=old VentasCysator.exe=new",
              "AlqCmbjEj.exe=old Loc-Alcalá.exe=new VentasCysator.exe=new ran.txt=new")
        Check("a backup is no other branch's update file on the next start", "Ventas-Madre.exe=old fenvelia.exe=new Loc-Alcalá.exe=alc",
              "Loc-Alcalá.exe=alc Ventas-Madre.exe=new VtsMdrCmbjEj.exe=old fenvelia.exe=new ran.txt=new+new", 2)
        Console.WriteLine(Passed & " passed, " & Failed & " failed")
        Return If(Failed = 0, 0, 1)
    End Function

    ' Builds the folder from "name=tag" pairs, starts the loader there and compares the folder after.
    Sub Check(name As String, programs As String, expected As String, Optional starts As Integer = 1)
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CambiarEjecutable.exe"), Path.Combine(folder, "CambiarEjecutable.exe"))
        For Each program In programs.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim parts = program.Split("="c)
            File.WriteAllText(Path.Combine(folder, parts(0)), "#!/bin/sh" & vbLf & "echo " & parts(1) & " >> ran.txt" & vbLf)
            Process.Start("chmod", "+x """ & Path.Combine(folder, parts(0)) & """").WaitForExit()
        Next
        Dim start As New ProcessStartInfo("xvfb-run", "-a env MONO_IOMAP=all mono CambiarEjecutable.exe") With {
            .WorkingDirectory = folder, .UseShellExecute = False}
        For i = 1 To starts
            Using loader = Process.Start(start)
                If Not loader.WaitForExit(60000) Then loader.Kill()
            End Using
            Threading.Thread.Sleep(1000) ' Shell does not wait for the program it starts
        Next
        Dim actual = String.Join(" ", State(folder))
        Directory.Delete(folder, True)
        If actual = expected Then
            Passed += 1
            Console.WriteLine("PASS " & name)
        Else
            Failed += 1
            Console.WriteLine("FAIL " & name & vbLf & "  expected: " & expected & vbLf & "  actual:   " & actual)
        End If
    End Sub

    ' Lists the folder, loader aside, as "name=tag", where ran.txt holds the tags of the programs that ran.
    Function State(folder As String) As String()
        Dim names = Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).Where(Function(n) n <> "CambiarEjecutable.exe").ToArray()
        Array.Sort(names, StringComparer.Ordinal)
        Return names.Select(Function(n)
                                Dim text = File.ReadAllText(Path.Combine(folder, n))
                                Return n & "=" & If(n = "ran.txt", text.Trim().Replace(vbLf, "+"), text.Split(" "c)(1))
                            End Function).ToArray()
    End Function
End Module
