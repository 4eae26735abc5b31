''' <summary>
''' Expects PcdAutoRun.PcdConnect to fail at first, then to succeed with PcdParts set once an xterm
''' with the given window class is running. The process exits with 0 on a pass and 1 on a failure.
''' </summary>
Module Tests
    Function Main() As Integer
        Dim Passed = Not PcdAutoRun.PcdConnect()
        Dim Window = Process.Start("xterm", "-class WilcoxAssociatesIncPC-DMISWndClass")
        ' Gives xterm time to open its window before the second connect attempt.
        Threading.Thread.Sleep(2000)
        Passed = Passed AndAlso PcdAutoRun.PcdConnect() AndAlso PcdAutoRun.PcdParts IsNot Nothing
        Window.Kill()
        Console.WriteLine(If(Passed, "1 passed, 0 failed", "0 passed, 1 failed"))
        Return If(Passed, 0, 1)
    End Function
End Module
