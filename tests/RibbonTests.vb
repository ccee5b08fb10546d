''' <summary>Word's part: one Word and one loaded add-in for the whole run, as Globals can be set only once.</summary>
Friend Module LoadedAddIn
    Friend ReadOnly Word As New Application()
    Friend ReadOnly AddIn As New lmuaddin(New ApplicationFactory(), Word)

    ''' <summary>Sets Word's documents and templates, then hands back a newly loaded ribbon.</summary>
    Friend Function OpenRibbon(ByVal withDocument As Boolean, ParamArray macros As String()) As Ribbon1
        ' Word is shared, so all three lists are cleared here; without this, the exact MacrosRun
        ' checks would also see macros that other tests ran.
        Word.Documents.Clear()
        Word.Templates.Clear()
        Word.MacrosRun.Clear()
        If withDocument Then Word.Documents.Add(New Document())
        ' All given names go into one template; with no names, no template is loaded, so Word.Run
        ' throws COMException for any macro.
        If macros.Length > 0 Then Word.Templates.Add(New Template(macros))
        Return CType(AddIn.CreateRibbon(), Ribbon1)
    End Function
End Module

Public Class RibbonTests
    <Fact>
    Public Sub LoadingShowsTheTabWithItsGroupsAndIconsAndHidesError()
        Dim ribbon = OpenRibbon(True)
        Dim tab = ribbon.Tabs.Single()
        Assert.False(String.IsNullOrEmpty(tab.Label))
        Assert.Equal({"Sinhala-English-Tamil", "Sinhala-English", "Tamil-English", "Error", "Help"}, tab.Groups.Select(Function(g) g.Label))
        Assert.Equal({True, True, True, False, True}, tab.Groups.Select(Function(g) g.Visible))
        Dim buttons = tab.Groups.SelectMany(Function(g) g.Items).ToList()
        Assert.Equal({"Button1", "Button2", "Button3", "Button4", "Button5"}, buttons.Select(Function(b) b.Name))
        Assert.All(buttons, Sub(b)
                                Assert.NotNull(b.Image)
                                Assert.True(b.ShowImage)
                                Assert.False(String.IsNullOrEmpty(b.Label))
                            End Sub)
    End Sub

    <Fact>
    Public Sub KeyboardButtonsRunTheirMacros()
        Dim ribbon = OpenRibbon(True, "LMA", "LMS", "LMT")
        ribbon.Button1.PerformClick()
        ribbon.Button2.PerformClick()
        ribbon.Button3.PerformClick()
        Assert.Equal({"LMA", "LMS", "LMT"}, Word.MacrosRun)
        Assert.False(ribbon.Group4.Visible)
    End Sub

    <Fact>
    Public Sub MissingMacroShowsErrorGroupAndALaterRunLeavesIt()
        ' Only LMA is loaded, so Button2's LMS run fails and is never recorded, which leaves
        ' MacrosRun as just LMA after Button1.
        Dim ribbon = OpenRibbon(True, "LMA")
        ribbon.Button2.PerformClick()
        Assert.True(ribbon.Group4.Visible)
        ' A later run that works leaves the group shown.
        ribbon.Button1.PerformClick()
        Assert.Equal({"LMA"}, Word.MacrosRun)
        Assert.True(ribbon.Group4.Visible)
    End Sub

    <Fact>
    Public Sub WithoutDocumentNothingRuns()
        ' Macros are loaded but no document is open, so any run that happens would come from the
        ' buttons ignoring the missing document.
        Dim ribbon = OpenRibbon(False, "LMA", "LMS", "LMT")
        ribbon.Button1.PerformClick()
        ribbon.Button2.PerformClick()
        ribbon.Button3.PerformClick()
        Assert.Empty(Word.MacrosRun)
        Assert.False(ribbon.Group4.Visible)
    End Sub

    <Fact>
    Public Sub ASecondAddInIsRefusedAndTheFirstStays()
        Dim loaded = AddIn
        ' The module has already built one add-in, so a second one must throw, and Globals must
        ' still point at the first.
        Assert.Throws(Of NotSupportedException)(Function() New lmuaddin(New ApplicationFactory(), New Application()))
        Assert.Same(loaded, Globals.lmuaddin)
    End Sub
End Class
