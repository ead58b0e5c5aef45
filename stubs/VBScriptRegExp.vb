' Stand-in for the COM object VBScript.RegExp, which this platform lacks: CreateObject("vbscript.regexp") finds it by its ProgId.
<System.Runtime.InteropServices.ProgId("VBScript.RegExp")>
Public Class VBScriptRegExp
    Public Property Pattern As String

    Public Function Test(ByVal sourceString As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(sourceString, Pattern)
    End Function
End Class
