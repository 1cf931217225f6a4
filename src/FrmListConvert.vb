' Builds a list of mesh files, each paired with its source directory and a chosen output folder,
' and converts them one by one. Three list boxes hold the entries in parallel, so the item at a
' given index in each box describes the same mesh, and adding or removing touches all three
' together. On convert, CreateArrays copies the boxes into string arrays, derives each output file
' name and optional keyframe path, and then ConvertIt runs once per entry. The light and keyframe
' check boxes are copied into shared flags on load, on each change and again just before
' converting.
Imports System.IO
Imports System.Data
Imports System.Diagnostics

Partial Public Class FrmListConvert

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Parallel arrays filled by CreateArrays with one slot per list entry, so index i in each
    ''' array refers to the same mesh.
    ''' </summary>
    Dim strEndNifName() As String, strStartNif() As String, strEndFolder() As String _
        , strStartKeys() As String, strStartDir() As String
#Region " MENU CLICK ACTIONS "
    ' HELP
    Private Sub mniAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniAbout.Click
        Dim abtEz As New FrmAbout()
        abtEz.ShowDialog()
    End Sub
    Private Sub mniFaq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFaq.Click
        Process.Start("http://www.nifconverter.example/faq.html")
    End Sub

    ' FILE
    Private Sub mniExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniExit.Click
        Application.Exit()
    End Sub

    ' TOOLS
    Private Sub mniIndividual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniIndividual.Click
        AllForms.FrmEZNifConvert.Show()
        ' This window is hidden rather than closed, because closing it ends the whole application.
        AllForms.FrmListConvert.Hide()
    End Sub
    Private Sub mniFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFolder.Click
        AllForms.FrmFolderConvert.Show()
        AllForms.FrmListConvert.Hide()
    End Sub
#End Region

    Private Sub cmdAddMesh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddMesh.Click
        With ofdStart
            If .ShowDialog() = DialogResult.OK Then  'if the user picks a file
                ' The stream is opened only to confirm the pick can be read; only the file name
                ' and its directory are kept.
                Dim sFile As Stream = .OpenFile()
                If Not (sFile Is Nothing) Then
                    lbxStart.Items.Add(.FileName)
                    lbxDirectory.Items.Add(Path.GetDirectoryName(.FileName))
                    With fbdEnd
                        ' The folder dialog repeats until a folder is chosen, so every mesh added
                        ' to the start and directory boxes also gets an end folder and the three
                        ' boxes stay the same length.
                        Do
                        Loop Until .ShowDialog() = DialogResult.OK
                        lbxEnd.Items.Add(.SelectedPath())
                    End With
                End If
                sFile.Close()
            End If
        End With
    End Sub

    Private Sub cmdRemoveMesh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveMesh.Click
        Dim i, j As Integer
        ' Whichever box has the selection gives the index, which is removed from all three boxes
        ' to keep them aligned; with both or neither selected, the message is shown instead.
        If lbxStart.SelectedIndex > -1 And lbxEnd.SelectedIndex = -1 Then
            i = lbxStart.SelectedIndex()
            lbxStart.Items.RemoveAt(i)
            lbxDirectory.Items.RemoveAt(i)
            lbxEnd.Items.RemoveAt(i)
        ElseIf lbxStart.SelectedIndex = -1 And lbxEnd.SelectedIndex > -1 Then
            j = lbxEnd.SelectedIndex()
            lbxStart.Items.RemoveAt(j)
            lbxDirectory.Items.RemoveAt(j)
            lbxEnd.Items.RemoveAt(j)
        Else
            MsgBox("Choose a mesh from the list first.", , "Choose From List")
        End If
    End Sub

    Public Sub CreateArrays()
        Dim i As Integer
        ReDim strStartNif(lbxStart.Items.Count - 1)
        ReDim strEndFolder(lbxEnd.Items.Count - 1)
        ReDim strStartDir(lbxDirectory.Items.Count - 1)
        ' Sized from the directory count, which matches the start count while the boxes stay
        ' aligned.
        ReDim strEndNifName(lbxDirectory.Items.Count - 1)

        For i = 0 To lbxStart.Items.Count - 1
            strStartNif(i) = GetListValue(lbxStart.Items(i))
        Next
        For i = 0 To lbxEnd.Items.Count - 1
            strEndFolder(i) = GetListValue(lbxEnd.Items(i))
        Next
        For i = 0 To lbxDirectory.Items.Count - 1
            strStartDir(i) = GetListValue(lbxDirectory.Items(i))
        Next
        ' Removes the directory and separator from the full path to leave the bare file name, e.g.
        ' C:\m\a.nif with directory C:\m gives a.nif.
        For i = 0 To lbxDirectory.Items.Count - 1
            strEndNifName(i) = _
                strStartNif(i).Replace(GetListValue(lbxDirectory.Items(i)) & Path.DirectorySeparatorChar, "")
        Next
        ReDim strStartKeys(lbxStart.Items.Count - 1)
        ' With the box unchecked every key path is Nothing; otherwise a keyframes.kf in the mesh's
        ' own directory is used when it exists.
        Select Case chkKeys.Checked 'find which start kf file to use if at all
        Case False
            For i = 0 To strStartKeys.GetUpperBound(0)
                strStartKeys(i) = Nothing
            Next
        Case True 'if checking the keyframes then find all startning kf
            For i = 0 To strStartKeys.GetUpperBound(0)
                Select Case File.Exists(strStartDir(i) & Path.DirectorySeparatorChar & "keyframes.kf")
                Case True
                    strStartKeys(i) = strStartDir(i) & Path.DirectorySeparatorChar & "keyframes.kf"
                Case False
                    strStartKeys(i) = Nothing
                End Select
            Next
        End Select

    End Sub

    ''' <summary>
    ''' A list item is either a plain string, returned as is, or a data-bound row, whose first
    ''' column is returned.
    ''' </summary>
    Public Function GetListValue(ByVal item As Object) As String
        If item.GetType Is GetType(String) Then
            Return item
        Else
            Return CType(item, DataRowView)(0)
        End If
    End Function

    Private Sub cmdConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConvert.Click
        Dim i As Integer
        CreateArrays()
        ' The other windows share these settings, so this window's boxes are read again here.
        bChangeLight = chkLight.Checked
        bKeyframes = chkKeys.Checked
        bNewName = False

        For i = 0 To strStartNif.GetUpperBound(0)
            ' Each entry is converted in list order with its own end folder, derived name and key
            ' path, which is Nothing when no keyframe file applies.
            ConvertIt(strStartNif(i), strEndFolder(i), strEndNifName(i), strStartKeys(i), "keyframes.kf") 'convert list
        Next
    End Sub

    Private Sub chkLight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLight.CheckedChanged
        bChangeLight = chkLight.Checked()
    End Sub

    Private Sub chkKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKeys.CheckedChanged
        bKeyframes = chkKeys.Checked()
    End Sub

    Private Sub FrmListConvert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the shared flags from the boxes' initial states before any change event has fired.
        bKeyframes = chkKeys.Checked
        bChangeLight = chkLight.Checked
    End Sub

    Private Sub FrmListConvert_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Closing this window exits the application, including the other windows that were only
        ' hidden.
        Application.Exit()
    End Sub
End Class
