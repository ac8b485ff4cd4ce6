Option Explicit On

Public Class Utils

    Public Function getToolbarButtonByTag(ByRef toolbarObj As ToolBar, ByVal tag As String) As Integer
        Dim i As Integer
        ' Stays -1 when the toolbar has no buttons or none has a matching tag.
        getToolbarButtonByTag = -1
        For i = 0 To toolbarObj.Buttons.Count - 1
            If toolbarObj.Buttons(i).Tag = tag Then
                getToolbarButtonByTag = i
                ' Stops at the first match, so the lowest matching index wins.
                Exit For
            End If
        Next
    End Function

    Function getTreeviewNodeByGUID(ByRef treeviewnode As TreeNode, ByVal InGuid As Guid) As TreeNode
        Dim N As TreeNode
        ' A node whose Tag holds another type makes this cast throw.
        If CType(treeviewnode.Tag, Guid).Equals(InGuid) Then
            getTreeviewNodeByGUID = treeviewnode
        Else
            ' Searches depth-first, parent before children, and returns Nothing when no node
            ' matches.
            For Each N In treeviewnode.Nodes
                getTreeviewNodeByGUID = getTreeviewNodeByGUID(N, InGuid)
                ' Stops at the first subtree that finds a match.
                If getTreeviewNodeByGUID Is Nothing = False Then Exit Function
            Next
        End If
    End Function
End Class
