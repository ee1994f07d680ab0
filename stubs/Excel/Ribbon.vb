' Stand-in for the Office tools runtime's ribbon types: only the members that the workbook calls.
Namespace Microsoft.Office.Tools.Ribbon

    Public Enum RibbonControlIdType
        Custom
        Office
    End Enum

    Public Class RibbonControlId
        Public Property ControlIdType As RibbonControlIdType
    End Class

    Public Class RibbonUIEventArgs
        Inherits EventArgs
    End Class

    Public Class RibbonControlEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>Keeps the ribbons made with it, so that a ribbon collection can fetch them.</summary>
    Public Class RibbonFactory
        Friend ReadOnly Ribbons As New List(Of RibbonBase)

        Public Function CreateRibbonTab() As RibbonTab
            Return New RibbonTab
        End Function

        Public Function CreateRibbonGroup() As RibbonGroup
            Return New RibbonGroup
        End Function

        Public Function CreateRibbonGallery() As RibbonGallery
            Return New RibbonGallery
        End Function

        Public Function CreateRibbonButton() As RibbonButton
            Return New RibbonButton
        End Function
    End Class

    Public MustInherit Class RibbonBase
        Inherits Component

        Public Event Load(sender As Object, e As RibbonUIEventArgs)
        Public ReadOnly Property Factory As RibbonFactory
        Public Property Name As String
        Public Property RibbonType As String
        Public ReadOnly Property Tabs As New List(Of RibbonTab)

        Public Sub New(factory As RibbonFactory)
            Me.Factory = factory
            factory.Ribbons.Add(Me)
        End Sub

        Friend Sub OnLoad()
            RaiseEvent Load(Me, New RibbonUIEventArgs)
        End Sub
    End Class

    Public MustInherit Class RibbonCollectionBase
        Private ReadOnly factory As RibbonFactory

        Public Sub New(factory As RibbonFactory)
            Me.factory = factory
        End Sub

        Protected Function GetRibbon(Of T As RibbonBase)() As T
            Return factory.Ribbons.OfType(Of T)().First()
        End Function
    End Class

    Public Class RibbonControl
        Public Property Label As String
        Public Property Name As String
    End Class

    ''' <summary>Layout means nothing without Excel's renderer: these calls do no work here.</summary>
    Public Class RibbonLayoutControl
        Inherits RibbonControl

        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(performLayout As Boolean)
        End Sub

        Public Sub PerformLayout()
        End Sub
    End Class

    Public Class RibbonTab
        Inherits RibbonLayoutControl

        Public ReadOnly Property ControlId As New RibbonControlId
        Public ReadOnly Property Groups As New List(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Inherits RibbonLayoutControl

        ''' <summary>
        ''' This stub holds only galleries here, while in the Office tools runtime a group's Items
        ''' takes any ribbon control, such as buttons or check boxes.
        ''' </summary>
        Public ReadOnly Property Items As New List(Of RibbonGallery)
    End Class

    Public Class RibbonGallery
        Inherits RibbonControl

        Public ReadOnly Property Buttons As New List(Of RibbonButton)
    End Class

    Public Class RibbonButton
        Inherits RibbonControl

        Public Event Click(sender As Object, e As RibbonControlEventArgs)

        Friend Sub OnClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs)
        End Sub
    End Class
End Namespace
