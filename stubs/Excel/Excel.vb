' Stand-in for Excel: opens a workbook's assembly as Excel does and shows its ribbons in a window.
Namespace Microsoft.Office.Tools.Excel

    Public Class Factory
        Private ReadOnly ribbonFactory As New RibbonFactory

        Public Function GetRibbonFactory() As RibbonFactory
            Return ribbonFactory
        End Function
    End Class

    ''' <summary>The workbook's start class: Excel creates it with a Factory and asks it for its ribbons.</summary>
    Public MustInherit Class WorkbookBase
        Public MustOverride Function CreateRibbonObjects() As RibbonBase()
    End Class

    Public Class ExcelWindow
        Inherits Form

        Public ReadOnly Ribbons As RibbonBase()

        Public Sub New(workbook As Assembly)
            Dim startClass = workbook.GetTypes().First(Function(t) t.IsSubclassOf(GetType(WorkbookBase)))
            Ribbons = CType(Activator.CreateInstance(startClass, New Factory), WorkbookBase).CreateRibbonObjects()
            Dim strip As New ToolStrip
            ' Tabs and groups appear only as plain strip labels, and only galleries of buttons
            ' become drop-downs; Excel draws a real ribbon instead.
            For Each shownRibbon In Ribbons
                shownRibbon.OnLoad()
                For Each ribbonTab In shownRibbon.Tabs
                    strip.Items.Add(ribbonTab.Label)
                    For Each ribbonGroup In ribbonTab.Groups
                        strip.Items.Add(ribbonGroup.Label)
                        For Each gallery In ribbonGroup.Items
                            Dim dropDown As New ToolStripDropDownButton(gallery.Label)
                            For Each button In gallery.Buttons
                                dropDown.DropDownItems.Add(button.Label, Nothing, Sub() button.OnClick())
                            Next
                            strip.Items.Add(dropDown)
                        Next
                    Next
                Next
            Next
            Controls.Add(strip)
        End Sub

        <STAThread>
        Public Shared Sub Main(args As String())
            Application.Run(New ExcelWindow(Assembly.LoadFrom(args(0))))
        End Sub
    End Class
End Namespace
