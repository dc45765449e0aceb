''' <summary>
''' Holds one lookup entry: a nullable numeric id, display text, an operator string, three nullable
''' numeric parameters, a numeric value, three untyped extra values and user fields. The primary-key
''' column list is the single name "intLookupId". It is filled in the constructor and handed out
''' through arrGetPK. Only the id and the three parameter properties carry the DBColumn attribute.
''' strExtendibleLookupText combines id and text for display. blnEqualsBPK treats two entries as
''' equal by their trimmed text alone.
''' </summary>
Public Class LookupData
    Inherits BaseData
    Private _intLookupId As Nullable(Of Long)
    Private _strLookupText As String
    Private _objLookupExtraValue As Object
    Private _strOpr As String

    Private _intFirstParam As Nullable(Of Long)
    Private _intSecondParam As Nullable(Of Long)
    Private _intThirdParam As Nullable(Of Long)
    Private _dblValue As Nullable(Of Double)

    Private _objLookupExtraValue_2 As Object
    Private _objLookupExtraValue_3 As Object

    Private _strUserName As Object
    Private _intUserCode As Object

    ''' <summary>
    ''' A one-element array, so it holds exactly one key name; the constructor fills its only slot.
    ''' </summary>
    Private _arrGetPK(0) As String

    Public Sub New()
        ' arrGetPK returns this same array instance, so a caller that writes into it changes the
        ' key list of this object.
        _arrGetPK(0) = "intLookupId"
    End Sub

    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    Public Property intUserCode() As Object
        Get
            Return _intUserCode
        End Get
        Set(ByVal value As Object)
            _intUserCode = value
        End Set
    End Property

    Public Property strUserName() As Object
        Get
            Return _strUserName
        End Get
        Set(ByVal value As Object)
            _strUserName = value
        End Set
    End Property
    Public Property dblValue() As Nullable(Of Double)
        Get
            Return _dblValue
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblValue = value
        End Set
    End Property


    ''' <summary>
    ''' intLookupId and the three parameter properties carry DBColumn; text, operator, value, extra
    ''' values and user fields do not.
    ''' </summary>
    <DBColumn()>
    Public Property intLookupId() As Nullable(Of Long)
        Get
            Return _intLookupId
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intLookupId = value
        End Set
    End Property
    <DBColumn()>
    Public Property intFirstParam() As Nullable(Of Long)
        Get
            Return _intFirstParam
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intFirstParam = value
        End Set
    End Property
    <DBColumn()>
    Public Property intThirdParam() As Nullable(Of Long)
        Get
            Return _intThirdParam
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intThirdParam = value
        End Set
    End Property
    <DBColumn()>
    Public Property intSecondParam() As Nullable(Of Long)
        Get
            Return _intSecondParam
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intSecondParam = value
        End Set
    End Property
    Public Property strLookupText() As String
        Get
            Return _strLookupText
        End Get
        Set(ByVal value As String)
            _strLookupText = value
        End Set
    End Property
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property
    Public Property objLookupExtraValue() As Object
        Get
            Return _objLookupExtraValue
        End Get
        Set(ByVal value As Object)
            _objLookupExtraValue = value
        End Set
    End Property

    Public Property objLookupExtraValue_2() As Object
        Get
            Return _objLookupExtraValue_2
        End Get
        Set(ByVal value As Object)
            _objLookupExtraValue_2 = value
        End Set
    End Property

    Public Property objLookupExtraValue_3() As Object
        Get
            Return _objLookupExtraValue_3
        End Get
        Set(ByVal value As Object)
            _objLookupExtraValue_3 = value
        End Set
    End Property

    Public ReadOnly Property strExtendibleLookupText() As String
        Get
            ' Reading Value throws InvalidOperationException when intLookupId is empty. A null
            ' strLookupText joins as an empty string: id 7 with text "Red" gives "7 - Red", and id
            ' 7 with no text gives "7 - ".
            Return intLookupId.Value & " - " & strLookupText
        End Get
    End Property

    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is LookupData Then
            Dim objOther As LookupData = CType(iobjOther, LookupData)
            ' Only the text is compared, so entries with different ids but the same text count as
            ' equal. Surrounding spaces are ignored: "Red " and "Red" match.
            If strCheckNothing(objOther.strLookupText).Trim <> strCheckNothing(strLookupText).Trim Then
                Return False
            Else
                Return True
            End If
        Else
            ' Reached for Nothing and for any BaseData that is not a LookupData.
            Return False
        End If
    End Function

    Public Overrides Function blnCompareTwoObjects(iobjOther As BaseData) As Boolean
        Return False
    End Function
End Class
