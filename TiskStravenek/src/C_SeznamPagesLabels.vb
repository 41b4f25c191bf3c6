''' <summary>
''' The list of page templates. As a BindingList it tells the combo box bound to it of every change,
''' so a new template can be selected there and a removed one leaves it.
''' </summary>
Public Class C_SeznamPagesLabels
    Inherits System.ComponentModel.BindingList(Of C_PageLabels)

    ''' <summary>
    ''' Add comes here. Parent can be set only once, so a template that has one keeps it.
    ''' </summary>
    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As C_PageLabels)
        If item.Parent Is Nothing Then
            item.Parent = Me
        End If
        MyBase.InsertItem(index, item)
    End Sub

    ''' <summary>
    ''' Remove comes here. A template is first only flagged deleted; it leaves the list when it is
    ''' removed again with the flag set, as its Update does once the database delete succeeded.
    ''' </summary>
    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        If Me(index).IsDeleted Then
            MyBase.RemoveItem(index)
        Else
            Me(index).Delete()
        End If
    End Sub

    ''' <summary>
    ''' The template whose Page_ID is id, else Nothing.
    ''' </summary>
    Public Function ItemName(ByVal id As String) As C_PageLabels
        For Each item As C_PageLabels In Me
            If item.Page_ID = id Then
                Return item
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' False when another template of the list, not the item itself, has the same Page_ID.
    ''' </summary>
    Public Function IsUnique(ByVal item As C_PageLabels) As Boolean
        For Each other As C_PageLabels In Me
            If other IsNot item AndAlso other.Page_ID = item.Page_ID Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Saves every changed template through its own Update. It walks a copy, because a deleted
    ''' template leaves the list while it is saved.
    ''' </summary>
    Public Sub Update()
        For Each item As C_PageLabels In Me.ToArray()
            If item.Dirty Then
                item.Update()
            End If
        Next
    End Sub
End Class
