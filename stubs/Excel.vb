' Stand-in for Excel, the host, which can't be had here: it opens the workbook's customization
' and shows its ribbon in a plain window.
Public Module Excel

    Public Sub Main(args As String())
        Application.Run(Open(Reflection.Assembly.LoadFrom(args(0))))
    End Sub

    ' Creates the customization's ThisWorkbook before any ribbon, then builds and loads each ribbon.
    Public Function Open(customization As Reflection.Assembly) As Form
        Dim types = customization.GetTypes()
        Activator.CreateInstance(types.First(Function(t) t.Name = "ThisWorkbook"), New Microsoft.Office.Tools.Excel.Factory)
        Dim ribbons = types.Where(Function(t) t.IsSubclassOf(GetType(RibbonBase))).Select(Function(t) CType(Activator.CreateInstance(t), RibbonBase)).ToList()
        Dim window As New Form With {.Text = customization.GetName().Name, .Width = 640, .Height = 240}
        Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
        For Each ribbon In ribbons
            ribbon.OnLoad()
            For Each ribbonTab In ribbon.Tabs
                Dim page As New TabPage(ribbonTab.Label)
                Dim groups As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
                For Each group In ribbonTab.Groups
                    Dim box As New GroupBox With {.Text = group.Label, .Height = 120}
                    Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
                    ' Only RibbonButton items become controls, so any other item in a group is not
                    ' shown, unlike the Office ribbon, which draws each kind of control.
                    For Each button In group.Items.OfType(Of RibbonButton)()
                        Dim control As New Button With {.Text = button.Label, .AutoSize = True}
                        AddHandler control.Click, Sub() button.OnClick()
                        buttons.Controls.Add(control)
                    Next
                    box.Controls.Add(buttons)
                    groups.Controls.Add(box)
                Next
                page.Controls.Add(groups)
                tabs.TabPages.Add(page)
            Next
        Next
        window.Controls.Add(tabs)
        AddHandler window.FormClosed, Sub() ribbons.ForEach(Sub(ribbon) ribbon.Dispose())
        Return window
    End Function

End Module
