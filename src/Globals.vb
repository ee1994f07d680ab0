''' <summary>
''' Shared state that ThisWorkbook's constructor fills with Excel's factory and ribbon collection.
''' </summary>
Friend NotInheritable Class Globals
    Friend Shared Factory As Microsoft.Office.Tools.Excel.Factory
    Friend Shared Ribbons As ThisRibbonCollection
End Class
