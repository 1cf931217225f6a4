' Lets the user pick a start folder and convert every .nif found one level down in its subfolders.
' Results are written under an output folder that mirrors those subfolder names. Browsing for the
' start folder stores strStartDir only when NifDetect finds a .nif in some immediate subfolder.
' The output folder is either chosen separately or falls back to the start folder. On Convert,
' CreateArrays fills four parallel arrays indexed by nif, then the handler creates each output
' subfolder and passes each entry to ConvertIt, while the check boxes feed the shared bKeyframes
' and bChangeLight flags.
Partial Class FrmFolderConvert

    ''' <summary>
    ''' Start folder; stays Nothing until a browse finds .nif files in its subfolders, and Convert
    ''' refuses to run without it.
    ''' </summary>
    Private strStartDir As String = Nothing
    ''' <summary>
    ''' Output root; Convert appends each relative subfolder from strEndSubFolder to it.
    ''' </summary>
    Private strEndDir As String = Nothing
    ''' <summary>
    ''' These four arrays are parallel: index i in each refers to the same .nif, and all are filled
    ''' by CreateArrays.
    ''' </summary>
    Private strEndSubFolderNifName() As String
    Private strStartSubFolderNif() As String
    Private strEndSubFolder() As String
    Private strStartKeys() As String

    Private Sub cmdBrowseEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseEnd.Click
        ' Ticking chkNewFolder here raises its CheckedChanged handler when it was unchecked, which
        ' enables the output controls.
        With fbdEnd
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                strEndDir = .SelectedPath
                txtEndFolder.Enabled = True
                chkNewFolder.Checked = True
                txtEndFolder.Text = fbdEnd.SelectedPath
            End If
        End With
    End Sub

    Private Sub cmdBrowseStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseStart.Click
        With fbdStart
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim bNifs As Boolean = NifDetect(fbdStart.SelectedPath)

                ' A folder is accepted only if one of its immediate subfolders holds a .nif;
                ' otherwise any earlier choice is cleared too.
                If bNifs = False Then
                    MsgBox("There are no nifs in the subdirectories of this directory!", 0, "No Nifs!")
                    txtStartFolder.Text = Nothing
                    strStartDir = Nothing
                    cmdBrowseStart.Focus()
                    Exit Sub
                ElseIf bNifs = True Then
                    strStartDir = .SelectedPath
                    txtStartFolder.Enabled = True
                    txtStartFolder.Text = .SelectedPath

                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Looks only one level down, so files directly in strRootPath and in deeper folders are
    ''' ignored. Returns True at the first file whose lowercased extension is ".nif", so "Helm.NIF"
    ''' counts; with no subfolders the loop bound is -1 and it returns False.
    ''' </summary>
    Public Function NifDetect(ByVal strRootPath As String) As Boolean
        Dim DirInfo As New IO.DirectoryInfo(strRootPath)
        Dim FileList() As IO.FileInfo
        Dim SubDirList() As IO.DirectoryInfo = DirInfo.GetDirectories
        Dim SubDirNum As Integer
        Dim FileNum As Integer

        NifDetect = False

        For SubDirNum = 0 To SubDirList.GetUpperBound(0)
            ReDim FileList(SubDirList(SubDirNum).GetFiles.GetUpperBound(0))
            FileList = SubDirList(SubDirNum).GetFiles
            For FileNum = 0 To FileList.GetUpperBound(0)
                If FileList(FileNum).Extension.ToLower = ".nif" Then
                    NifDetect = True
                    Exit Function
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Builds one entry per .nif in the immediate subfolders, in GetDirectories then GetFiles
    ''' order. iArrayCount starts at -1 so the first match resizes the arrays to one element, and
    ''' each ReDim Preserve grows them by one; with no matches the arrays are left as they were.
    ''' </summary>
    Public Sub CreateArrays(ByVal strBasePath As String)
        Dim DirInfo As New IO.DirectoryInfo(strBasePath)
        Dim SubDirList() As IO.DirectoryInfo = DirInfo.GetDirectories
        Dim FileList() As IO.FileInfo
        Dim SubDirNum As Integer
        Dim FileNum As Integer
        Dim iArrayCount As Integer = -1

        For SubDirNum = 0 To SubDirList.GetUpperBound(0)
            ReDim FileList(SubDirList(SubDirNum).GetFiles.GetUpperBound(0))
            FileList = SubDirList(SubDirNum).GetFiles
            For FileNum = 0 To FileList.GetUpperBound(0)
                If FileList(FileNum).Extension.ToLower = ".nif" Then
                    iArrayCount += 1
                    ReDim Preserve strStartSubFolderNif(iArrayCount)
                    ReDim Preserve strEndSubFolder(iArrayCount)
                    ReDim Preserve strEndSubFolderNifName(iArrayCount)

                    ' strStartKeys is sized only when chkKeys is ticked; cmdConvert_Click reads it
                    ' under the same condition.
                    If chkKeys.Checked Then
                        ReDim Preserve strStartKeys(iArrayCount)
                        ' Every .nif in a subfolder shares that subfolder's keyframes.kf; Nothing
                        ' marks a folder without one.
                        Dim bKeyFound As Boolean = IO.File.Exists(SubDirList(SubDirNum).FullName + IO.Path.DirectorySeparatorChar + "keyframes.kf")
                        If bKeyFound = False Then
                            strStartKeys(iArrayCount) = Nothing
                        ElseIf bKeyFound = True Then
                            strStartKeys(iArrayCount) = SubDirList(SubDirNum).FullName + IO.Path.DirectorySeparatorChar + "keyframes.kf"
                        End If
                    End If

                    strStartSubFolderNif(iArrayCount) = FileList(FileNum).FullName
                    ' Leaves the subfolder path relative to the start folder, e.g. "C:\mods\armor"
                    ' with base "C:\mods" (or a root such as "C:\") gives "\armor", which is later
                    ' appended to the output root.
                    strEndSubFolder(iArrayCount) = IO.Path.DirectorySeparatorChar + SubDirList(SubDirNum).Name
                    ' Strips the subfolder path and its separator to leave the file name, e.g.
                    ' "C:\mods\armor\helm.nif" becomes "helm.nif".
                    strEndSubFolderNifName(iArrayCount) = (FileList(FileNum).FullName.Replace(SubDirList(SubDirNum).FullName + IO.Path.DirectorySeparatorChar, ""))
                End If
            Next

        Next

    End Sub

    Private Sub cmdConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConvert.Click
        ' The arrays are rebuilt from the current start folder on every click.
        If strStartDir <> Nothing Then CreateArrays(strStartDir)
        ' With the box unchecked, output goes into the start folder chosen now.
        If chkNewFolder.Checked = False Then strEndDir = strStartDir
        ' The other windows share these settings, so this window's boxes are read again here.
        bChangeLight = chkLight.Checked
        bKeyframes = chkKeys.Checked
        bNewName = False

        ' Directory.Exists returns False for Nothing, so this also stops the run when the box is
        ' unchecked and no start folder is set.
        If IO.Directory.Exists(strEndDir) = False Then
            MsgBox("Choose a valid new base directory!", 0, "Select A Directory")
            cmdBrowseEnd.Focus()
            Exit Sub
        End If

        Dim iNifStartFolder As Integer
        ' OrElse skips NifDetect when no start folder is set; otherwise the folder is checked
        ' again for .nif files before converting.
        If strStartDir = Nothing OrElse NifDetect(strStartDir) = False Then
            iNifStartFolder = 0
        Else
            iNifStartFolder = 1
        End If

        Select Case iNifStartFolder
            Case 0
                MsgBox("Select a folder with subfolders with meshes first!", 0, "Select a Mesh")
                cmdBrowseStart.Focus()
                Exit Sub
            Case 1
                Dim iSubFolder As Integer
                ' All output subfolders are created before any conversion; several .nifs from one
                ' subfolder repeat the same path, and the Exists test skips it after the first.
                For iSubFolder = 0 To strEndSubFolder.GetUpperBound(0)
                    If IO.Directory.Exists(strEndDir + strEndSubFolder(iSubFolder)) = False Then
                        IO.Directory.CreateDirectory(strEndDir + strEndSubFolder(iSubFolder))
                    End If
                Next

                For iSubFolder = 0 To strStartSubFolderNif.GetUpperBound(0)
                    Dim strKeys As String = Nothing
                    If chkKeys.Checked Then strKeys = strStartKeys(iSubFolder)
                    ' Each call gets the source .nif, its output folder, its file name, the
                    ' keyframes path or Nothing, and the keyframe file name.
                    ConvertIt(strStartSubFolderNif(iSubFolder), strEndDir + strEndSubFolder(iSubFolder), strEndSubFolderNifName(iSubFolder), strKeys, "keyframes.kf")
                Next

        End Select
    End Sub

    Private Sub chkKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKeys.CheckedChanged
        bKeyframes = chkKeys.Checked
    End Sub

    ''' <summary>
    ''' Unchecking points output back at the start folder and hides the output controls; checking
    ''' leaves strEndDir as it was until a new browse.
    ''' </summary>
    Private Sub chkNewFolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNewFolder.CheckedChanged
        Select Case chkNewFolder.Checked
            Case False
                lblEndFolder.Visible = False
                txtEndFolder.Enabled = False
                cmdBrowseEnd.Enabled = False

                txtEndFolder.Text = Nothing
                strEndDir = strStartDir
            Case True
                lblEndFolder.Visible = True
                txtEndFolder.Enabled = True
                cmdBrowseEnd.Enabled = True
                cmdBrowseEnd.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' Seeds the shared flags from the boxes' initial states, since CheckedChanged fires only on a
    ''' change.
    ''' </summary>
    Private Sub FrmFolderConvert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bKeyframes = chkKeys.Checked
        bChangeLight = chkLight.Checked
    End Sub

    Private Sub chkLight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLight.CheckedChanged
        bChangeLight = chkLight.Checked
    End Sub

    Private Sub mniExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Closing this window ends the whole application, including any hidden conversion windows.
    ''' </summary>
    Private Sub FrmFolderConvert_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Application.Exit()
    End Sub

    Private Sub mniAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniAbout.Click
        Dim FrmAbout As New FrmAbout()
        FrmAbout.ShowDialog()
    End Sub

    Private Sub mniFaq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFaq.Click
        ' Opens the FAQ page with the system's default handler for web addresses.
        System.Diagnostics.Process.Start("http://eznif.example/faq.html")
    End Sub

    ''' <summary>
    ''' Switches views by showing the shared single-file window and hiding this one, so this window
    ''' keeps its state.
    ''' </summary>
    Private Sub mniIndividual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniIndividual.Click
        AllForms.FrmEZNifConvert.Show()
        AllForms.FrmFolderConvert.Hide()
    End Sub

    Private Sub mniList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniList.Click
        ' Same switch, to the list conversion window.
        AllForms.FrmListConvert.Show()
        AllForms.FrmFolderConvert.Hide()
    End Sub
End Class
