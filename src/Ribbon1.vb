' Ribbon event handlers for an Office add-in: each of three buttons shows a modal message naming
' itself, while the load handler is empty.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Tools.Ribbon

Public Class Ribbon1

    ''' <summary>
    ''' Runs when the ribbon loads; it needs no setup here.
    ''' </summary>
    Private Sub Ribbon1_Load(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonUIEventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button1.Click
        ' MsgBox blocks until dismissed; the text reads "You clicked button 1".
        MsgBox("你点击了按钮1")
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button2.Click
        MsgBox("你点击了按钮2")
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button3.Click
        MsgBox("你点击了按钮3")
    End Sub
End Class
