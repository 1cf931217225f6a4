Imports System.IO
Imports System.Reflection

''' <summary>
''' Each window's Convert!. Fields that only a dialog sets are set here as that dialog's handler
''' sets them.
''' </summary>
<TestFixture>
Public Class ConvertWindowsTests
    Inherits ProgramTests
    ''' <summary>
    ''' A fresh temporary folder for each test, deleted with everything under it in teardown.
    ''' </summary>
    Private strDir As String

    <SetUp>
    Public Sub MakeFolder()
        strDir = Path.Combine(Path.GetTempPath, Path.GetRandomFileName)
        Directory.CreateDirectory(strDir)
    End Sub

    <TearDown>
    Public Sub RemoveFolder()
        Directory.Delete(strDir, True)
    End Sub

    ''' <summary>
    ''' Creates a file at a path relative to strDir, making its folders first, and writes that
    ''' relative path as its content so each file's text differs.
    ''' </summary>
    Private Function MakeFile(ByVal strParts As String) As String
        Dim strFile As String = Path.Combine(strDir, strParts)
        Directory.CreateDirectory(Path.GetDirectoryName(strFile))
        File.WriteAllText(strFile, strParts)
        Return strFile
    End Function

    ''' <summary>
    ''' Writes a private instance field of the form's own type by reflection, the way the open and
    ''' save dialogs' handlers would.
    ''' </summary>
    Private Shared Sub SetField(ByVal frm As Form, ByVal strName As String, ByVal value As Object)
        frm.GetType.GetField(strName, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, value)
    End Sub

    <Test>
    Public Sub OneMeshGoesRenamedWithItsKeyframesIntoTheNewFolder()
        Dim strMesh As String = MakeFile(Path.Combine("mods", "sword.nif"))
        Dim strOut As String = Path.Combine(strDir, "out")
        Directory.CreateDirectory(strOut)
        SetField(main, "strNifStart", strMesh)
        SetField(main, "strStartDirectory", Path.GetDirectoryName(strMesh))
        SetField(main, "strEndName", "sword.nif")
        ' The end folder is the source's own folder, yet the ticked new-folder box below must
        ' still send the output to strOut.
        SetField(main, "strEndDirectory", Path.GetDirectoryName(strMesh))
        SetField(main, "strKeyframes", MakeFile(Path.Combine("anims", "swing.kf")))
        SetField(main, "strKeyName", "swing.kf")
        main.chkNewFolder.Checked = True
        main.txtNewFolder.Text = strOut
        main.chkNewName.Checked = True
        main.txtNewName.Text = "big sword"
        ' As the folder and list windows' Convert! leave it.
        EZNifConvert.ConversionFunctions.bNewName = False
        main.cmdConvert.PerformClick()
        ' The renamed output begins with the source's text, whether or not the lighting line
        ' follows it.
        Assert.That(File.ReadAllText(Path.Combine(strOut, "big_sword.nif")), Does.StartWith(File.ReadAllText(strMesh)))
        Assert.That(File.Exists(Path.Combine(strOut, "swing.kf")), [Is].True)
        ' With renaming unticked, the same click falls back to strEndName, sword.nif.
        main.chkNewName.Checked = False
        main.cmdConvert.PerformClick()
        Assert.That(File.Exists(Path.Combine(strOut, "sword.nif")), [Is].True)
    End Sub

    <Test>
    Public Sub FolderConvertsEachSubfolderIntoTheSameSubfolderUnderTheBase()
        Dim folder = DirectCast(EZNifConvert.AllForms.FrmFolderConvert, EZNifConvert.FrmFolderConvert)
        ' strStart holds root.nif directly plus two subfolders with meshes, and only the
        ' subfolders' contents are expected under the base.
        Dim strStart As String = Path.GetDirectoryName(MakeFile(Path.Combine("start", "root.nif")))
        MakeFile(Path.Combine("start", "armor", "helm.nif"))
        MakeFile(Path.Combine("start", "armor", "keyframes.kf"))
        MakeFile(Path.Combine("start", "weapons", "war axe.nif"))
        Dim strBase As String = Path.Combine(strDir, "base")
        Directory.CreateDirectory(strBase)
        ' The weapons folder holds a mesh but no keyframes.kf, and NifDetect must report False for
        ' it.
        Assert.That(folder.NifDetect(Path.Combine(strStart, "weapons")), [Is].False)
        main.mniFolder.PerformClick()
        ' Settings left in the one-mesh window don't reach this window's Convert!.
        main.chkLight.Checked = False
        main.chkNewName.Checked = True
        SetField(folder, "strStartDir", strStart)
        SetField(folder, "strEndDir", strBase)
        folder.cmdConvert.PerformClick()
        Dim strMade = Directory.GetFiles(strBase, "*", SearchOption.AllDirectories).Select(Function(f) f.Substring(strBase.Length + 1))
        ' Names stay as they are and root.nif is not converted, so the ticked renaming box in the
        ' main window has no effect here.
        Assert.That(strMade, [Is].EquivalentTo({Path.Combine("armor", "helm.nif"), Path.Combine("armor", "keyframes.kf"), Path.Combine("weapons", "war axe.nif")}))
        ' The marker appears even though the main window's lighting box was unticked before the
        ' click.
        Assert.That(File.ReadAllText(Path.Combine(strBase, "armor", "helm.nif")), Does.Contain("lighting brightened"))
    End Sub

    <Test>
    Public Sub FolderWithoutANewFolderConvertsIntoTheStartChosenAfterUnticking()
        Dim folder = DirectCast(EZNifConvert.AllForms.FrmFolderConvert, EZNifConvert.FrmFolderConvert)
        Dim strHelm As String = MakeFile(Path.Combine("start", "armor", "helm.nif"))
        main.mniFolder.PerformClick()
        ' A start is chosen, the new-folder box is unticked, and then the start changes, so the
        ' edit must land in place in the later start.
        SetField(folder, "strStartDir", strDir)
        folder.chkNewFolder.Checked = False
        SetField(folder, "strStartDir", Path.Combine(strDir, "start"))
        folder.cmdConvert.PerformClick()
        Assert.That(File.ReadAllText(strHelm), Does.Contain("lighting brightened"))
    End Sub

    <Test>
    Public Sub ListConvertsEachMeshIntoItsOwnFolder()
        Dim list = DirectCast(EZNifConvert.AllForms.FrmListConvert, EZNifConvert.FrmListConvert)
        main.mniList.PerformClick()
        For Each strMesh As String In {MakeFile(Path.Combine("a", "tree.nif")), MakeFile(Path.Combine("b", "rock.nif"))}
            ' The three lists are parallel: row i of each holds a mesh, its folder and its output
            ' folder, made as "<mesh>_out".
            list.lbxStart.Items.Add(strMesh)
            list.lbxDirectory.Items.Add(Path.GetDirectoryName(strMesh))
            list.lbxEnd.Items.Add(Directory.CreateDirectory(strMesh + "_out").FullName)
        Next
        ' Only folder a holds keyframes, and only a's output receives a keyframes.kf.
        MakeFile(Path.Combine("a", "keyframes.kf"))
        main.chkLight.Checked = False
        list.cmdConvert.PerformClick()
        ' The marker shows that lighting runs here even though chkLight is unticked in the main
        ' window.
        Assert.That(File.ReadAllText(Path.Combine(strDir, "a", "tree.nif_out", "tree.nif")), Does.Contain("lighting brightened"))
        Assert.That(Directory.GetFiles(Path.Combine(strDir, "a", "tree.nif_out")).Select(Function(f) Path.GetFileName(f)), [Is].EquivalentTo({"tree.nif", "keyframes.kf"}))
        Assert.That(Directory.GetFiles(Path.Combine(strDir, "b", "rock.nif_out")).Select(Function(f) Path.GetFileName(f)), [Is].EquivalentTo({"rock.nif"}))
    End Sub

    <Test>
    Public Sub RemoveDropsTheSelectedMeshRowFromAllThreeLists()
        Dim list = DirectCast(EZNifConvert.AllForms.FrmListConvert, EZNifConvert.FrmListConvert)
        main.mniList.PerformClick()
        For Each lbx As ListBox In {list.lbxStart, list.lbxDirectory, list.lbxEnd}
            ' Each list gets two rows named after itself, so the source of each row shows in the
            ' result.
            lbx.Items.AddRange({lbx.Name + "0", lbx.Name + "1"})
        Next
        list.lbxStart.SelectedIndex = 0
        list.cmdRemoveMesh.PerformClick()
        ' After row 0 is removed through the start list, each list's first row is its former
        ' second, and the end list holds a single row.
        Assert.That({list.lbxStart.Items(0), list.lbxDirectory.Items(0), list.lbxEnd.Items(0), list.lbxEnd.Items.Count}, [Is].EqualTo({"lbxStart1", "lbxDirectory1", "lbxEnd1", 1}))
    End Sub
End Class
