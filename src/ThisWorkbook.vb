''' <summary>The workbook's start class: Excel creates it with its factory when the workbook opens.</summary>
Public Class ThisWorkbook
    Inherits Microsoft.Office.Tools.Excel.WorkbookBase

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Excel.Factory)
        Globals.Factory = factory
        Globals.Ribbons = New ThisRibbonCollection(factory.GetRibbonFactory())
    End Sub

    Public Overrides Function CreateRibbonObjects() As Microsoft.Office.Tools.Ribbon.RibbonBase()
        Return {New Ribbon1()}
    End Function
End Class
