' Stand-in for the device clock that ServiceRemote.Login sets through DateString and TimeString.
' Mono's Visual Basic runtime throws PlatformNotSupportedException on both setters, so this module,
' in the program's root namespace, takes the two names: it keeps the terminal's date and time as set
' and never touches this machine's clock.
Public Module DeviceClock
    Public Property DateString As String
    Public Property TimeString As String
End Module
