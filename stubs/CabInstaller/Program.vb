' Stand-in for the device's CAB installer together with the update package: the stand-in service's
' build serves this program as update/Sigrec.CAB. UpdateFrm downloads it to \Temp and starts it as
' the device starts a package; Mono runs it because it is a .NET program. It names the package file
' it was started from, then ends.
Module Program
    Sub Main()
        Console.WriteLine("CabInstaller: " & Reflection.Assembly.GetExecutingAssembly().Location)
    End Sub
End Module
