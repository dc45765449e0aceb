' BaseData is the abstract base for data records. It keeps an item status, writes and reads its
' public properties as XML through IXmlSerializable and reflection, and can clone itself and
' detect changes against a snapshot. Each property is written as one element that carries its
' value in a "v" attribute. TrackChanges stores a clone, and from then on the enmItemStatus getter
' compares that clone with the live object through blnCompareTwoObjects. SetReturnOnlySignature
' limits the non-client XML output to the key and extra properties. ReadXml records which
' properties arrived, and ApplySignatures later copies exactly those onto another object.
' CaseFileData is a concrete record that overrides the comparison and key rules.
Imports System.Globalization
Imports System.Reflection
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization

''' <summary>
''' base data object 
''' </summary>
Public MustInherit Class BaseData
    Inherits NotifyPropertyChanged
    Implements IXmlSerializable

#Region "BaseData Variables"

    ''' <summary>
    ''' Several names share one numeric value, so Modified, Update and Updated all compare equal and
    ''' are written as the byte 1; ReadXml casts the byte back to the first-declared name.
    ''' </summary>
    Enum ItemStatusEnm As Byte

        Deleted = 0
        Updated = 1
        Added = 2
        UnChanged = 3
        ' The names the callers use for the same states.
        AddNew = Added
        NewItem = Added
        New_ = Added
        Update = Updated
        UpdatedItem = Updated
        Modified = Updated
        DeleteItem = Deleted

    End Enum

    Enum CalenderSelectedEnum As Byte

        None = 0
        Cases = 1
        Hear = 2
        Work = 3
        Org = 4
        Invoice = 5
        Bills = 6
        Party = 7

    End Enum
    Enum EnumOperator As Byte
        CurrentRow
    End Enum

    ''' <summary>
    ''' EnmCalenderSelectedEnum
    ''' </summary>
    Public Property enmCalenderSelectedEnum() As CalenderSelectedEnum

    ''' <summary>
    ''' BaseData Value for States The objects(Inserted, Updated, Deleted,...)
    ''' </summary>
    Private _enmItemStatus As ItemStatusEnm

    ''' <summary>
    ''' This Variable refer to its self, It is used to track object changes 
    ''' </summary>
    Private _objData As BaseData
    '''<summary>
    ''' BaseData Value for Deleted object or updates 
    '''</summary>
    Private _blnTrackChanges As Boolean
    '''<summary>
    ''' objects that implememnt the class use it to add the PK for busniess class
    '''</summary>
    Private _arrGetPK As String()

    '''<summary>
    ''' List That contain the Signatures of a class(triangulating)
    '''</summary>
    Private _lstGetSortedSignature As List(Of String)
    ''' <summary>
    ''' intCreatedBy is filled from the login list in the constructor; the other audit values stay
    ''' Nothing until set or read from XML.
    ''' </summary>
    Private _intCreatedBy, _intLastUpdatedBy As Long?

    Private _dtmCreationDate, _dtmLastUpdateDate As DateTime?
    Private _strLastUpdatedBy, _strCreatedBy As String
    Private _dtmFTcaseLastUpdateDate As DateTime?

    Private _loginLUserID As Long?
    Private _UserPermision As Long?
    Private _intSelectedRow As Boolean = False
    
#End Region

    ''' <summary>
    ''' Every instance, including those made by objClone and by XML deserialization, starts
    ''' untracked with status UnChanged. The creator code comes from the first login entry only when
    ''' that list exists and is non-empty.
    ''' </summary>
    Public Sub New()
        _blnTrackChanges = False
        _enmItemStatus = ItemStatusEnm.UnChanged
        If GlobalCls.lstLoginInfo IsNot Nothing AndAlso GlobalCls.lstLoginInfo.Count > 0 Then
            intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        End If
    End Sub

#Region "Properities"

    ''' <summary>
    ''' enmItemStatus Property  use it to retrun the object status
    ''' </summary>
    ''' <returns>Item Status Enumeration</returns>
    Property enmItemStatus As ItemStatusEnm
        Get
            ' While tracking, the stored status is ignored and the result is derived by comparing
            ' the snapshot with the current object. For example, after TrackChanges, editing
            ' strFileName on a CaseFileData yields Updated, and restoring it yields UnChanged
            ' again; Added or Deleted can't be reported this way.
            If _blnTrackChanges Then
                If _objData.blnCompareTwoObjects(Me) Then
                    Return ItemStatusEnm.UnChanged
                Else
                    Return ItemStatusEnm.Updated
                End If
            Else
                Return _enmItemStatus
            End If

        End Get
        Set(ByVal value As ItemStatusEnm)
            ' The setter always stores the value, but a tracked object never returns it, because
            ' in this class only the constructor sets the tracking flag to False.
            _enmItemStatus = value
        End Set
    End Property

    ''' <summary>
    ''' return an array of string that refere to the PK for butiness class 
    ''' </summary>
    ''' <returns>[strr[]</returns>
    Public Overridable ReadOnly Property arrGetPK() As String()
        Get
            ' The backing field is never assigned in this class, so it is Nothing unless a derived
            ' class overrides this property.
            Return _arrGetPK
        End Get
    End Property

    ''' <summary>
    ''' sort the signuature of a bussiness class 
    ''' </summary>
    ''' <returns>list of string</returns>
    Public Overridable ReadOnly Property lstGetSortedSignature() As List(Of String)
        Get
            ' The list is built once and cached; SetReturnOnlySignature clears the cache so the
            ' next read picks up the new extra names. arrGetPK must not be Nothing here, since the
            ' List constructor rejects a null collection.
            If _lstGetSortedSignature Is Nothing Then
                _lstGetSortedSignature = New List(Of String)(arrGetPK)

                If _arrExtraProps IsNot Nothing AndAlso _arrExtraProps.Length > 0 Then
                    Me._lstGetSortedSignature.AddRange(_arrExtraProps)
                End If

                ' The sort is required because WriteXml looks names up with BinarySearch, which
                ' gives correct answers only on a sorted list. For example, key {"intFileCode"}
                ' plus extra {"strFileName"} becomes ["intFileCode", "strFileName"].
                Me._lstGetSortedSignature.Sort()
            End If
            Return _lstGetSortedSignature
        End Get
    End Property

    Property strLastUpdatedBy As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal value As String)
            _strLastUpdatedBy = value
        End Set
    End Property

    Property guid_Code As Guid

    Property strCreatedBy As String
        Get
            Return _strCreatedBy
        End Get
        Set(ByVal value As String)
            _strCreatedBy = value
        End Set
    End Property

    Property intCreatedBy As Long?
        Get
            Return _intCreatedBy
        End Get
        Set(ByVal value As Long?)
            _intCreatedBy = value
        End Set
    End Property
    Public Property loginLUserID As Long?
        Get
            Return _loginLUserID
        End Get
        Set(ByVal value As Long?)
            _loginLUserID = value
        End Set
    End Property

    Property dtmCreationDate As DateTime?
        Get
            Return _dtmCreationDate
        End Get
        Set(ByVal value As DateTime?)
            _dtmCreationDate = value
        End Set
    End Property

    Property intLastUpdatedBy As Long?
        Get
            Return _intLastUpdatedBy
        End Get
        Set(ByVal value As Long?)
            _intLastUpdatedBy = value
        End Set
    End Property

    Property dtmLastUpdateDate As DateTime?
        Get
            Return _dtmLastUpdateDate
        End Get
        Set(ByVal value As DateTime?)
            _dtmLastUpdateDate = value
        End Set
    End Property
    Property intSelectedRow As Boolean
        Get
            Return _intSelectedRow
        End Get
        Set(ByVal value As Boolean)
            _intSelectedRow = value
        End Set
    End Property

#End Region

#Region "Ixml functoin"

    ''' <summary>
    ''' No schema is supplied, which IXmlSerializable allows; the format is defined only by ReadXml
    ''' and WriteXml.
    ''' </summary>
    Public Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
        Return Nothing
    End Function

    ''' <summary>
    ''' in the reade make imporve for the loading of the data byt using the reade hire and of the property
    ''' </summary>
    ''' <param name="reader"></param>
    Public Sub ReadXml(reader As XmlReader) Implements IXmlSerializable.ReadXml

        ' The wrapper's name marks where the property loop stops; the stop test ignores case.
        Dim strElementName As String = reader.Name
        ' A self-closing element carries no properties. It is consumed, and the filled list
        ' is emptied.
        If reader.IsEmptyElement Then
            _arrFilledProps = New String() {}
            reader.Read()
            Exit Sub
        End If
        ' This moves from the wrapper's start tag to its first child node.
        reader.Read()

        Dim lstFilledProps As New List(Of String)

        Try
            ' Each child node is matched to a property of the runtime type by exact name. Nodes
            ' with no matching property, such as whitespace, are read past without effect.
            While reader.Name.ToLower <> strElementName.ToLower
                Dim objPrp As PropertyInfo = Me.GetType.GetProperty(reader.Name)
                If objPrp IsNot Nothing Then

                    ' A property counts as filled as soon as its element appears, even if it has
                    ' no "v" attribute and so keeps its current value.
                    lstFilledProps.Add(objPrp.Name)

                    ' After the attribute is read, MoveToElement returns the reader to the
                    ' element, so the following Read moves to the next sibling rather than the
                    ' next attribute.
                    If reader.MoveToAttribute("v") Then
                        Dim objValue As Object

                        ' Byte arrays travel as Base64, and an empty attribute turns into Nothing.
                        If objPrp.PropertyType.FullName = GetType(Byte()).FullName Then
                            Dim strBase64 As String
                            If reader.Value = "" Then
                                strBase64 = Nothing
                            Else
                                strBase64 = reader.Value
                            End If
                            If strBase64 Is Nothing Then
                                objPrp.SetValue(Me, Nothing, Nothing)
                            Else
                                objPrp.SetValue(Me, Convert.FromBase64String(strBase64), Nothing)
                            End If
                        Else

                            ' An empty attribute sets Nothing; otherwise the text is parsed to
                            ' match the form WriteXml produced.
                            If reader.Value = "" Then
                                objValue = Nothing
                            ElseIf objPrp.PropertyType.FullName = GetType(ItemStatusEnm).FullName Then
                                ' Status is parsed from its byte number, so "1" becomes Updated.
                                objValue = CType(CByte(reader.Value), ItemStatusEnm)
                            ElseIf Me.objInnerType(objPrp.PropertyType).FullName = GetType(DateTime).FullName Then
                                ' Dates are parsed with the invariant culture, matching the
                                ' invariant format WriteXml uses.
                                objValue = Convert.ToDateTime(reader.Value, DateTimeFormatInfo.InvariantInfo)
                            Else
                                ' Other values are converted to the underlying type of a nullable
                                ' property. For example, "42" for a Long? property is converted to
                                ' Int64 42, which then boxes into the nullable.
                                objValue = Convert.ChangeType(reader.Value, Me.objInnerType(objPrp.PropertyType))
                            End If
                            objPrp.SetValue(Me, objValue, Nothing)
                        End If

                        reader.MoveToElement()
                    End If
                End If
                reader.Read()
            End While
        Finally
            ' The Finally block records the names read so far even when a conversion throws; the
            ' exception still reaches the caller.
            _arrFilledProps = lstFilledProps.ToArray
        End Try

        ' This consumes the wrapper's end tag, leaving the caller's reader just past this object.
        reader.Read()
    End Sub

    ''' <summary>
    ''' writte to the writer all the porperity of the class 
    ''' </summary>
    ''' <param name="writer"></param>
    Public Sub WriteXml(writer As XmlWriter) Implements IXmlSerializable.WriteXml

        ' DeclaredOnly on the runtime type lists only properties declared by the most derived
        ' class. BaseData's own properties, such as dtmLastUpdateDate, are therefore absent here
        ' and are written separately below. For CaseFileData the list is its ten DBColumn
        ' properties plus strFileLocalPath.
        Dim aryProps = Me.GetType.GetProperties(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.DeclaredOnly)

        ' On a client, unless SetSerializeEverything(True) was called, only writable DBColumn
        ' properties are sent, so strFileLocalPath is left out.
        If UtilCls.enmMachineType = UtilCls.MachineTypeEnm.Client AndAlso _blnSerializeEverything = False Then

            For Each objProp In aryProps
                If objProp.GetCustomAttributes(GetType(DBColumnAttribute), False) Is Nothing Then Continue For
                If objProp.GetCustomAttributes(GetType(DBColumnAttribute), False).Length = 0 Then Continue For
                If Not objProp.CanWrite Then Continue For
                ' Values that are Nothing or whose text is empty are skipped. A reader then leaves
                ' those properties at their defaults instead of setting them explicitly.
                If objProp.GetValue(Me, Nothing) Is Nothing Then Continue For
                If objProp.GetValue(Me, Nothing).ToString() = "" Then Continue For

                writer.WriteStartElement(objProp.Name, "http://tempuri.org/")
                If objProp.PropertyType.FullName = GetType(Byte()).FullName Then
                    writer.WriteAttributeString("v", Convert.ToBase64String(CType(objProp.GetValue(Me, Nothing), Byte())))
                ElseIf objInnerType(objProp.PropertyType).FullName = GetType(DateTime).FullName Then
                    ' Dates are written with the invariant culture so that ReadXml can parse them
                    ' on any machine.
                    writer.WriteAttributeString("v", CType(objProp.GetValue(Me, Nothing), DateTime).ToString(DateTimeFormatInfo.InvariantInfo))
                ElseIf objProp.PropertyType.FullName = GetType(ItemStatusEnm).FullName Then
                    ' Status goes out as its byte number, the form ReadXml expects.
                    writer.WriteAttributeString("v", CByte(objProp.GetValue(Me, Nothing)).ToString())
                Else
                    writer.WriteAttributeString("v", objProp.GetValue(Me, Nothing).ToString())
                End If
                writer.WriteEndElement()
            Next

        Else

            ' On the server, or when serializing everything, any writable declared property is
            ' sent, with or without DBColumn.
            For Each objProp In aryProps

                ' In signature mode only names found in the sorted key-plus-extra list are
                ' written; a negative BinarySearch result means the name is absent, and names must
                ' match exactly.
                If _blnReturnOnlySignature AndAlso Me.lstGetSortedSignature.BinarySearch(objProp.Name) < 0 Then Continue For

                If Not objProp.CanWrite Then Continue For
                If objProp.GetValue(Me, Nothing) Is Nothing Then Continue For
                If objProp.GetValue(Me, Nothing).ToString() = "" Then Continue For

                writer.WriteStartElement(objProp.Name, "http://tempuri.org/")
                If objProp.PropertyType.FullName = GetType(Byte()).FullName Then
                    writer.WriteAttributeString("v", Convert.ToBase64String(CType(objProp.GetValue(Me, Nothing), Byte())))
                ElseIf objInnerType(objProp.PropertyType).FullName = GetType(DateTime).FullName Then
                    writer.WriteAttributeString("v", CType(objProp.GetValue(Me, Nothing), DateTime).ToString(DateTimeFormatInfo.InvariantInfo))
                ElseIf objProp.PropertyType.FullName = GetType(ItemStatusEnm).FullName Then
                    writer.WriteAttributeString("v", CByte(objProp.GetValue(Me, Nothing)).ToString())
                Else
                    writer.WriteAttributeString("v", objProp.GetValue(Me, Nothing).ToString())
                End If
                writer.WriteEndElement()
            Next

        End If

        ' Base audit values are appended after the derived properties unless the type opts out
        ' through blnIsBaseDataExcluded.
        If Not blnIsBaseDataExcluded() Then

            If dtmLastUpdateDate.HasValue Then
                writer.WriteStartElement("dtmLastUpdateDate", "http://tempuri.org/")
                writer.WriteAttributeString("v", dtmLastUpdateDate.Value.ToString(DateTimeFormatInfo.InvariantInfo))
                writer.WriteEndElement()
            End If

            ' Only clients send the status, and it goes through the getter, so a tracked object
            ' sends Updated or UnChanged as computed by the comparison.
            If UtilCls.enmMachineType = UtilCls.MachineTypeEnm.Client AndAlso _blnSerializeEverything = False Then
                writer.WriteStartElement("enmItemStatus", "http://tempuri.org/")
                writer.WriteAttributeString("v", CByte(enmItemStatus).ToString())
                writer.WriteEndElement()
            End If

            ' Creator, creation date and last updater are written only from the server or in
            ' serialize-everything mode. strCreatedBy, strLastUpdatedBy, loginLUserID and
            ' guid_Code are never written by this method.
            If UtilCls.enmMachineType = UtilCls.MachineTypeEnm.Server OrElse _blnSerializeEverything Then
                If dtmCreationDate.HasValue Then
                    writer.WriteStartElement("dtmCreationDate", "http://tempuri.org/")
                    writer.WriteAttributeString("v", dtmCreationDate.Value.ToString(DateTimeFormatInfo.InvariantInfo))
                    writer.WriteEndElement()
                End If

                If intLastUpdatedBy.HasValue Then
                    writer.WriteStartElement("intLastUpdatedBy", "http://tempuri.org/")
                    writer.WriteAttributeString("v", intLastUpdatedBy.ToString)
                    writer.WriteEndElement()
                End If

                If intCreatedBy.HasValue Then
                    writer.WriteStartElement("intCreatedBy", "http://tempuri.org/")
                    writer.WriteAttributeString("v", intCreatedBy.ToString)
                    writer.WriteEndElement()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' A Nullable(Of T) has a FullName of the form Nullable`1[[T-name, assembly, ...]]. The text
    ''' between "[[" and the first comma is the plain type name, for example System.Int64. Any other
    ''' type is returned unchanged. Type.GetType with a name that has no assembly part only resolves
    ''' core-library or calling-assembly types, which covers Int64 and DateTime.
    ''' </summary>
    Private Function objInnerType(iobjtype As System.Type) As System.Type

        If Not iobjtype.FullName.ToLower.Contains("nullable") Then
            Return iobjtype
        End If

        Dim intFromIndex As Integer = iobjtype.FullName.IndexOf("[[") + 2
        Dim intToIndex As Integer = iobjtype.FullName.IndexOf(",", intFromIndex)

        Return Type.GetType(iobjtype.FullName.Substring(intFromIndex, intToIndex - intFromIndex))
    End Function

#End Region

    ''' <summary>
    ''' Setting this flag makes a client write the full property set and the server-only audit
    ''' fields, exactly as the server does.
    ''' </summary>
    Dim _blnSerializeEverything As Boolean = False

    Public Sub SetSerializeEverything(iblnSerializeEverything As Boolean)

        _blnSerializeEverything = iblnSerializeEverything

    End Sub

    ''' <summary>
    ''' return if the object is not saved in the Base_Data Table in DB
    ''' </summary>
    Public Overridable Function blnIsBaseDataExcluded() As Boolean
        ' Derived classes return True to keep the base audit and status elements out of their XML.
        Return False
    End Function

    ''' <summary>
    ''' Compares The BaseData Objects Financially And Returns True
    ''' if They Are equal (Barring ItemStatus, LastUpdateDate)
    ''' </summary>
    ''' <param name="iobjOther"></param>
    Public Overridable Function blnCompareTwoObjects(ByVal iobjOther As BaseData) As Boolean

        ' Only DBColumn properties declared on this object's runtime type are compared, using
        ' their text forms, so Nothing and "" count as equal. For example, intCaseCode 5 against
        ' Nothing compares "5" with "" and returns False. iobjOther must be of a type that has
        ' these properties, or GetValue throws.
        For Each objProp As PropertyInfo In Me.GetType.GetProperties(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If objProp.GetCustomAttributes(GetType(DBColumnAttribute), True).Length > 0 Then
                Dim strPropertyVlue As String = BaseData.strCheckNothing(objProp.GetValue(Me, Nothing))
                Dim strPropertyVlueOT As String = BaseData.strCheckNothing(objProp.GetValue(iobjOther, Nothing))

                If strPropertyVlue <> strPropertyVlueOT Then
                    Return False
                End If
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' Equality means equal business keys, as decided by blnEqualsBPK; any non-BaseData argument is
    ''' unequal.
    ''' </summary>
    Public Overrides Function Equals(ByVal objItem As Object) As Boolean
        If TypeOf objItem Is BaseData Then
            Return Me.blnEqualsBPK(DirectCast(objItem, BaseData))
        Else : Return False
        End If
    End Function

    ''' <summary>
    ''' Mapping Nothing to "" lets the comparisons treat missing and empty values alike.
    ''' </summary>
    Public Shared Function strCheckNothing(ByVal objProperty As Object) As String

        If objProperty Is Nothing Then Return ""
        Return objProperty.ToString

    End Function

    ''' <summary>
    ''' clone the object wich is implmented from the base object 
    ''' </summary>
    ''' <returns>base data object</returns>
    Public Overridable Function objClone() As BaseData

        Dim aryProps = Me.GetType.GetProperties(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.DeclaredOnly)


        ' The runtime type needs a public parameterless constructor for Activator.CreateInstance
        ' to succeed.
        Dim objNewObject As BaseData = CType(Activator.CreateInstance(Me.GetType), BaseData)

        objNewObject.intCreatedBy = Me.intCreatedBy
        objNewObject.dtmCreationDate = Me.dtmCreationDate
        objNewObject.intLastUpdatedBy = Me.intLastUpdatedBy
        objNewObject.dtmLastUpdateDate = Me.dtmLastUpdateDate
        ' Status is read through the getter, so a clone of a tracked object receives the computed
        ' status, while the clone itself starts untracked.
        objNewObject.enmItemStatus = Me.enmItemStatus

        ' The copy is shallow: reference values such as byte arrays are shared between the
        ' original and the clone.
        For Each objProp In aryProps
            If objProp.CanWrite Then
                objProp.SetValue(objNewObject, objProp.GetValue(Me, Nothing), Nothing)
            End If
        Next

        Return objNewObject
    End Function

    ''' <summary>
    ''' Track the changes in the object properities
    ''' throug parsing the orginal object and checking the change with other propery 
    ''' </summary>
    Public Sub TrackChanges()
        ' The snapshot is the baseline for enmItemStatus, so call this after the object is loaded;
        ' calling it again resets the baseline to the current values.
        _objData = Me.objClone
        _blnTrackChanges = True
    End Sub


    ''' <summary>
    ''' returen the formated PK for debuging purpose 
    ''' </summary>
    ''' <returns>string</returns>
    Public Function strFormattedPK() As String

        ' For key {"intFileCode"} with value 7 this returns "PK=(intFileCode: 7 )", and with
        ' Nothing it returns "PK=(intFileCode, )". Every key name must be a public property of the
        ' runtime type.
        Dim strPK As String = "PK=" & "("
        If Me.arrGetPK IsNot Nothing Then

            For Each strItem As String In Me.arrGetPK

                Dim objPrp As PropertyInfo = Me.GetType.GetProperty(strItem)
                If objPrp.GetValue(Me, Nothing) Is Nothing Then
                    strPK &= objPrp.Name & ", "
                Else
                    strPK &= objPrp.Name & ": " & objPrp.GetValue(Me, Nothing).ToString & " "
                End If
            Next
        End If

        Return strPK & ")"

    End Function

#Region "Signature"

    Private _blnReturnOnlySignature As Boolean = False
    Private _arrExtraProps As String()

    ''' <summary>
    ''' Signature mode affects only the server or serialize-everything branch of WriteXml, and
    ''' nothing in this class turns it off once set.
    ''' </summary>
    Public Sub SetReturnOnlySignature(ParamArray iarrExtraProps() As String)
        _blnReturnOnlySignature = True
        _arrExtraProps = iarrExtraProps
        _lstGetSortedSignature = Nothing

    End Sub

    ''' <summary>
    ''' Names of the properties that ReadXml found in the incoming XML; it starts empty so
    ''' ApplySignatures does nothing on an object that was never deserialized.
    ''' </summary>
    Private _arrFilledProps As String() = New String() {}

    ''' <summary>
    ''' Copies onto this object only the properties that objData received in XML. Names are resolved
    ''' on this object's type, so objData must have the same properties. Values that are Nothing are
    ''' skipped, so this cannot clear a field. For example, if the XML carried only intFileCode and
    ''' strFileName, only those two are overwritten.
    ''' </summary>
    Public Sub ApplySignatures(objData As BaseData)

        ' Data Must Contain Signature
        For Each filledProp In objData._arrFilledProps

            Dim objPrp As PropertyInfo = Me.GetType.GetProperty(filledProp)

            If objPrp.GetValue(objData, Nothing) Is Nothing Then
                Continue For
            End If

            If Not objPrp.CanWrite Then
                Continue For
            End If

            objPrp.SetValue(Me, objPrp.GetValue(objData, Nothing), Nothing)

        Next

        ' The last update date is copied whether or not it was in the XML, even when it is
        ' Nothing.
        dtmLastUpdateDate = objData.dtmLastUpdateDate

    End Sub

    ''' <summary>
    ''' Derived classes define key equality here, and Equals relies on it.
    ''' </summary>
    Public MustOverride Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean


#End Region

End Class

''' <summary>
''' CaseFileData marks its stored fields with DBColumn; its change test looks only at name and path,
''' and its key is intFileCode.
''' </summary>
Public Class CaseFileData
    Inherits BaseData

    Private _intCaseCode As Long?
    <DBColumn>
    Property intCaseCode() As Long?
        Get
            Return _intCaseCode
        End Get
        Set(ByVal value As Long?)
            _intCaseCode = value
        End Set
    End Property
    Private _intFileCode As Long?
    <DBColumn>
    Property intFileCode() As Long?
        Get
            Return _intFileCode
        End Get
        Set(ByVal value As Long?)
            _intFileCode = value
        End Set
    End Property
    Private _intFolderCode As Long?
    <DBColumn>
    Property intFolderCode() As Long?

        Get
            Return _intFolderCode
        End Get
        Set(ByVal value As Long?)
            _intFolderCode = value
        End Set
    End Property
    Private _intFileCategory As Long?
    <DBColumn>
    Property intFileCategory() As Long?

        Get
            Return _intFileCategory
        End Get
        Set(ByVal value As Long?)
            _intFileCategory = value
        End Set
    End Property
    Private _strFileName As String
    <DBColumn>
    Property strFileName() As String
        Get
            Return _strFileName
        End Get
        Set(ByVal value As String)
            _strFileName = value
        End Set
    End Property
    Private _strFolderDesc As String
    <DBColumn>
    Property strFolderDesc() As String
        Get
            Return _strFolderDesc
        End Get
        Set(ByVal value As String)
            _strFolderDesc = value
        End Set
    End Property
    Private _strFileDesc As String
    <DBColumn>
    Property strFileDesc() As String

        Get
            Return _strFileDesc
        End Get
        Set(ByVal value As String)
            _strFileDesc = value
        End Set
    End Property
    Private _strFilePath As String
    <DBColumn>
    Property strFilePath() As String

        Get
            Return _strFilePath
        End Get
        Set(ByVal value As String)
            _strFilePath = value
        End Set
    End Property
    Private _strOpr As String
    <DBColumn>
    Property strOpr() As String

        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property
    ''' <summary>
    ''' This is a separate property from the base dtmLastUpdateDate; both can appear in the XML,
    ''' under different element names.
    ''' </summary>
    Private _dtmLastUpdatedDate As DateTime?
    <DBColumn>
    Property dtmLastUpdatedDate() As DateTime?
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal value As DateTime?)
            _dtmLastUpdatedDate = value
        End Set
    End Property

    Private _strFileLocalPath As String

    ''' <summary>
    ''' Without DBColumn, this value is never sent from a client and is skipped by the base
    ''' comparison.
    ''' </summary>
    Public Property strFileLocalPath() As String
        Get
            Return _strFileLocalPath
        End Get
        Set(ByVal value As String)
            _strFileLocalPath = value
        End Set
    End Property
    ''' <summary>
    ''' Because the enmItemStatus getter calls this method on the snapshot, a tracked file whose
    ''' only change is, say, intFolderCode still reports UnChanged. For example, "a.pdf " and
    ''' "a.pdf" compare equal. Any argument of another type counts as changed.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf (other) Is CaseFileData Then
            Dim objCaseFile As CaseFileData = CType(other, CaseFileData)

            ' Only the file name and path decide whether a tracked file counts as changed.
            ' Both sides are trimmed, so trailing spaces do not make them differ.
            If Not strCheckNothing(objCaseFile.strFileName).Trim = strCheckNothing(_strFileName).Trim Then
                Return False
            ElseIf Not strCheckNothing(objCaseFile.strFilePath).Trim = strCheckNothing(_strFilePath).Trim Then
                Return False
            Else
                Return True
            End If

        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Keys are compared as text. A Long? with no value gives "", so two records without a file
    ''' code are equal, and 12 against 12 is also equal. Only the other object's text is trimmed.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is CaseFileData Then
            Dim objOtherObject As CaseFileData = CType(iobjOther, CaseFileData)
            If Not strCheckNothing(objOtherObject.intFileCode.ToString).Trim = strCheckNothing(intFileCode.ToString) Then
                Return False
            Else
                Return True
            End If

        Else
            Return False
        End If
    End Function
End Class
