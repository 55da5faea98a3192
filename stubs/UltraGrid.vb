' Stand-in for the Infragistics grid: a TreeView that shows a bound DataSet's rows, each under its
' parent row through the DataSet's relations, and walks them as grid rows.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinGrid

    Public Enum ChildRow
        First
    End Enum

    Public Enum SiblingRow
        [Next]
    End Enum

    Public Class UltraGrid
        Inherits TreeView
        Implements ISupportInitialize

        Public Property DataSource As Object
        Public ReadOnly Property Rows As New RowsCollection
        Public ReadOnly Property DisplayLayout As New UltraGridLayout(Rows)

        ' Shows the first table's rows of the DataSource, or nothing when it is Nothing.
        Public Sub DataBind()
            Nodes.Clear()
            Rows.Clear()
            If DataSource Is Nothing Then Exit Sub
            For Each BoundRow As DataRow In CType(DataSource, DataSet).Tables(0).Rows
                Rows.Add(New UltraGridRow(BoundRow, Rows, Nodes))
            Next
        End Sub

        Public Function GetRow(ByVal Child As ChildRow) As UltraGridRow
            If Rows.Count = 0 Then Return Nothing
            Return Rows(0)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RowsCollection
        Inherits List(Of UltraGridRow)

        Public Sub ExpandAll(ByVal Recursive As Boolean)
            For Each Row As UltraGridRow In Me
                If Recursive Then Row.Node.ExpandAll() Else Row.Node.Expand()
            Next
        End Sub
    End Class

    Public Class UltraGridRow
        Private ReadOnly BoundRow As DataRow
        Private ReadOnly Siblings As List(Of UltraGridRow)
        Private ReadOnly ChildRows As New List(Of UltraGridRow)
        Friend ReadOnly Node As TreeNode

        ''' <summary>
        ''' Only stored here, so the row's node stays shown, while the real grid stops showing a
        ''' hidden row.
        ''' </summary>
        Public Property Hidden As Boolean

        ' Shows the row's cell values under its parent's node, then its child rows from every
        ' relation of its table, in table order.
        Friend Sub New(ByVal BoundRow As DataRow, ByVal Siblings As List(Of UltraGridRow), ByVal ParentNodes As TreeNodeCollection)
            Me.BoundRow = BoundRow
            Me.Siblings = Siblings
            Node = ParentNodes.Add(String.Join(" | ", BoundRow.ItemArray))
            For Each Relation As DataRelation In BoundRow.Table.ChildRelations
                For Each ChildDataRow As DataRow In BoundRow.GetChildRows(Relation)
                    ChildRows.Add(New UltraGridRow(ChildDataRow, ChildRows, Node.Nodes))
                Next
            Next
        End Sub

        Public ReadOnly Property Cells(ByVal Key As String) As UltraGridCell
            Get
                Return New UltraGridCell(BoundRow(Key))
            End Get
        End Property

        Public Function HasChild() As Boolean
            Return ChildRows.Count > 0
        End Function

        Public Function GetChild(ByVal Child As ChildRow) As UltraGridRow
            If ChildRows.Count = 0 Then Return Nothing
            Return ChildRows(0)
        End Function

        Public Function HasNextSibling() As Boolean
            Return Siblings.IndexOf(Me) < Siblings.Count - 1
        End Function

        Public Function GetSibling(ByVal Sibling As SiblingRow) As UltraGridRow
            If Not HasNextSibling() Then Return Nothing
            Return Siblings(Siblings.IndexOf(Me) + 1)
        End Function
    End Class

    Public Class UltraGridCell
        ''' <summary>
        ''' Read-only here, and Cells makes a new cell on each read, so a value cannot be set as on
        ''' a real grid cell.
        ''' </summary>
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal Value As Object)
            Me.Value = Value
        End Sub
    End Class

End Namespace
