' Globals are set once a process, so the jobs share the one window that the Excel stand-in opens,
' and run in the order of their names: job 4 closes it.
Public Class Workbook
    ''' <summary>
    ''' xUnit makes one Workbook for the whole Jobs class, so ThisWorkbook, the ribbons and this
    ''' window are built only once for all four jobs.
    ''' </summary>
    Public ReadOnly Window As Form = Excel.Open(GetType(Ribbon1).Assembly)

    Public Sub New()
        Window.Show()
    End Sub
End Class

Public Class ByName
    Implements Sdk.ITestCaseOrderer

    ''' <summary>
    ''' Names are compared as plain strings, so Job1 to Job4 run in turn, but a Job10 would run
    ''' before Job2.
    ''' </summary>
    Public Function OrderTestCases(Of T As Abstractions.ITestCase)(testCases As IEnumerable(Of T)) As IEnumerable(Of T) Implements Sdk.ITestCaseOrderer.OrderTestCases
        Return testCases.OrderBy(Function(testCase) testCase.TestMethod.Method.Name)
    End Function
End Class

''' <summary>
''' The orderer is found by its full type name and its assembly name, so both must match ByName's
''' namespace and the test assembly.
''' </summary>
<TestCaseOrderer("_20211203_OrgOptika.ByName", "Tests")>
Public Class Jobs
    Implements IClassFixture(Of Workbook)

    Private ReadOnly tabs As TabControl

    Public Sub New(workbook As Workbook)
        tabs = workbook.Window.Controls.OfType(Of TabControl).Single()
    End Sub

    Private Shared Function Within(parent As Control) As IEnumerable(Of Control)
        ' Walks the control tree depth first, each child before its own descendants, so a tab page
        ' gives panel, group box, inner panel, then that group's buttons.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(child) Within(child).Prepend(child))
    End Function

    <Fact>
    Public Sub Job1_OpenShowsTheRibbonAndSetsTheSheets()
        Assert.Equal({"TabAddIns", "OrgOptika"}, tabs.TabPages.Cast(Of TabPage).Select(Function(page) page.Text))
        Assert.Equal("Group1", Within(tabs.TabPages(0)).OfType(Of GroupBox).Single().Text)
        Assert.Empty(Within(tabs.TabPages(0)).OfType(Of Button))
        Dim group = Within(tabs.TabPages(1)).OfType(Of GroupBox).Single()
        Assert.Equal("Generate Chart", group.Text)
        Assert.Equal("Generate Org Chart", Within(group).OfType(Of Button).Single().Text)
        Assert.NotNull(Globals.ThisWorkbook)
        Assert.DoesNotContain(Nothing, New Object() {Globals.Sheet2, Globals.Sheet3, Globals.Sheet4, Globals.Sheet6, Globals.Sheet8, Globals.Sheet9, Globals.Sheet10, Globals.Sheet12})
    End Sub

    <Fact>
    Public Sub Job2_GenerateOrgChartShowsHelloWorldOnEachClick()
        ' PerformClick does nothing on a button that can't be selected, and a button on a hidden
        ' tab page can't be, so the second tab is shown first.
        tabs.SelectedIndex = 1
        Dim button = Within(tabs.TabPages(1)).OfType(Of Button).Single()
        Dim shown As New List(Of String)
        ' Each click shows a modal box whose own message loop keeps this timer ticking; the tick
        ' reads the box's text and closes it so that PerformClick can return.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form).Where(Function(form) form.GetType().Name = "MessageBoxForm").ToList()
                    shown.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                    box.Close()
                Next
            End Sub
        timer.Start()
        button.PerformClick()
        button.PerformClick()
        timer.Dispose()
        Assert.Equal({"Hello World", "Hello World"}, shown)
    End Sub

    <Fact>
    Public Sub Job3_GlobalsAreSetOnce()
        Assert.Same(Globals.Factory.GetRibbonFactory(), Globals.Ribbons.Ribbon1.Factory)
        ' The fixture has already made one ThisWorkbook, so a second one is expected to throw.
        Assert.Throws(Of NotSupportedException)(Function() New ThisWorkbook(New Microsoft.Office.Tools.Excel.Factory))
    End Sub

    <Fact>
    Public Sub Job4_Ribbon1IsDisposedWithItsContainerAndWithTheWindow()
        Dim disposed As New List(Of Object)
        Dim container As New System.ComponentModel.Container
        Dim ribbon As New Ribbon1(container)
        Assert.Contains(ribbon, container.Components.Cast(Of Object))
        AddHandler ribbon.Disposed, Sub(sender, e) disposed.Add(sender)
        ' Disposing the container disposes the ribbon it holds, which makes that ribbon the first
        ' of the two expected entries.
        container.Dispose()
        Assert.Equal(2, New Ribbon1(Nothing).Tabs.Count)
        AddHandler Globals.Ribbons.Ribbon1.Disposed, Sub(sender, e) disposed.Add(sender)
        tabs.FindForm().Close()
        Assert.Equal({ribbon, Globals.Ribbons.Ribbon1}, disposed)
    End Sub
End Class
