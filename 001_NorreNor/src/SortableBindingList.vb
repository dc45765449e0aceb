' Lets bound controls sort a BindingList of BaseData items through the standard ApplySort path.
' The list wraps a SerializableList, copies its items, and on ApplySortCore orders the wrapped
' list, its lstParentList when present, and the bound items with one SerializableList
' PropertyComparer built from a single PropertyCriteria. A Reset ListChanged event then makes
' bound controls reload. Three fields hold the sort state that IsSortedCore, SortPropertyCore and
' SortDirectionCore report.
Imports System.ComponentModel
Imports Common
Public Class SortableBindingList(Of T As {BaseData})
    Inherits BindingList(Of T)
    Private _objPropertyDescriptor As PropertyDescriptor
    Private _enumListSortDirection As ListSortDirection
    Private _blnIsSorted As Boolean
    Private _lstList As SerializableList(Of T)


    Public Sub New(ByVal ilstList As SerializableList(Of T))
        _lstList = ilstList
        For Each item As T In _lstList
            MyBase.Add(item)
        Next
    End Sub
    ''' <summary>
    ''' Accepts only a SerializableList; Nothing raises an ArgumentNullException named "enumerable".
    ''' Items are copied into the BindingList's own store, so later additions to the wrapped list do
    ''' not appear here.
    ''' </summary>
    Public Sub New(ByVal ilstList As IEnumerable(Of T))
        If ilstList Is Nothing Then
            Throw New ArgumentNullException("enumerable")
        End If
        If Not TypeOf ilstList Is SerializableList(Of T) Then
            Throw New ArgumentException("only serializablelist allowed")
        End If
        _lstList = ilstList
        For Each item As T In ilstList
            MyBase.Add(item)
        Next
    End Sub
    Protected Overrides ReadOnly Property SupportsSortingCore() As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides ReadOnly Property IsSortedCore() As Boolean
        Get
            Return _blnIsSorted
        End Get
    End Property
    Protected Overrides ReadOnly Property SortPropertyCore() As PropertyDescriptor
        Get
            Return _objPropertyDescriptor
        End Get
    End Property
    Protected Overrides ReadOnly Property SortDirectionCore() As ListSortDirection
        Get
            Return _enumListSortDirection
        End Get
    End Property
    Protected Overrides Sub ApplySortCore(ByVal objProp As PropertyDescriptor, ByVal enmDirection As ListSortDirection)
        Dim lst = Items

        ' An empty list only clears the sort state and returns, raising no ListChanged event.
        If Items Is Nothing OrElse Items.Count = 0 Then
            RemoveSortCore()
            Return
        End If

        Dim itemProperty As New PropertyCriteria()
        itemProperty.strPropertyName = objProp.Name
        If enmDirection = ListSortDirection.Descending Then
            itemProperty.enmSortDirection = PropertyCriteria.SortEnm.Desc
            _enumListSortDirection = ListSortDirection.Descending
        Else
            itemProperty.enmSortDirection = PropertyCriteria.SortEnm.Asc
            _enumListSortDirection = ListSortDirection.Ascending
        End If
        Dim itemFilterPro As New List(Of PropertyCriteria)
        itemFilterPro.Add(itemProperty)
        Dim propertyComparer As New SerializableList(Of T).PropertyComparer(itemFilterPro)

        ' When a parent list is set, it is sorted first with the same comparer, then the wrapped
        ' list and finally the bound items, so all three follow the same property order.
        If _lstList.lstParentList IsNot Nothing Then
            _lstList.lstParentList.Sort(propertyComparer)

            _lstList.Sort(propertyComparer)

        Else
            _lstList.Sort(propertyComparer)
        End If
        ' The default BindingList constructor backs Items with a List(Of T), so this cast holds.
        CType(Items, List(Of T)).Sort(propertyComparer)

        _blnIsSorted = True
        _objPropertyDescriptor = objProp
        Me.OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub
    ''' <summary>
    ''' Resets the fields to the base values, Nothing and Ascending, without reordering items or
    ''' raising ListChanged.
    ''' </summary>
    Protected Overrides Sub RemoveSortCore()
        _blnIsSorted = False
        _objPropertyDescriptor = MyBase.SortPropertyCore
        _enumListSortDirection = MyBase.SortDirectionCore
    End Sub

End Class
