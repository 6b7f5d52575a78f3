Imports System.ComponentModel

''' <summary>
''' The grid of the customer-vouchers report (tab 8): a DataGridView that the designer creates with
''' its container and gives the collapse / expand icons of its groups.
''' </summary>
Public Class RGGrid
    Inherits DataGridView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal container As IContainer)
        MyBase.New()
        container.Add(Me)
    End Sub

    Public Property CollapseIcon As Image
    Public Property ExpandIcon As Image
End Class
