Imports System.IO

''' <summary>
''' ConvertIt, with strHome at the stand-in tools that the build puts beside the tests.
''' </summary>
<TestFixture>
Public Class ConversionTests
    ''' <summary>
    ''' strDir is a fresh temporary folder for each test, strOut a subfolder of it, and strMesh a
    ''' mesh directly in strDir whose whole content is the text "mesh".
    ''' </summary>
    Private strDir, strOut, strMesh As String
    Private Const strEdit As String = "lighting brightened"

    <SetUp>
    Public Sub MakeFolders()
        strDir = Path.Combine(Path.GetTempPath, Path.GetRandomFileName)
        strOut = Path.Combine(strDir, "out")
        Directory.CreateDirectory(strOut)
        strMesh = Path.Combine(strDir, "sword.nif")
        File.WriteAllText(strMesh, "mesh")
        EZNifConvert.ConversionFunctions.strHome = TestContext.CurrentContext.TestDirectory
        EZNifConvert.ConversionFunctions.bChangeLight = True
        EZNifConvert.ConversionFunctions.bKeyframes = False
        EZNifConvert.ConversionFunctions.bNewName = False
    End Sub

    <TearDown>
    Public Sub RemoveFolders()
        Directory.Delete(strDir, True)
    End Sub

    <Test>
    Public Sub LightingIntoAnotherFolderEditsOnlyTheOutput()
        EZNifConvert.ConversionFunctions.ConvertIt(strMesh, strOut, "sword.nif", Nothing, Nothing)
        Assert.That(File.ReadAllText(Path.Combine(strOut, "sword.nif")), Does.StartWith("mesh").And.Contains(strEdit))
        ' The source keeps its text and gets no .bak, so the lighting ran on the output copy
        ' alone.
        Assert.That(File.ReadAllText(strMesh), [Is].EqualTo("mesh"))
        Assert.That(File.Exists(strMesh + ".bak"), [Is].False)
    End Sub

    <Test>
    Public Sub LightingOntoTheSourceKeepsTheEditAndTheBak()
        EZNifConvert.ConversionFunctions.ConvertIt(strMesh, strDir, "sword.nif", Nothing, Nothing)
        Assert.That(File.ReadAllText(strMesh), Does.Contain(strEdit))
        Assert.That(File.ReadAllText(strMesh + ".bak"), [Is].EqualTo("mesh"))
    End Sub

    <Test>
    Public Sub NewNameWithoutNifOntoTheSourceKeepsTheEdit()
        EZNifConvert.ConversionFunctions.bNewName = True
        ' With renaming on, "sword" gains ".nif" and so names the source itself, and the edit must
        ' survive on it.
        EZNifConvert.ConversionFunctions.ConvertIt(strMesh, strDir, "sword", Nothing, Nothing)
        Assert.That(File.ReadAllText(strMesh), Does.Contain(strEdit))
    End Sub

    <Test>
    Public Sub ASlowLightingToolIsWaitedForBeforeTheConverterReads()
        Dim strTools As String = Path.Combine(strDir, "tools")
        Dim strSlow As String = Path.Combine(strTools, "changelighting.exe")
        Directory.CreateDirectory(strTools)
        File.Copy(Path.Combine(EZNifConvert.ConversionFunctions.strHome, "nifconvert.exe"), Path.Combine(strTools, "nifconvert.exe"))
        File.WriteAllText(strSlow, "#!/bin/sh" + vbLf + "sleep 4" + vbLf + "exec mono '" + Path.Combine(EZNifConvert.ConversionFunctions.strHome, "changelighting.exe") + "' ""$1""" + vbLf)
        Process.Start("chmod", "+x '" + strSlow + "'").WaitForExit()
        EZNifConvert.ConversionFunctions.strHome = strTools
        EZNifConvert.ConversionFunctions.ConvertIt(strMesh, strOut, "sword.nif", Nothing, Nothing)
        Assert.That(File.ReadAllText(Path.Combine(strOut, "sword.nif")), Does.Contain(strEdit))
        Assert.That(File.ReadAllText(strMesh), [Is].EqualTo("mesh"))
    End Sub

    <Test>
    Public Sub NoLightingLeavesNoBakAndNoEdit()
        EZNifConvert.ConversionFunctions.bChangeLight = False
        EZNifConvert.ConversionFunctions.ConvertIt(strMesh, strOut, "sword.nif", Nothing, Nothing)
        Assert.That(File.ReadAllText(Path.Combine(strOut, "sword.nif")), [Is].EqualTo("mesh"))
        Assert.That(File.Exists(strMesh + ".bak"), [Is].False)
    End Sub

    <Test>
    Public Sub KeyframesLandAtTheirOutputPath()
        EZNifConvert.ConversionFunctions.bKeyframes = True
        Dim strKeys As String = Path.Combine(strDir, "keyframes.kf")
        File.WriteAllText(strKeys, "keys")
        ' The keyframes' output name differs from their source name, so sword.kf can only come
        ' from the output path given after -a.
        EZNifConvert.ConversionFunctions.ConvertIt(strMesh, strOut, "sword.nif", strKeys, "sword.kf")
        Assert.That(File.ReadAllText(Path.Combine(strOut, "sword.kf")), [Is].EqualTo("keys"))
    End Sub

    <Test>
    Public Sub KeyframesWithoutAKfConvertOnlyTheMesh()
        EZNifConvert.ConversionFunctions.bKeyframes = True
        EZNifConvert.ConversionFunctions.ConvertIt(strMesh, strOut, "sword.nif", Nothing, "keyframes.kf")
        ' With keyframes on but no keyframe source, the mesh is still converted and no keyframe
        ' file is written.
        Assert.That(Directory.GetFiles(strOut).Select(Function(f) Path.GetFileName(f)), [Is].EqualTo({"sword.nif"}))
    End Sub

    <Test>
    Public Sub NewNameIsStrippedAndGivenTheNifExtension()
        EZNifConvert.ConversionFunctions.bNewName = True
        ' The space becomes an underscore and ".nif" is added, so "my model" gives my_model.nif.
        EZNifConvert.ConversionFunctions.ConvertIt(strMesh, strOut, "my model", Nothing, Nothing)
        Assert.That(File.Exists(Path.Combine(strOut, "my_model.nif")), [Is].True)
    End Sub
End Class
