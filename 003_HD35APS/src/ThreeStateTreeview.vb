''' <summary>
''' TreeView with check boxes where a node's check spreads to all its children, and a parent is
''' checked only while all its children are.
''' </summary>
Public Class ThreeStateTreeview
    Inherits TreeView

    Private aggiornamento As Boolean

    Protected Overrides Sub OnAfterCheck(ByVal e As TreeViewEventArgs)
        If Not aggiornamento Then
            aggiornamento = True
            Try
                ImpostaFigli(e.Node)
                Dim padre As TreeNode = e.Node.Parent
                While padre IsNot Nothing
                    padre.Checked = padre.Nodes.Cast(Of TreeNode).All(Function(n) n.Checked)
                    padre = padre.Parent
                End While
            Finally
                aggiornamento = False
            End Try
        End If
        MyBase.OnAfterCheck(e)
    End Sub

    Private Sub ImpostaFigli(ByVal nodo As TreeNode)
        For Each figlio As TreeNode In nodo.Nodes
            figlio.Checked = nodo.Checked
            ImpostaFigli(figlio)
        Next
    End Sub

    ''' <summary>The designer sets OwnerDrawAll: the nodes are drawn the standard way.</summary>
    Protected Overrides Sub OnDrawNode(ByVal e As DrawTreeNodeEventArgs)
        e.DrawDefault = True
        MyBase.OnDrawNode(e)
    End Sub

End Class
