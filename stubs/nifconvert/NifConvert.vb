' Stand-in for nifconvert.exe, the outside mesh converter that ConversionFunctions.ConvertNif runs.
' It does not convert a mesh for another engine: it writes the source mesh, unchanged, at the output
' path, and with -a writes the source keyframes, unchanged, at their output path.
' Called as: "<source .nif>" "<output .nif>" [-a "<source .kf>" "<output .kf>"] -w "<out folder>"
Imports System.IO

Module NifConvert
    Sub Main(ByVal strArgs() As String)
        WriteCopy(strArgs(0), strArgs(1))
        Dim iKeys As Integer = Array.IndexOf(strArgs, "-a")
        If iKeys > -1 Then WriteCopy(strArgs(iKeys + 1), strArgs(iKeys + 2))
    End Sub

    Private Sub WriteCopy(ByVal strSource As String, ByVal strOutput As String)
        ' The output may be the source itself, which then stays as it is.
        If Path.GetFullPath(strSource) <> Path.GetFullPath(strOutput) Then File.Copy(strSource, strOutput, True)
    End Sub
End Module
