' Attaches to an already running PCDLRN instance: WindowPcd finds its main window by class name,
' and only when one exists does PcdConnect bind the COM object and cache its part-program
' collection in the shared module fields.
Namespace PcdAutoRun
Module mdlPcdConnect
    Public PcdApp As PCDLRN.Application
    Public PcdParts As PCDLRN.PartPrograms
    Public PcdPart As PCDLRN.PartProgram


    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    Sub Main()
        Console.WriteLine(PcdConnect())
    End Sub
    Public Function PcdConnect() As Boolean
        Try
            If WindowPcd() > 0 Then
                PcdApp = GetObject("", "PCDLRN.Application")
                PcdApp.WaitUntilReady(100)
                If PcdApp Is Nothing = False Then
                    PcdParts = PcdApp.PartPrograms
                    Return True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return False
    End Function
    Public Function WindowPcd() As Integer
        ' A Nothing window name lets FindWindow match on the class name alone; it returns zero
        ' when no such window exists.
        Dim ClassName As String = "WilcoxAssociatesIncPC-DMISWndClass", WindowName As String = Nothing
        Return FindWindow(ClassName, WindowName)
    End Function
End Module
End Namespace
