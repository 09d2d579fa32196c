' Stand-in for Windows Management Instrumentation (WMI), which this host lacks. The build compiles it
' into the program only off Windows, where GetObject("WinMgmts:") binds to it: the service it gives
' yields this machine's base board, whose serial number is the machine's own id (/etc/machine-id).
Imports System.IO

Module WinMgmts

    Function GetObject(ByVal PathName As String) As Object
        Return New Service()
    End Function

    Class Service
        Public Function InstancesOf(ByVal ClassName As String) As Object()
            Return {New BaseBoard()}
        End Function
    End Class

    Class BaseBoard
        Public ReadOnly Property SerialNumber As String
            Get
                Return File.ReadAllText("/etc/machine-id").Trim()
            End Get
        End Property
    End Class

End Module
