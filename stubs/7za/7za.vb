' Stand-in for 7-Zip's 7za.exe (a host program): hands its arguments on to Debian's 7za (p7zip-full)
' and returns its exit code. The program's paths end folders in "\", which become "/" here.
Module SevenZip
    Function Main(ByVal args As String()) As Integer
        Dim p As Process = Process.Start(New ProcessStartInfo("7za", String.Join(" ", args.Select(Function(a) """" & a.Replace("\", "/") & """"))) With {.UseShellExecute = False})
        p.WaitForExit()
        Return p.ExitCode
    End Function
End Module
