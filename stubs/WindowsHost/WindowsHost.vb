' Stand-in for the Windows host programs the starter runs: regsvr32.exe (registers XZip.dll) and
' vcredist_x86.exe (installs the C++ runtime). These machines have neither COM nor that runtime, so
' there is nothing to register or install: it ends at once with success.
Module WindowsHost
    Function Main(ByVal Args() As String) As Integer
        Return 0
    End Function
End Module
