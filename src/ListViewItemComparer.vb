Imports System.Collections
Imports System.Windows.Forms

''' <summary>
''' Orders ListView rows by the text of one column, ascending or descending, for use as the list's
''' sorter.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    ''' <summary>
    ''' Index into SubItems, where 0 is the item's own text; an index past a row's subitem count
    ''' makes Compare throw.
    ''' </summary>
    Private Coluna As Integer

    Private Ordem As SortOrder
    Public Sub New()
        Coluna = 0
        Ordem = Windows.Forms.SortOrder.Ascending
    End Sub
    Public Sub New(ByVal pColuna As Integer)
        Coluna = pColuna
        Ordem = Windows.Forms.SortOrder.Ascending
    End Sub
    Public Sub New(ByVal column As Integer, ByVal s As SortOrder)
        Coluna = column
        Ordem = s
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements IComparer.Compare

        If (Ordem = Windows.Forms.SortOrder.Ascending) Then

            Return String.Compare(CType(x, ListViewItem).SubItems(Coluna).Text, CType(y, ListViewItem).SubItems(Coluna).Text)
        Else

            ' Descending order swaps the two arguments. Values are compared as culture-aware text,
            ' so 10 sorts before 9.
            Return String.Compare(CType(y, ListViewItem).SubItems(Coluna).Text, CType(x, ListViewItem).SubItems(Coluna).Text)
        End If

    End Function
End Class
