Public Class WorkbookTests

    Private Shared Function OpenWorkbook() As ExcelWindow
        Return New ExcelWindow(GetType(ThisWorkbook).Assembly)
    End Function

    <Fact>
    Public Sub OpeningTheWorkbookShowsItsRibbon()
        Dim window = OpenWorkbook()
        Dim items = window.Controls.OfType(Of ToolStrip)().Single().Items
        Dim gallery = CType(items(2), ToolStripDropDownButton)

        Assert.Equal({"TabAddIns", "Group1", "按钮集合"}, items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Assert.Equal({"按钮1", "按钮2", "按钮3"}, gallery.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Assert.Equal(RibbonControlIdType.Office, window.Ribbons.Single().Tabs.Single().ControlId.ControlIdType)
        Assert.Same(window.Ribbons.Single(), Globals.Ribbons.Ribbon1)
    End Sub

    <Fact>
    Public Sub ClickingAGalleryButtonShowsItsMessage()
        Dim gallery = CType(OpenWorkbook().Controls.OfType(Of ToolStrip)().Single().Items(2), ToolStripDropDownButton)
        Dim shown As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread even while the modal message box runs its
        ' own loop, so the handler can record and close the box and let PerformClick return.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().DeclaringType Is GetType(MessageBox))
                    If box Is Nothing Then Return
                    shown.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.Close()
                End Sub
            timer.Start()
            Dim expected = {"你点击了按钮1", "你点击了按钮2", "你点击了按钮3"}
            For i = 0 To 2
                ' Cleared before each click so each assertion sees only the messages from that
                ' click.
                shown.Clear()
                gallery.DropDownItems(i).PerformClick()
                Assert.Equal({expected(i)}, shown)
            Next
        End Using
    End Sub
End Class
