' Declares the COM interop types used to drive PCDLRN: an event delegate taking a part program and
' a termination code, and an application interface that waits for readiness and exposes its part
' programs.
Imports System.Runtime.InteropServices

Namespace PCDLRN
<TypeIdentifier("925bab7d-cb47-437b-a34b-06f4b2f42877", "PCDLRN.IApplicationEvents_OnEndExecutionEventHandler")> _
Public Delegate Sub IApplicationEvents_OnEndExecutionEventHandler(<MarshalAs(UnmanagedType.Interface)> ByVal PartProg As PartProgram, ByVal TerminationType As Integer)
Public Interface Application
    Function WaitUntilReady(ByVal TimeOut As Integer) As Boolean
    ReadOnly Property PartPrograms As PartPrograms
End Interface
Public Interface PartPrograms
End Interface
Public Interface PartProgram
End Interface
End Namespace
