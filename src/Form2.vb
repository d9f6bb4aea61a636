''' <summary>
''' Edits customer records through the CustomersBO1 business object: one toolbar button undoes any
''' unsaved changes and closes the form, while the other saves and, only when the save succeeds,
''' adds a new record and puts focus on Textbox1 for entry.
''' </summary>
Public Class Form2


    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If CustomersBO1.IsDirty Then CustomersBO1.Undo()
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If CustomersBO1.Save = MicroFour.StrataFrame.Data.SaveUndoResult.Success Then
            CustomersBO1.Add()
            Me.ActiveControl = Textbox1
        End If
    End Sub
End Class
