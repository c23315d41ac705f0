' Stands in for the COM object Scriptlet.TypeLib (CreateObject("Scriptlet.TypeLib").GUID in
' ModulePinnacle.pinnaclePlaceBet), which Mono cannot create. GUID is a fresh GUID in braces, as the
' caller cuts the 36 characters after the opening brace.
<Runtime.InteropServices.ProgId("Scriptlet.TypeLib")>
Public Class TypeLibStandIn

    Public ReadOnly Property GUID As String = "{" & System.Guid.NewGuid().ToString().ToUpper() & "}"

End Class
