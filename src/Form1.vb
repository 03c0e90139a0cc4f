' Adds three click-handler methods with the standard sender and event-argument signature to the
' main form class; none is bound through a Handles clause.
Partial Public Class Form1

    Private Sub cmdLoadTrace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        

    End Sub

    Private Sub cmdLineDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        


    End Sub

    Private Sub cmnuCopyDistTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
