' Stand-in for the framework's Windows Forms controls: the form, tool strip, label and bound text box that src/ uses,
' and the dialog that opens a child form on the parent form's business objects.
Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class StandardForm
        Inherits Form

        Public Property PrimaryBusinessObject As BusinessLayer
    End Class

    Public Class ThemedToolStrip
        Inherits ToolStrip

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
        End Sub
    End Class

    Public Class Label
        Inherits Global.System.Windows.Forms.Label

        Public Property IgnoreManageReadOnlyState As Boolean
        Public Property ParentContainer As ContainerControl
    End Class

    ' Shows the field BindingField of its business object's current row, and puts what is typed into it.
    Public Class Textbox
        Inherits Global.System.Windows.Forms.TextBox

        Public Property BusinessObject As BusinessLayer
        Public Property BindingField As String
        Public Property BindingEditable As Boolean
        Public Property AutoAdjustMaxLength As Boolean
        Public Property BusinessObjectEvaluated As Boolean

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            AddHandler BusinessObject.Navigated, AddressOf ShowRow
            ShowRow(Me, EventArgs.Empty)
        End Sub

        Private Sub ShowRow(sender As Object, e As EventArgs)
            Text = If(BusinessObject.CurrentRow?(BindingField).ToString(), "")
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Dim row = BusinessObject?.CurrentRow
            If row IsNot Nothing AndAlso row(BindingField).ToString() <> Text Then row(BindingField) = Text
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso BusinessObject IsNot Nothing Then RemoveHandler BusinessObject.Navigated, AddressOf ShowRow
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' Names a business object by form and field, as "Form1._CustomersBO1".
    Public Class BusinessObjectTranslationItem
        Public Property SourceBusinessObject As String
        Public Property DestinationBusinessObject As String
    End Class

    Public Class ChildFormDialog
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ParentForm As Form
        Public Property ChildForm As String
        Public ReadOnly Property BusinessObjectTranslations As New List(Of BusinessObjectTranslationItem)

        ' Creates the child form, puts each source business object of the parent form in place of its destination,
        ' and shows the child form modally.
        Public Function ShowDialog() As DialogResult
            Using child = CType(Activator.CreateInstance(ParentForm.GetType().Assembly.GetType(ChildForm, True)), Form)
                For Each item In BusinessObjectTranslations
                    Dim source = FieldOf(ParentForm, item.SourceBusinessObject).GetValue(ParentForm)
                    Dim destination = FieldOf(child, item.DestinationBusinessObject)
                    Dim replaced = destination.GetValue(child)
                    destination.SetValue(child, source)
                    For Each box In child.Controls.OfType(Of Textbox)().Where(Function(b) b.BusinessObject Is replaced)
                        box.BusinessObject = CType(source, BusinessLayer)
                    Next
                Next
                Return child.ShowDialog(ParentForm)
            End Using
        End Function

        Private Shared Function FieldOf(form As Form, name As String) As FieldInfo
            Return form.GetType().GetField(name.Substring(name.IndexOf("."c) + 1), BindingFlags.Instance Or BindingFlags.NonPublic)
        End Function
    End Class
End Namespace
