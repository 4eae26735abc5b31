' Stand-in for PC-DMIS's automation server.
<System.Runtime.InteropServices.ProgId("PCDLRN.Application")>
Public Class PcDmis
    Implements PCDLRN.Application, PCDLRN.PartPrograms
    ''' <summary>
    ''' Ignores TimeOut and reports ready at once; PC-DMIS waits for readiness.
    ''' </summary>
    Public Function WaitUntilReady(ByVal TimeOut As Integer) As Boolean Implements PCDLRN.Application.WaitUntilReady
        Return True
    End Function
    Public ReadOnly Property PartPrograms As PCDLRN.PartPrograms = Me Implements PCDLRN.Application.PartPrograms
End Class
