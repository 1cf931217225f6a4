' Drives a single-mesh conversion window: the user browses for a mesh, and optionally for a
' keyframe file, a new output folder and a new name; Convert then hands these to ConvertIt. The
' mesh path starts as "antipasto", and both the keyframe browse and Convert refuse to run while it
' still holds that value. Check boxes toggle their matching inputs and copy their state into the
' shared flags bNewName, bKeyframes and bChangeLight, which Convert refreshes just before its
' call. On load the form builds the folder and list windows hidden and registers all three in
' AllForms, so the menu items can swap windows by showing one and hiding this one.
Imports System.IO
Public Class FrmEZNifConvert

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Dim strHome As String = System.IO.Directory.GetCurrentDirectory

    Private Sub mniAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniAbout.Click
        Dim aboutForm As New FrmAbout
        aboutForm.ShowDialog()
    End Sub

    Private Sub mniExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniExit.Click
        Application.Exit()
    End Sub

    Private Sub chkNewName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNewName.CheckedChanged
        ' Unchecking hides the label and disables the box but leaves its text, so a typed name
        ' reappears when the box is checked again; Convert ignores it while unchecked.
        Select Case chkNewName.Checked
            Case False
                lblNewName.Visible = False
                txtNewName.Enabled = False
            Case True
                lblNewName.Visible = True
                txtNewName.Enabled = True
                txtNewName.Focus()
        End Select
        bNewName = chkNewName.Checked
    End Sub

    Private Sub chkKeyframes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKeyframes.CheckedChanged
        Select Case chkKeyframes.Checked
            Case False
                lblKeyframes.Visible = False
                txtKeyframes.Enabled = False
                cmdBrowseKeyframes.Enabled = False
                ' Unchecking empties the shown path; the flag set below is what carries the
                ' checked state into the shared settings.
                txtKeyframes.Text = Nothing
            Case True
                lblKeyframes.Visible = True
                txtKeyframes.Enabled = True
                cmdBrowseKeyframes.Enabled = True
                cmdBrowseKeyframes.Focus()
        End Select
        bKeyframes = chkKeyframes.Checked
    End Sub

    Private Sub chkNewFolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNewFolder.CheckedChanged
        Select Case chkNewFolder.Checked
            Case False
                lblNewFolder.Visible = False
                txtNewFolder.Enabled = False
                cmdBrowseNewFolder.Enabled = False
                txtNewFolder.Text = Nothing
                ' Unchecking sends output back to the mesh's own folder, e.g. a mesh in "C:\mods"
                ' is written to "C:\mods" again.
                strEndDirectory = strStartDirectory
            Case True
                lblNewFolder.Visible = True
                txtNewFolder.Enabled = True
                cmdBrowseNewFolder.Enabled = True
                cmdBrowseNewFolder.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' strNifStart keeps "antipasto" until a mesh is browsed; the keyframe browse and Convert both
    ''' test for that value to detect that no mesh has been chosen yet.
    ''' </summary>
    Dim strNifStart As String = "antipasto"
    Dim strEndName As String
    Dim strNewName, strKeyframes, strKeyName As String
    Dim strStartDirectory, strEndDirectory As String
    Dim strNewFolder As String = "gorshin"
    Dim strConvert As String
    Private Sub cmdBrowseNif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseNif.Click
        With ofdNifStart
            If .ShowDialog() = DialogResult.OK Then
                ' OpenFile only confirms the chosen file can be opened; the stream is closed again
                ' at once and only the names are kept.
                Dim stream As System.IO.Stream = .OpenFile()
                If (stream IsNot Nothing) Then
                    strNifStart = .FileName
                    ' This records the mesh's folder, taken from the chosen file's own name.
                    strStartDirectory = Path.GetDirectoryName(strNifStart)
                    ' This strips the folder to leave the bare file name, e.g. "C:\mods\sword.nif"
                    ' in folder "C:\mods" gives "sword.nif".
                    strEndName = strNifStart.Replace(strStartDirectory & Path.DirectorySeparatorChar, "")
                    ' Each newly chosen mesh also resets the output folder to its own folder,
                    ' replacing any folder left from an earlier mesh.
                    strEndDirectory = strStartDirectory
                    txtNifStart.Enabled = True
                    txtNifStart.Text = .FileName()
                End If
                stream.Close()
            End If
        End With
    End Sub

    Private Sub cmdBrowseKeyframes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseKeyframes.Click
        ' Keyframes need a mesh first, judged by strNifStart still holding its starting value.
        Select Case strNifStart
            Case "antipasto"
                MsgBox("Select a mesh first!", 0, "Select a Mesh")
                Exit Sub
        End Select
        With ofdKeyframes
            If .ShowDialog() = DialogResult.OK Then
                Dim stream As System.IO.Stream = .OpenFile()
                If (stream IsNot Nothing) Then
                    strKeyframes = .FileName
                    ' The keyframe file loses the path of its own folder, leaving its bare name.
                    strKeyName = strKeyframes.Replace(Path.GetDirectoryName(strKeyframes) & Path.DirectorySeparatorChar, "")
                    ' Setting Checked fires chkKeyframes_CheckedChanged, which enables the browse
                    ' controls and sets bKeyframes as well.
                    chkKeyframes.Checked = True
                    txtKeyframes.Enabled = True
                    txtKeyframes.Text = .FileName()
                    bKeyframes = chkKeyframes.Checked
                End If
                stream.Close()
            End If
        End With
    End Sub

    Private Sub cmdBrowseNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseNewFolder.Click
        With fbdNewFolder
            If .ShowDialog() = DialogResult.OK Then
                strNewFolder = .SelectedPath
                txtNewFolder.Enabled = True
                ' Setting Checked fires chkNewFolder_CheckedChanged, which enables the folder
                ' controls and moves focus to the browse button.
                chkNewFolder.Checked = True
                txtNewFolder.Text = .SelectedPath()
            End If
        End With
    End Sub

    Private Sub cmdConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConvert.Click
        Select Case strNifStart
            Case "antipasto"
                MsgBox("Select a mesh first", 0, "Select a Mesh")
                Exit Sub
        End Select
        If chkNewFolder.Checked = True Then
            ' The text box is read rather than strNewFolder, so a path typed or edited by hand
            ' after browsing is the one used.
            strEndDirectory = txtNewFolder.Text
        End If
        ' An unchecked or empty name keeps the original mesh file name.
        strNewName = strEndName
        If chkNewName.Checked = True AndAlso txtNewName.Text <> Nothing Then
            strNewName = txtNewName.Text
        End If
        ' The other windows share these settings, so this window's boxes are read again here.
        bChangeLight = chkLight.Checked
        bKeyframes = chkKeyframes.Checked
        bNewName = chkNewName.Checked
        ' The keyframe path and bare name are passed whatever the box state, alongside the
        ' bKeyframes flag set just above.
        ConvertIt(strNifStart, strEndDirectory, strNewName, strKeyframes, strKeyName)
    End Sub
    Private Sub FrmEZNifConvert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConversionFunctions.strHome = Directory.GetCurrentDirectory
        bChangeLight = chkLight.Checked
        bKeyframes = chkKeyframes.Checked
        ' The other two windows are built once here and kept hidden, so the menu handlers below
        ' show these same instances each time.
        AllForms.FrmFolderConvert = New FrmFolderConvert
        AllForms.FrmFolderConvert.Hide()
        AllForms.FrmListConvert = New FrmListConvert
        AllForms.FrmListConvert.Hide()
        ' Registering this form in AllForms gives the menu handlers, which go through
        ' AllForms.FrmEZNifConvert, a way to reach it.
        AllForms.FrmEZNifConvert = Me
    End Sub

    Private Sub chkLight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLight.CheckedChanged
        bChangeLight = chkLight.Checked
    End Sub

    Private Sub mniFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFolder.Click
        ' Switching hides this form rather than closing it, so its Closed handler does not end the
        ' program.
        AllForms.FrmFolderConvert.Show()
        AllForms.FrmEZNifConvert.Hide()
    End Sub

    Private Sub FrmEZNifConvert_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Closing this window ends the whole program, including the hidden windows created in
        ' Load.
        Application.Exit()
    End Sub

    Private Sub mniFaq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFaq.Click
        ' Process.Start with a web address asks the shell to open it with the default browser.
        System.Diagnostics.Process.Start("http://www.faq-site.example/eznif/faq.html")
    End Sub

    Private Sub mniList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniList.Click
        AllForms.FrmListConvert.Show()
        AllForms.FrmEZNifConvert.Hide()
    End Sub
End Class
