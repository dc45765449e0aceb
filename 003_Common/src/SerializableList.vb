' Keeps a list of BaseData items that can be filtered, change-tracked, paged and written to or
' read from a compact XML form. A string filter produces a sorted view list that keeps a link to
' its source, so the overloaded Add, Remove, RemoveAt and Clear on the view also change the
' source. _arrFilledProperties decides which properties travel in XML: WriteXml sends them as a
' comma list followed by numbered rows, and ReadXml reads that same list first and then fills new
' instances from the rows in the same order. TrackChanges keeps cloned items that lstGetChanges
' compares against to mark items Added, Updated or Deleted, and RollBackChanges restores them.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization


<XmlRootAttribute("alist")>
Public Class SerializableList(Of T As BaseData) : Inherits List(Of T)
    Implements IXmlSerializable
    ''' <summary>
    ''' Points at this list itself, so every read or write through _lstData works on the list's own
    ''' items.
    ''' </summary>
    Private _lstData As List(Of T) = Me
    ''' <summary>
    ''' Names of the properties written and read by WriteXml and ReadXml, in row order;
    ''' ApplySignatures also copies these properties.
    ''' </summary>
    Private _arrFilledProperties As String()
    Private _blnTrackChanges As Boolean
    ''' <summary>
    ''' Holds clones of the items taken by TrackChanges; Nothing until TrackChanges is first called,
    ''' which makes lstGetChanges return Nothing and RollBackChanges do nothing.
    ''' </summary>
    Private _trackedList As SerializableList(Of T)
    ''' <summary>
    ''' Set only on views made by the string filter; when set, Add, Remove, RemoveAt and Clear
    ''' repeat the change on this parent.
    ''' </summary>
    Private _lstMyParentList As SerializableList(Of T) = Nothing
    ''' <summary>
    ''' Set by SetReturnOnlySignature; makes WriteXml send only items whose enmItemStatus is Added
    ''' or Updated.
    ''' </summary>
    Private _blnFillAddedUpdated As Boolean = False

    ''' <summary>
    ''' Parses the filter text into criteria with StringFilterParser and returns a new sorted view
    ''' of this list's items, whose edits flow back to this list.
    ''' </summary>
    Default Public ReadOnly Property lstDefaultView(istrPropertyFilter As String) As SerializableList(Of T)
        Get
            Dim lstFilterCriteria As List(Of PropertyCriteria) = StringFilterParser.GenerateFilter(istrPropertyFilter)
            Return FilllstDefaultView(lstFilterCriteria)
        End Get
    End Property

    ''' <summary>
    ''' The default property also takes an index, so list(i) reads and writes the item at i as on
    ''' any List; list("[filter]") gives the filtered view above.
    ''' </summary>
    Default Public Property lstDefaultView(index As Integer) As T
        Get
            Return MyBase.Item(index)
        End Get
        Set(value As T)
            MyBase.Item(index) = value
        End Set
    End Property

    Public Property lstParentList As SerializableList(Of T)
        Get
            Return _lstMyParentList
        End Get
        Set(value As SerializableList(Of T))
            _lstMyParentList = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the filtered view: an item is kept only if it passes every criterion, and the kept
    ''' items are then ordered by PropertyComparer using the same criteria.
    ''' </summary>
    Private Function FilllstDefaultView(ilstFilterCriteria As List(Of PropertyCriteria)) As SerializableList(Of T)
        Dim lstFilteredData As SerializableList(Of T) = New SerializableList(Of T)
        Try
            For Each objItem As T In _lstData
                Dim blnItemPass As Boolean = True
                For Each objCriteria As PropertyCriteria In ilstFilterCriteria
                    ' GetProperty returns Nothing for an unknown name, so the GetValue call below
                    ' throws and the Catch returns whatever has been collected so far.
                    Dim objPropItem As PropertyInfo = GetType(T).GetProperty(objCriteria.strPropertyName)
                    If objPropItem.GetValue(objItem) IsNot Nothing Then
                        If objCriteria.enmArithmeticOerationEnm = PropertyCriteria.ArithmeticOerationEnm.Equal Then
                            ' Equal rejects an item whose value is not among the criterion's keys;
                            ' a criterion with no keys lets every non-null value through.
                            If Not objCriteria.dicValues.ContainsKey(objPropItem.GetValue(objItem)) AndAlso Not objCriteria.dicValues.Keys.Count = 0 Then
                                blnItemPass = False
                                Exit For
                            End If
                        ElseIf objCriteria.enmArithmeticOerationEnm = PropertyCriteria.ArithmeticOerationEnm.NotEqual Then
                            ' NotEqual rejects an item whose value is among the keys; with no keys
                            ' nothing is rejected.
                            If objCriteria.dicValues.ContainsKey(objPropItem.GetValue(objItem)) AndAlso Not objCriteria.dicValues.Keys.Count = 0 Then
                                blnItemPass = False
                                Exit For
                            End If
                        End If
                    Else
                        ' A null value passes only when the keys contain "#null#" or the key set
                        ' is empty, whichever operation the criterion uses.
                        If Not objCriteria.dicValues.ContainsKey("#null#") AndAlso Not objCriteria.dicValues.Keys.Count = 0 Then
                            blnItemPass = False
                            Exit For
                        End If
                    End If

                Next
                If blnItemPass Then
                    lstFilteredData.Add(objItem)
                End If


            Next
            ' The parent link is set only after the items are added, so building the view does not
            ' add them a second time to this list.
            lstFilteredData._lstMyParentList = _lstData
            If lstFilteredData.Count > 0 Then
                Dim objPropComparer As New PropertyComparer(ilstFilterCriteria)
                lstFilteredData.Sort(objPropComparer)

                Return lstFilteredData
            Else
                lstFilteredData.Clear()
                Return lstFilteredData
            End If
        Catch ex As Exception
            ' On any error the partly built view is returned unsorted, and its parent link is set
            ' only if the error came after the loop.
            Return lstFilteredData
        End Try
    End Function

    ''' <summary>
    ''' Hides List.Add so that adding to a filtered view also adds to its source; the parent's own
    ''' Add does the same, so the change goes up every level of views.
    ''' </summary>
    Public Overloads Sub Add(iItem As T)
        If _lstMyParentList Is Nothing Then
            MyBase.Add(iItem)
        Else
            MyBase.Add(iItem)
            ' The item is added by reference, so the view and its parent hold the same object.
            _lstMyParentList.Add(iItem)
        End If

    End Sub

    Public Overloads Sub RemoveAt(iIndex As Integer)
        If _lstMyParentList Is Nothing Then
            MyBase.RemoveAt(iIndex)
        Else
            ' The item is read before the index is removed; on the parent it is removed by value,
            ' which removes the first matching entry there.
            _lstMyParentList.Remove(MyBase.Item(iIndex))
            MyBase.RemoveAt(iIndex)
        End If

    End Sub


    ''' <summary>
    ''' Removes the item from the parent first and then from this list; if the item is missing from
    ''' either list, that list is left as it is.
    ''' </summary>
    Public Overloads Sub Remove(iItem As T)
        If _lstMyParentList Is Nothing Then
            MyBase.Remove(iItem)
        Else
            _lstMyParentList.Remove(iItem)
            MyBase.Remove(iItem)
        End If
    End Sub

    ''' <summary>
    ''' On a view, removes each of its items from the parent before emptying the view, so the parent
    ''' loses exactly the items the view held.
    ''' </summary>
    Public Overloads Sub Clear()
        If _lstMyParentList Is Nothing Then
            MyBase.Clear()
        Else
            For Each objItem As T In Me
                _lstMyParentList.Remove(objItem)
            Next
            MyBase.Clear()
        End If

    End Sub
#Region "Public Sub created to init list with minimum properties needed in return"
    ''' <summary>
    ''' 'Description: Sets the Filled Properties in the SerializableList
    ''' </summary>
    ''' <param name="iarrExtraProps"></param>
    ''' <remarks></remarks>
    Public Sub SetReturnOnlySignature(ParamArray iarrExtraProps As String())
        ' Creates a throwaway instance of T only to read its primary key property names through
        ' arrGetPK.
        Dim objBase As BaseData = Activator.CreateInstance(GetType(T))
        Dim ilstFilledProp As New List(Of String)
        If iarrExtraProps IsNot Nothing AndAlso iarrExtraProps.Length > 0 Then
            ilstFilledProp.AddRange(iarrExtraProps)
        End If
        ' The list becomes the extra names, then the key names, then dtmLastUpdateDate, which is
        ' the order the XML columns will have.
        ilstFilledProp.AddRange(objBase.arrGetPK)
        ilstFilledProp.Add("dtmLastUpdateDate")
        _arrFilledProperties = ilstFilledProp.ToArray()
        ' From now on WriteXml also removes every item that is not Added or Updated from this list
        ' before writing.
        _blnFillAddedUpdated = True
    End Sub

    ''' <summary>
    ''' Description: Used to copy filled properties from another list (used mainly to save statuses of files on server)
    ''' </summary>
    ''' <param name="ilstData"></param>
    ''' <remarks></remarks>
    Public Sub ApplySignatures(ilstData As SerializableList(Of T))
        ' Copies, by position, the properties named in ilstData's property list from ilstData's
        ' item i onto item i of a filtered and sorted view of this list. The view holds the same
        ' objects as this list, so the values land in this list's items. ilstData must have at
        ' least as many items as the view, in the same order.
        If ilstData.Count <> 0 Then
            Dim objInstance As T
            Dim lstAddedUpdated As SerializableList(Of T) = Me("[enmItemStatus=(1),(2) Asc]")

            For i As Integer = 0 To lstAddedUpdated.Count - 1
                objInstance = lstAddedUpdated.Item(i)
                ' The property names come from ilstData, not from this list, so a list built with
                ' SetReturnOnlySignature copies back only its key columns, its extra columns and
                ' dtmLastUpdateDate.
                For Each strProp As String In ilstData._arrFilledProperties
                    Dim objPropInfo As PropertyInfo = GetType(T).GetProperty(strProp)
                    objPropInfo.SetValue(objInstance, objPropInfo.GetValue(ilstData.Item(i)))
                Next
            Next

        End If

    End Sub
#End Region

#Region "Contructors"
    Public Sub New()
        Try
            ' Use reflection to get properties info of the T
            Dim arrProperties() As PropertyInfo = GetType(T).GetProperties(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            ' GetProperties with DeclaredOnly returns only properties declared on T itself, which
            ' is why the BaseData columns are appended by name further down.
            Dim ilstFilledProp As New List(Of String)
            'Below is for desktop mode
            If enmMachineType = enmMachineType.DesktopApp Then
                ' When enmMachineType is DesktopApp, only writable properties marked with
                ' DBColumnAttribute are sent; otherwise every writable declared property is sent.
                For Each objPropInfo As PropertyInfo In arrProperties

                    'Check whether the property is marked with some attribute
                    'if not then it is not a DBColumn
                    'We want to create a XmlElement through only those properties whether are DBColumns
                    Dim arrColumns() As Object = objPropInfo.GetCustomAttributes(GetType(DBColumnAttribute), False)
                    If arrColumns IsNot Nothing AndAlso arrColumns.Length <> 0 AndAlso objPropInfo.CanWrite Then
                        ilstFilledProp.Add(objPropInfo.Name)
                    End If

                Next
            Else

                '*******************************************************************************************************
                'Below is for Web Mode
                '*******************************************************************************************************
                For Each objPropInfo As PropertyInfo In arrProperties
                    If objPropInfo.CanWrite Then
                        ilstFilledProp.Add(objPropInfo.Name)
                    End If
                Next

            End If


            ' A temporary instance answers blnIsBaseDataExcluded; when it returns True, none of
            ' the BaseData column names are appended.
            Dim objInstance As BaseData = Activator.CreateInstance(GetType(T))
            If Not objInstance.blnIsBaseDataExcluded() Then

                ' DesktopApp adds dtmLastUpdateDate and enmItemStatus; other modes add
                ' dtmLastUpdateDate and the creation and user columns instead.
                ilstFilledProp.Add("dtmLastUpdateDate")
                If enmMachineType = enmMachineType.DesktopApp Then
                    ilstFilledProp.Add("enmItemStatus")
                Else
                    ''Part Of web 
                    ''*************************************************************************************************
                    ilstFilledProp.Add("dtmCreationDate")
                    ilstFilledProp.Add("intLastUpdatedBy")
                    ilstFilledProp.Add("intCreatedBy")

                    ''*************************************************************************************************
                End If

            End If
            ' Any exception above is swallowed by the empty Catch, and in that case
            ' _arrFilledProperties keeps its earlier value.
            _arrFilledProperties = ilstFilledProp.ToArray()

            ' throw if the collection is null
            If Me Is Nothing Then
                Throw New ArgumentNullException("collection")
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Uses the given names, in the given order, as the XML columns, without looking at T's
    ''' properties.
    ''' </summary>
    Public Sub New(ParamArray iarrFilledProperties As String())
        _arrFilledProperties = iarrFilledProperties
    End Sub
#End Region
#Region "Write D/S To Comm, files"

    ''' <summary>
    ''' Returning Nothing here means no schema is given to XmlSerializer for this type.
    ''' </summary>
    Public Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
        Return Nothing
    End Function

    ''' <summary>
    ''' Description: Read the XML and create a collection of the items out of it
    ''' </summary>
    ''' <param name="reader"></param>
    ''' <remarks></remarks>
    Public Sub ReadXml(reader As XmlReader) Implements IXmlSerializable.ReadXml
        ' The starting element's name is kept so the Finally block can move the reader past that
        ' element whatever happens inside.
        Dim strElementName As String = reader.Name
        Try

            ' For an empty element the Finally block finds the reader already on that name and
            ' does one Read, which moves past it.
            If reader.IsEmptyElement Then
                Return
            End If
            reader.Read()
            'read the commnicated columns
            While (reader.Name.ToLower <> "c")
                reader.Read()
            End While
            ' Reads the "c" element, whose text is the comma-separated property names; every
            ' following row is read in that column order.
            Dim strCommColumns As String = reader.ReadElementContentAsString
            _arrFilledProperties = strCommColumns.Split(",")
            Dim intX As Integer = 0
            Dim objInstance As T

            ' Rows must be named r0, r1, r2 and so on with no gaps, because each pass looks for
            ' the next number; reaching the closing alist ends the read.
            Do While (reader.Name.ToLower <> "alist")

                'look for start element and end of the inner array
                While (reader.Name.ToLower <> "r" & intX)
                    reader.Read()

                    ' Check for end of array
                    If reader.Name.ToLower = "alist" Then
                        Return
                    End If
                End While

                ' Each row becomes a new instance made with T's parameterless constructor and is
                ' filled only from the properties whose k element has a v attribute.
                objInstance = Activator.CreateInstance(GetType(T))

                ' Properties are matched to k elements by position, so the X-th k in a row fills
                ' the X-th name in the column list.
                For X As Integer = 0 To _arrFilledProperties.Length - 1
                    While (reader.Name.ToLower <> "k")
                        reader.Read()

                    End While

                    Dim strCol As String = _arrFilledProperties(X)
                    ' Make sure there is a Value attribute or the cell will be empty
                    If reader.MoveToAttribute("v") Then
                        ' And parse the Row Value
                        Dim objPropInfo As PropertyInfo = objInstance.GetType.GetProperty(strCol)
                        Dim objValue As System.Object
                        ' Byte arrays are Base64 text, and an empty v gives an empty array rather
                        ' than Nothing.
                        If objPropInfo.PropertyType.FullName = GetType(Byte()).FullName Then
                            Dim strbyte As String
                            If reader.Value = "" Then
                                strbyte = String.Empty
                            Else
                                strbyte = reader.Value
                            End If
                            objPropInfo.SetValue(objInstance, Convert.FromBase64String(strbyte))
                        Else
                            ' For all other types an empty v sets the property to Nothing, while a
                            ' missing v leaves the instance's default value.
                            If reader.Value = "" Then
                                objValue = Nothing
                            Else
                                If objPropInfo.PropertyType.FullName = GetType(BaseData.ItemStatusEnm).FullName Then
                                    ' The item status is parsed as a byte and cast, which is the
                                    ' reverse of the integer text WriteXml writes.
                                    objValue = CType(CByte(reader.Value), BaseData.ItemStatusEnm)
                                ElseIf objInnerType(objPropInfo.PropertyType).FullName = GetType(Date).FullName Then
                                    objValue = Convert.ToDateTime(reader.Value, Globalization.DateTimeFormatInfo.InvariantInfo)
                                Else
                                    ' objInnerType unwraps Nullable, so a Nullable(Of Integer)
                                    ' column is converted to Integer first and then set.
                                    objValue = Convert.ChangeType(reader.Value, objInnerType(objPropInfo.PropertyType))
                                End If
                            End If
                            objPropInfo.SetValue(objInstance, objValue)
                        End If
                        ' Move the reader back to the element node.
                        reader.MoveToElement()
                    End If


                    ' Moves off the current k so the next search for a k finds the following one.
                    reader.Read()
                Next

                ' Added through _lstData, which is this list itself, so ReadXml adds rows to any
                ' items already present.
                _lstData.Add(objInstance)
                intX += 1


            Loop

        Finally
            ' Reads forward to the next node with the starting element's name and then one node
            ' more, leaving the reader after this list even on an early Return or an exception.
            While (reader.Name.ToLower <> strElementName.ToLower)

                reader.Read()
            End While
            reader.Read()
        End Try

    End Sub

    ''' <summary>
    ''' Description: Writes the this object's XML and schema to the given XmlWriter.
    ''' </summary>
    ''' <param name="writer">The XmlWriter to write to.</param>
    ''' <remarks></remarks>
    Public Sub WriteXml(writer As XmlWriter) Implements IXmlSerializable.WriteXml
        Try
            ' Write the Root Element.
            writer.WriteStartElement("alist")
            ' Builds the column header text; for example the names intId and strName give
            ' "intId,strName" with no trailing comma.
            Dim strCommCols As New Text.StringBuilder
            For x As Integer = 0 To _arrFilledProperties.Length - 1
                Dim strColumn As String = _arrFilledProperties(x)
                If x = _arrFilledProperties.Length - 1 Then
                    strCommCols.Append(strColumn)
                Else
                    strCommCols.Append(strColumn & ",")
                End If
            Next
            ' Write the Document Element.
            writer.WriteElementString("c", "http://tempuri.org/", strCommCols.ToString())
            'remove from the list all items that should not be passed.
            For i2 As Integer = _lstData.Count - 1 To 0 Step -1
                ' Items are removed first, from the end backwards so indexes stay valid, which
                ' keeps the row numbers consecutive as ReadXml needs. Writing therefore removes
                ' those items from this list itself.
                If _blnFillAddedUpdated AndAlso _lstData.Item(i2).enmItemStatus <> BaseData.ItemStatusEnm.Added AndAlso _lstData.Item(i2).enmItemStatus <> BaseData.ItemStatusEnm.Updated Then
                    _lstData.RemoveAt(i2)
                End If

            Next


            For intX As Integer = 0 To _lstData.Count - 1
                If _blnFillAddedUpdated AndAlso _lstData.Item(intX).enmItemStatus <> BaseData.ItemStatusEnm.Added AndAlso _lstData.Item(intX).enmItemStatus <> BaseData.ItemStatusEnm.Updated Then
                    Continue For
                Else
                    Dim objInstance As T = _lstData.Item(intX)
                    Dim strBuilder As New Text.StringBuilder

                    ' Row elements are numbered by position, so the first row written is r0.
                    writer.WriteStartElement("r" & intX, "http://tempuri.org/")
                    For y As Integer = 0 To _arrFilledProperties.Length - 1
                        writer.WriteStartElement("k", "http://tempuri.org/")
                        Dim strCol As String = _arrFilledProperties(y)
                        Dim objPropInfo As PropertyInfo = objInstance.GetType.GetProperty(strCol)
                        If objPropInfo.PropertyType.FullName = GetType(Byte()).FullName Then
                            ' A v attribute is written only for a non-null value whose text is not
                            ' empty, so on reading such a column keeps its default value.
                            If objPropInfo.GetValue(objInstance) IsNot Nothing AndAlso objPropInfo.GetValue(objInstance).ToString() <> "" Then
                                writer.WriteAttributeString("v", Convert.ToBase64String(objPropInfo.GetValue(objInstance)))
                            End If
                        Else

                            If objPropInfo.GetValue(objInstance) IsNot Nothing AndAlso objPropInfo.GetValue(objInstance).ToString() <> "" Then
                                Dim strAttribValue As String = ""
                                If objPropInfo.PropertyType.FullName = GetType(BaseData.ItemStatusEnm).FullName Then
                                    ' The status is written as its whole-number value, which
                                    ' ReadXml turns back into the enum through a byte.
                                    strAttribValue = CType(objPropInfo.GetValue(objInstance), Int64).ToString
                                ElseIf objInnerType(objPropInfo.PropertyType).FullName = GetType(Date).FullName Then
                                    ' Dates use the invariant format in both directions, so the
                                    ' text does not depend on the machine's culture.
                                    strAttribValue = CType(objPropInfo.GetValue(objInstance), Date).ToString(Globalization.DateTimeFormatInfo.InvariantInfo)
                                Else
                                    strAttribValue = objPropInfo.GetValue(objInstance).ToString
                                End If
                                writer.WriteAttributeString("v", strAttribValue)
                            End If
                        End If
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()
                End If



            Next

            ' Closes alist; ReadXml treats reaching this name as the end of the rows.
            writer.WriteEndElement()

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Returns the wrapped type of a Nullable and any other type unchanged. For example,
    ''' "System.Nullable`1[[System.Int32, mscorlib, ...]]" gives "System.Int32" from the text
    ''' between "[[" and the first comma after it.
    ''' </summary>
    Private Function objInnerType(iobjtype As Type) As Type
        If iobjtype.FullName.ToLower.Contains("nullable") Then
            Dim intIndex As Integer = iobjtype.FullName.IndexOf("[[") + 2  'To get the type of the Nullable<>
            Dim intIndexTo As Integer = iobjtype.FullName.IndexOf(",", intIndex) 'to get the start of the assembly
            Dim strInnerType As String = iobjtype.FullName.Substring(intIndex, intIndexTo - intIndex) ' Get value
            Return Type.GetType(strInnerType)
        Else
            Return iobjtype

        End If
    End Function
#End Region
#Region "Track Changes"
    ''' <summary>
    ''' Takes a snapshot of clones of the current items, all marked UnChanged, which lstGetChanges
    ''' and RollBackChanges later compare against or restore.
    ''' </summary>
    Public Sub TrackChanges()
        If _trackedList Is Nothing Then
            _trackedList = New SerializableList(Of T)
        End If
        ' The snapshot list is reused if it exists, so Clear drops the previous snapshot before
        ' the new copy is made.
        _trackedList.Clear()
        ' CopyRange stores clones, so later edits to the live items do not change the snapshot.
        _trackedList.CopyRange(Me.GetRange(0, Me.Count))
        For Each objItem As T In _trackedList
            objItem.enmItemStatus = BaseData.ItemStatusEnm.UnChanged
        Next
        _blnTrackChanges = True
    End Sub

    ''' <summary>
    ''' Compares the live items with the snapshot and returns clones marked Deleted, Updated or
    ''' Added, and the live items get matching statuses. For example, snapshot {A, B} and live {A
    ''' edited, C} give A Updated, B Deleted and C Added; an unedited A would be UnChanged and left
    ''' out unless iblnGetUnchanged is True.
    ''' </summary>
    Public Function lstGetChanges(Optional iblnGetUnchanged As Object = False) As SerializableList(Of T)
        Dim objReturn As SerializableList(Of T) 'return this list.
        If _trackedList Is Nothing Then
            Return Nothing
        End If
        'we will compare each item of the two list and apply statuses accordingly
        'Firstly Compare each item of the first list against each item of the second list
        objReturn = New SerializableList(Of T)
        ' Resets every live item to UnChanged so the second loop can tell which items were already
        ' matched as Updated.
        For Each objItem As BaseData In Me
            objItem.enmItemStatus = BaseData.ItemStatusEnm.UnChanged
        Next

        objReturn.CopyRange(_trackedList.GetRange(0, _trackedList.Count))
        Dim lstProceced As New SerializableList(Of T)
        For i As Integer = 0 To objReturn.Count - 1
            ' Every snapshot item starts out as Deleted and keeps that status unless a live item
            ' with the same business key is found.
            objReturn.Item(i).enmItemStatus = BaseData.ItemStatusEnm.Deleted
            For Each objOriginalItem As T In Me ' List
                ' Only the first live item with an equal business key is used for each snapshot
                ' item; blnCompareTwoObjects then decides between UnChanged and Updated.
                If objReturn.Item(i).blnEqualsBPK(objOriginalItem) Then ' If items are equals in BPK
                    If objReturn.Item(i).blnCompareTwoObjects(objOriginalItem) Then
                        objReturn.Item(i).enmItemStatus = BaseData.ItemStatusEnm.UnChanged
                        objOriginalItem.enmItemStatus = BaseData.ItemStatusEnm.UnChanged 'update for propagating to all child 
                    Else
                        ' The live item takes the snapshot's dtmLastUpdateDate before it is cloned
                        ' into the result, so the Updated entry carries the snapshot's date.
                        objOriginalItem.dtmLastUpdateDate = objReturn.Item(i).dtmLastUpdateDate 'set it to the dest list to avoid duplication
                        objReturn(i) = objOriginalItem.objClone
                        objReturn.Item(i).enmItemStatus = BaseData.ItemStatusEnm.Updated
                        objOriginalItem.enmItemStatus = BaseData.ItemStatusEnm.Updated
                    End If
                    GoTo L_NextItem
                End If
            Next

L_NextItem:
        Next
        ' Live items still UnChanged are either unedited matches or new items; only those with no
        ' business-key match in the snapshot become Added and are appended as clones.
        For i As Integer = 0 To MyBase.Count - 1
            Dim objOriginalItem As T = MyBase.Item(i).objClone
            Dim objOrigInList As T = MyBase.Item(i)
            If objOriginalItem.enmItemStatus = BaseData.ItemStatusEnm.UnChanged Then

                objOriginalItem.enmItemStatus = BaseData.ItemStatusEnm.Added
                objOrigInList.enmItemStatus = BaseData.ItemStatusEnm.Added
                For Each objTrackedItem As T In _trackedList
                    If objOriginalItem.blnEqualsBPK(objTrackedItem) Then ' If items are equals in BPK
                        objOriginalItem.enmItemStatus = BaseData.ItemStatusEnm.UnChanged
                        objOrigInList.enmItemStatus = BaseData.ItemStatusEnm.UnChanged
                        GoTo L_NextItemResumeCopy
                    End If
                Next
L_NextItemResumeCopy:
                If objOriginalItem.enmItemStatus = BaseData.ItemStatusEnm.Added Then
                    objReturn.Add(objOriginalItem)
                End If

            End If
        Next
        ' Unless unchanged items were asked for, the result keeps only entries whose status is not
        ' UnChanged.
        If Not iblnGetUnchanged Then
            Dim objTempList As New SerializableList(Of T)
            For Each objItem As T In objReturn
                If objItem.enmItemStatus <> BaseData.ItemStatusEnm.UnChanged Then
                    objTempList.Add(objItem)
                End If
            Next
            objReturn = objTempList
        End If

        ' Passes the result through the string filter so it comes back sorted by enmItemStatus.
        objReturn = objReturn("[enmItemStatus=() Asc]")
        ' The filter linked the result to the list it came from; clearing the link keeps later
        ' edits to the returned list from going back into that list.
        objReturn._lstMyParentList = Nothing
        Return objReturn

    End Function

    Public Sub RollBackChanges()
        If _trackedList Is Nothing Then
            Return
        End If
        ' Clear also removes the items from the parent list when there is one. AddRange then
        ' puts back clones of the snapshot objects, and does not add them to the
        ' parent.
        Me.Clear()
        MyBase.AddRange(_trackedList.objDeepClone())
        ' The snapshot is kept, so lstGetChanges and another RollBackChanges still work against it
        ' afterwards.
        _blnTrackChanges = False
    End Sub
#End Region

    ''' <summary>
    ''' Adds a clone of each item through the overloaded Add, so on a view the clones also go to the
    ''' parent.
    ''' </summary>
    Public Sub CopyRange(ilstRange As IEnumerable(Of T))
        For Each objitem As T In ilstRange
            Me.Add(objitem.objClone)
        Next
    End Sub
    ''' <summary>
    ''' Both branches add each item through the overloaded Add, which already passes the item on to
    ''' the parent when there is one.
    ''' </summary>
    Public Sub AddRangeIncludingParent(ilstRange As SerializableList(Of T))
        If _lstMyParentList Is Nothing Then
            For Each _currentItem As T In ilstRange
                Me.Add(_currentItem)
            Next
        Else
            For Each objItem As T In ilstRange
                Me.Add(objItem)
            Next

        End If

    End Sub

    Public Overridable Function objClone() As SerializableList(Of T)
        Dim objreturn As New SerializableList(Of T)
        ' A shallow copy: the new list has no parent and shares the same item objects as this
        ' list.
        objreturn.AddRange(Me.GetRange(0, Me.Count))
        Return objreturn
    End Function
    ''' <summary>
    ''' Unlike objClone, each item is replaced by its own objClone, so edits to the copy's items do
    ''' not reach this list.
    ''' </summary>
    Public Overridable Function objDeepClone() As SerializableList(Of T)
        Dim objReturn As New SerializableList(Of T)
        Dim lstPointer As New SerializableList(Of T)
        For Each objitem As T In Me.GetRange(0, Me.Count)
            objReturn.Add(objitem.objClone)
        Next
        Return objReturn
    End Function

#Region "Paging"

    ''' <summary>
    ''' Starts at 50, the default page size, until PageSize is set.
    ''' </summary>
    Private _pageSize As Integer = DefaultPageSize

    ''' <summary>
    ''' Nothing stores 0, zero or a negative value stores 50, and a positive value is stored after
    ''' conversion to Integer.
    ''' </summary>
    Public Property PageSize As Long?
        Get
            Return _pageSize
        End Get
        Set(ByVal value As Long?)
            If Not value.HasValue Then
                _pageSize = 0
            ElseIf value <= 0 Then
                _pageSize = SerializableList(Of T).customPagSize
            Else
                _pageSize = CInt(value)
            End If
        End Set
    End Property
    Private Const customPagSize As Integer = 50

    Private ReadOnly _collection As SerializableList(Of T)

    ReadOnly Property PagesCount As Long?
        Get
            ' Rounds up the count divided by the page size; for example 120 items with 50 per page
            ' give 3. A PageSize of 0 makes this division throw.
            Return CInt(Math.Ceiling(CDec(_collection.Count) / CDec(PageSize)))
        End Get
    End Property


    Private Const DefaultPageSize As Integer = 50

    Private _Pagedcollection As SerializableList(Of T)

    ''' <summary>
    ''' Works out the same property list as the parameterless constructor, without a Try, and then
    ''' keeps the source list and page size for GetData.
    ''' </summary>
    Public Sub New(collection As SerializableList(Of T), pageSize__1 As Integer)
        ' Use reflection to get properties info of the T
        Dim arrProperties() As PropertyInfo = GetType(T).GetProperties(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
        Dim ilstFilledProp As New List(Of String)
        'Below is for desktop mode
        If enmMachineType = enmMachineType.DesktopApp Then
            For Each objPropInfo As PropertyInfo In arrProperties

                'Check whether the property is marked with some attribute
                'if not then it is not a DBColumn
                'We want to create a XmlElement through only those properties whether are DBColumns
                Dim arrColumns() As Object = objPropInfo.GetCustomAttributes(GetType(DBColumnAttribute), False)
                If arrColumns IsNot Nothing AndAlso arrColumns.Length <> 0 AndAlso objPropInfo.CanWrite Then
                    ilstFilledProp.Add(objPropInfo.Name)
                End If

            Next
        Else

            '*******************************************************************************************************
            'Below is for Web Mode
            '*******************************************************************************************************
            For Each objPropInfo As PropertyInfo In arrProperties
                If objPropInfo.CanWrite Then
                    ilstFilledProp.Add(objPropInfo.Name)
                End If
            Next

        End If


        Dim objInstance As BaseData = Activator.CreateInstance(GetType(T))
        If Not objInstance.blnIsBaseDataExcluded() Then

            ilstFilledProp.Add("dtmLastUpdateDate")
            If enmMachineType = enmMachineType.DesktopApp Then
                ilstFilledProp.Add("enmItemStatus")
            Else
                ''Part Of web 
                ''*************************************************************************************************
                ilstFilledProp.Add("dtmCreationDate")
                ilstFilledProp.Add("intLastUpdatedBy")
                ilstFilledProp.Add("intCreatedBy")

                ''*************************************************************************************************
            End If

        End If
        _arrFilledProperties = ilstFilledProp.ToArray()

        ' throw if the collection is null
        If Me Is Nothing Then
            Throw New ArgumentNullException("collection")
        End If

        Me.PageSize = pageSize__1
        _collection = collection
    End Sub

    ''' <summary>
    ''' Sets nothing, so _collection and the property list stay Nothing with this overload.
    ''' </summary>
    Public Sub New(collection As SerializableList(Of T))
    End Sub

    ''' <summary>
    ''' Returns up to PageSize items of _collection starting at pageNumber times PageSize; 0 and -1
    ''' both start at 0. For example, 120 items with 50 per page: page 2 gives items 100 to 119, and
    ''' page 3 passes the check but starts at 150, so it gives an empty list.
    ''' </summary>
    Public Function GetData(pageNumber As Integer) As SerializableList(Of T)
        ' A page number above PagesCount returns a new empty list at once.
        If pageNumber > PagesCount Then
            pageNumber = CInt(PagesCount)
            Return New SerializableList(Of T)()
        End If
        Dim lst As New SerializableList(Of T)()
        Try
            Dim pageStart As Integer

            If pageNumber = 0 Then
                pageStart = 0

            ElseIf pageNumber = -1 Then
                pageStart = 0
                pageNumber = 0
            ElseIf pageNumber = 1 Then
                pageStart = CInt((1 * PageSize))

            Else
                pageStart = CInt((pageNumber * PageSize))

            End If
            For i As Integer = pageStart To _collection.Count - 1
                ' Collection stops once PageSize items have been added, so a page holds PageSize
                ' items at most.
                If lst.Count <= ((PageSize - 1)) Then
                    lst.Add(_collection(i))

                Else
                    Exit For
                End If
            Next
            Return lst
        Catch generatedExceptionName As Exception
            pageNumber = CInt(PagesCount)
            Return lst
        End Try
    End Function
    ''' <summary>
    ''' Builds the whole page only to count its items.
    ''' </summary>
    Public Function GetCount(pageNumber As Integer) As Integer
        Return GetData(pageNumber).Count
    End Function

    ''' <summary>
    ''' Builds a temporary paging list over the given collection with the two-argument constructor
    ''' and returns the requested page; the page holds the same item objects as the collection.
    ''' </summary>
    Public Shared Function GetPaging(collection As SerializableList(Of T), pageNumber As Integer, Optional pageSize As Integer = DefaultPageSize) As SerializableList(Of T)
        Dim t1 As New SerializableList(Of T)(collection, pageSize)
        Return t1.GetData(pageNumber)
    End Function
#End Region

    ''' <summary>
    ''' Any conversion from a SerializableList(Of CLocationData) yields Nothing; no items are
    ''' carried over.
    ''' </summary>
    Public Shared Widening Operator CType(v As SerializableList(Of CLocationData)) As SerializableList(Of T)
        Return Nothing
    End Operator

    ''' <summary>
    ''' Orders items by the filter's criteria in order, so a later criterion is used only when all
    ''' earlier ones tie.
    ''' </summary>
    Public Class PropertyComparer
        Inherits Collections.Generic.Comparer(Of T)
        Private _lstPropertyCriteria As List(Of PropertyCriteria)

        Private _lstList As SerializableList(Of T)

        Public Sub New(ilstPropertyCriteria As List(Of PropertyCriteria))
            _lstPropertyCriteria = ilstPropertyCriteria
        End Sub

        ''' <summary>
        ''' For each criterion, when both values are present the CompareTo result is multiplied by
        ''' enmSortDirection, and a tie moves on to the next criterion. When only one value is
        ''' empty, that side is given -1 times enmSortDirection, and two empty values also move on.
        ''' For example, 3 against 5 gives a negative CompareTo, and a negative direction turns it
        ''' positive.
        ''' </summary>
        Public Overrides Function Compare(x As T, y As T) As Integer
            Dim intReturnComp As Integer = 0
            For Each objPropCriteria As PropertyCriteria In _lstPropertyCriteria
                Dim objPropInfo As PropertyInfo = GetType(T).GetProperty(objPropCriteria.strPropertyName)
                Dim objXValue As IComparable = objPropInfo.GetValue(x) 'check for nothing value
                Dim objYValue As IComparable = objPropInfo.GetValue(y)
                ' Emptiness is judged on the strCheckNothing text of each value, while the order
                ' itself comes from CompareTo on the original values.
                Dim strX As String = BaseData.strCheckNothing(objXValue)
                Dim strY As String = BaseData.strCheckNothing(objYValue)
                If strX <> "" AndAlso strY <> "" Then
                    If objXValue.CompareTo(objYValue) = 0 Then Continue For
                    Return (objXValue.CompareTo(objYValue) * objPropCriteria.enmSortDirection)
                ElseIf strX = "" AndAlso strY <> "" Then
                    Return (-1) * objPropCriteria.enmSortDirection
                ElseIf strX <> "" AndAlso strY = "" Then
                    Return (1) * objPropCriteria.enmSortDirection
                End If


            Next
            ' Zero is returned only when every criterion ties.
            Return intReturnComp
        End Function
    End Class
End Class
