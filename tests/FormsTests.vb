Imports System.IO

''' <summary>
''' Starts the program as it starts from its folder, where the stand-in tools lie, and hides its
''' windows after each test.
''' </summary>
<Apartment(Threading.ApartmentState.STA)>
Public MustInherit Class ProgramTests
    ''' <summary>
    ''' The main window is made fresh for each test, while the other windows are reached through
    ''' AllForms.
    ''' </summary>
    Protected main As EZNifConvert.FrmEZNifConvert

    <SetUp>
    Public Sub StartProgram()
        Directory.SetCurrentDirectory(TestContext.CurrentContext.TestDirectory)
        main = New EZNifConvert.FrmEZNifConvert
        ' Showing the window runs its Load, which the first test checks creates the folder and
        ' list windows and sets strHome.
        main.Show()
    End Sub

    <TearDown>
    Public Sub HideAll()
        ' Hides, rather than closes, the three windows held in AllForms.
        For Each frm As Form In New Form() {EZNifConvert.AllForms.FrmEZNifConvert, EZNifConvert.AllForms.FrmFolderConvert, EZNifConvert.AllForms.FrmListConvert}
            frm.Hide()
        Next
    End Sub
End Class

''' <summary>
''' The program's start, its Tools menus and its About box, driven through the forms' own menu items.
''' </summary>
<TestFixture>
Public Class FormsTests
    Inherits ProgramTests

    <Test>
    Public Sub LoadCreatesTheOtherWindowsAndRecordsTheStartFolder()
        Assert.That(EZNifConvert.AllForms.FrmEZNifConvert, [Is].SameAs(main))
        Assert.That(EZNifConvert.AllForms.FrmFolderConvert, [Is].InstanceOf(Of EZNifConvert.FrmFolderConvert))
        Assert.That(EZNifConvert.AllForms.FrmListConvert, [Is].InstanceOf(Of EZNifConvert.FrmListConvert))
        Assert.That(EZNifConvert.ConversionFunctions.strHome, [Is].EqualTo(Directory.GetCurrentDirectory))
    End Sub

    <Test>
    Public Sub EachToolsMenuShowsAnotherWindowAndHidesItsOwn()
        Dim folder = DirectCast(EZNifConvert.AllForms.FrmFolderConvert, EZNifConvert.FrmFolderConvert)
        Dim list = DirectCast(EZNifConvert.AllForms.FrmListConvert, EZNifConvert.FrmListConvert)
        ' Each tuple holds a menu item, the window it must hide and the window it must show. The
        ' six steps cover every move among the three windows, and each one starts from the window
        ' the previous step showed.
        Dim steps As New List(Of Tuple(Of MenuItem, Form, Form)) From {
            Tuple.Create(main.mniList, CType(main, Form), CType(list, Form)),
            Tuple.Create(list.mniFolder, CType(list, Form), CType(folder, Form)),
            Tuple.Create(folder.mniList, CType(folder, Form), CType(list, Form)),
            Tuple.Create(list.mniIndividual, CType(list, Form), CType(main, Form)),
            Tuple.Create(main.mniFolder, CType(main, Form), CType(folder, Form)),
            Tuple.Create(folder.mniIndividual, CType(folder, Form), CType(main, Form))}
        For Each s In steps
            s.Item1.PerformClick()
            ' The menu item's text names the failing step.
            Assert.That(s.Item2.Visible, [Is].False, s.Item1.Text)
            Assert.That(s.Item3.Visible, [Is].True, s.Item1.Text)
        Next
    End Sub

    <Test>
    Public Sub AboutOpensAndOkClosesIt()
        Dim about As EZNifConvert.FrmAbout = Nothing
        ' Clicking About does not return while the box is open, so a timer on the same thread
        ' looks for the visible box every 100 ms and presses its OK button.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each frm As Form In Application.OpenForms
                                       If TypeOf frm Is EZNifConvert.FrmAbout AndAlso frm.Visible Then
                                           ' The timer is stopped first so that no further tick
                                           ' runs once the box has been found.
                                           timer.Stop()
                                           about = DirectCast(frm, EZNifConvert.FrmAbout)
                                           about.cmdOkay.PerformClick()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        main.mniAbout.PerformClick()
        timer.Dispose()
        Assert.That(about, [Is].Not.Null)
        ' Pressing OK leaves the box hidden.
        Assert.That(about.Visible, [Is].False)
    End Sub
End Class
