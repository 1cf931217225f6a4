' Stand-in for changelighting.exe, the outside tool that ConversionFunctions.ChangeLight runs.
' It does not change the lighting values inside a mesh: it keeps the original as "<mesh>.bak" and
' appends a plain marker line to the mesh, so that a run can see the edit.
' Called as: "<mesh>"
Imports System.IO

Module ChangeLighting
    Sub Main(ByVal strArgs() As String)
        File.Copy(strArgs(0), strArgs(0) + ".bak", True)
        File.AppendAllText(strArgs(0), vbLf + "lighting brightened" + vbLf)
    End Sub
End Module
