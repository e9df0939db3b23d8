' Stand-in for System.Diagnostics.Process, with only the members that the program calls. Mono's
' Process.Start(address) looks up a browser opener (xdg-open) but never runs it, so Start runs
' xdg-open itself with the address; the other members hand on to Mono's Process.
Namespace Global.System.Diagnostics

    Friend Class Process
        Shared ReadOnly Framework As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")
        Public ProcessName As String

        Public Shared Sub Start(ByVal address As String)
            Framework.GetMethod("Start", {GetType(String), GetType(String)}).Invoke(Nothing, {"xdg-open", address})
        End Sub

        Public Shared Function GetCurrentProcess() As Process
            Return New Process With {.ProcessName = Framework.GetMethod("GetCurrentProcess").Invoke(Nothing, Nothing).ProcessName}
        End Function

        Public Shared Function GetProcessesByName(ByVal processName As String) As Object()
            Return Framework.GetMethod("GetProcessesByName", {GetType(String)}).Invoke(Nothing, {processName})
        End Function
    End Class

End Namespace
