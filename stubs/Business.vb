' Stand-in for the framework's business layer: a business object over the rows of one database table, and the
' binding source that lists them.
Namespace MicroFour.StrataFrame.Business

    Public MustInherit Class BusinessLayer
        Inherits Component

        Private _table As DataTable
        Private _parentContainer As ContainerControl

        ' The row that Add made; the text boxes show and edit it.
        Friend CurrentRow As DataRow
        Friend Event Navigated As EventHandler

        Public Event ParentFormLoading()

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public MustOverride ReadOnly Property TableName As String
        Public Property CheckCurrentRowBeforeNavigate As Boolean
        Public Property SynchronizingObject As ISynchronizeInvoke

        Public Property ParentContainer As ContainerControl
            Get
                Return _parentContainer
            End Get
            Set(value As ContainerControl)
                _parentContainer = value
                Dim form = TryCast(value, Form)
                If form IsNot Nothing Then AddHandler form.Load, Sub() RaiseEvent ParentFormLoading()
            End Set
        End Property

        Friend ReadOnly Property CurrentDataTable As DataTable
            Get
                If _table Is Nothing Then _table = DataLayer.LoadSchema(TableName)
                Return _table
            End Get
        End Property

        Public ReadOnly Property IsDirty As Boolean
            Get
                Return CurrentDataTable.GetChanges() IsNot Nothing
            End Get
        End Property

        Public Sub Add()
            CurrentRow = CurrentDataTable.NewRow()
            CurrentDataTable.Rows.Add(CurrentRow)
            RaiseEvent Navigated(Me, EventArgs.Empty)
        End Sub

        Public Function Save() As SaveUndoResult
            Return DataLayer.Save(CurrentDataTable)
        End Function

        Public Sub Undo()
            CurrentDataTable.RejectChanges()
            If CurrentRow?.RowState = DataRowState.Detached Then CurrentRow = Nothing
            RaiseEvent Navigated(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class BusinessBindingSource
        Inherits BindingSource

        Private _businessObject As BusinessLayer

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property ParentForm As Form

        Public Property BusinessObject As BusinessLayer
            Get
                Return _businessObject
            End Get
            Set(value As BusinessLayer)
                _businessObject = value
                DataSource = value.CurrentDataTable
            End Set
        End Property
    End Class
End Namespace
