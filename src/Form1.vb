' Toolbar-driven form: one button closes the form, and the other calls Add on CustomersBO1, then
' shows ChildFormDialog1 modally.
Imports MicroFour.StrataFrame

Public Class Form1

    Private Sub CustomersBO1_ParentFormLoading() Handles CustomersBO1.ParentFormLoading

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        CustomersBO1.Add()

        ' ShowDialog runs only after Add returns, and it blocks this handler until the dialog
        ' closes.
        ChildFormDialog1.ShowDialog()

    End Sub
End Class
