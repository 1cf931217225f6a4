' Converts a .nif file by running external tools found in strHome: an optional lighting tool that
' edits the source file, then a converter whose quoted argument string is built here. Callers must
' set strHome and the public flags before calling ConvertIt. After conversion, if the output path
' differs from the source, the source is restored from its .bak copy. Output names always end in
' .nif, and when bNewName is set they are stripped of path and reserved characters.
Imports System.IO

Module ConversionFunctions
    Public bChangeLight, bKeyframes, bNewName As Boolean
    Public strHome As String

#Region "Conversion Stuff"
    Public Sub ConvertIt(ByVal strFile As String, ByVal strEndDir As String, ByVal strNewName As String, ByVal strKeys As String, ByVal strKeyName As String)
        'Call functions to make /convert a Nif the way we want.
        Dim strCommandLine As String = MakeConvertString(strFile, strEndDir, strNewName, strKeys, strKeyName)

        ' ChangeLight edits the source file in place, so it must run before the converter reads
        ' that file. Each tool is waited for until it exits.
        If bChangeLight = True Then ChangeLight(strFile)

        ConvertNif(strCommandLine)

        ' The restore is skipped when the output path equals the source path, so the freshly
        ' converted file is not deleted; e.g. "C:\a\x.nif" with directory "C:\a" and name "x". The
        ' comparison is case-sensitive.
        If bChangeLight = True AndAlso strFile <> strEndDir + IO.Path.DirectorySeparatorChar + NewNameCheck(strNewName) Then CleanUp(strFile)
    End Sub

    Private Function MakeConvertString(ByVal strFile As String, ByVal strEndDir As String, ByVal strNewName As String, ByVal strKeys As String, ByVal strKeyName As String) As String
        Dim strConvert, strKeyCommand, strWriteCommand As String
        strKeyCommand = Nothing
        strWriteCommand = Nothing

        strNewName = NewNameCheck(strNewName)

        ' VB treats an empty string as equal to Nothing, so an empty strKeys also adds no -a part.
        ' strKeyName is not passed through NewNameCheck.
        If bKeyframes = True AndAlso strKeys <> Nothing Then strKeyCommand = "-a " + Chr(34) + strKeys + Chr(34) + " " + Chr(34) + strEndDir + IO.Path.DirectorySeparatorChar + strKeyName + Chr(34) + " "

        strWriteCommand = "-w " + Chr(34) + strEndDir + Chr(34) 'Add writenif convvee-it directive

        ' A Nothing strKeyCommand concatenates as empty, e.g. "C:\in\a.nif" "C:\out\b.nif" -w
        ' "C:\out".
        strConvert = (Chr(34) + strFile + Chr(34) + " " + Chr(34) + strEndDir + IO.Path.DirectorySeparatorChar + strNewName + Chr(34) + " " + strKeyCommand + strWriteCommand)
        Return strConvert
    End Function

    Private Sub ConvertNif(ByVal strConversionString As String)
        ' A backslash is added to strHome, so strHome should not end in a separator.
        Using procNif As Process = Process.Start(strHome + "\nifconvert.exe", strConversionString)
            procNif.WaitForExit()
        End Using
    End Sub

    Private Sub ChangeLight(ByVal strPathNFile As String)
        Dim strCommand As String = (strHome + "\changelighting.exe")
        Using procLight As Process = Process.Start(strCommand, Chr(34) + strPathNFile + Chr(34))
            procLight.WaitForExit()
        End Using
    End Sub

    Private Sub CleanUp(ByVal strPathNFile As String)
        ' Both the file and its .bak must exist, or nothing changes.
        If File.Exists(strPathNFile) = True AndAlso File.Exists(strPathNFile + ".bak") = True Then
            File.Delete(strPathNFile)
            File.Move(strPathNFile + ".bak", strPathNFile)
        End If
    End Sub
#End Region

#Region "New Name Stuff"
    Private Function NewNameCheck(ByVal strName As String) As String
        Dim strNewName As String
        If bNewName = True Then
            strNewName = StripChars(strName)
            strNewName = CheckForNif(strNewName)
        Else
            strNewName = CheckForNif(strName)
        End If

        Return strNewName
    End Function

    Private Function StripChars(ByVal strFileName As String) As String
        Dim strName As String = strFileName.Replace("\", "")
        strName = strName.Replace("/", "")
        strName = strName.Replace(":", "")
        strName = strName.Replace(",", "")
        strName = strName.Replace(";", "")
        strName = strName.Replace("*", "")
        strName = strName.Replace("?", "")
        strName = strName.Replace(Chr(34), "")
        strName = strName.Replace("<", "")
        strName = strName.Replace(">", "")
        strName = strName.Replace("|", "")
        ' Reserved characters are removed and spaces become underscores, e.g. "my file?" becomes
        ' "my_file".
        strName = strName.Replace(" ", "_")

        Return strName
    End Function

    Private Function CheckForNif(ByVal strFileName As String) As String
        Dim strName As String
        ' The check ignores case, so "A.NIF" is kept, while "a.nif.bak" becomes "a.nif.bak.nif".
        If strFileName.ToLower.EndsWith(".nif") Then
            strName = strFileName
        Else
            strName = strFileName + ".nif"
        End If
        Return (strName)
    End Function
#End Region
End Module
