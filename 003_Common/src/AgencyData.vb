''' <summary>
''' Holds one agency record (a nullable code and active flag, a name and audit fields) behind
''' properties marked DBColumn, and supplies BaseData's three overrides. arrGetPK hands back a fixed
''' one-entry array. blnCompareTwoObjects treats two agencies as matching when both name and active
''' flag agree, and blnEqualsBPK when the trimmed names agree. Both comparisons return False for
''' anything that is not an AgencyData, Nothing included, because TypeOf ... Is is False for
''' Nothing.
''' </summary>
Public Class AgencyData
   Inherits BaseData

    ''' <summary>
    ''' Returns the field itself, not a copy, so changing an element of the result changes what
    ''' later calls on this instance return.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK

        End Get
    End Property
    Dim _arrGetPK() As String = {"intCourtCode"}


    Private _intAgencyCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _strAgencyName As String

    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String

    ''' <summary>
    ''' A plain Date rather than Nullable, so until assigned it holds Date.MinValue instead of no
    ''' value.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date


    <DBColumn()>
    Property strAgencyName() As String
        Get
            Return _strAgencyName
        End Get
        Set(ByVal Value As String)
            _strAgencyName = Value
        End Set
    End Property
    <DBColumn()>
    Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property
    <DBColumn()>
    Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property
    <DBColumn()>
    Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intActive = Value
        End Set
    End Property

    <DBColumn()>
    Property intAgencyCode() As Nullable(Of Long)
        Get
            Return _intAgencyCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intAgencyCode = Value
        End Set
    End Property
    <DBColumn()>
    Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property
    <DBColumn()>
    Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property

   
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is AgencyData Then
            Dim Obj As AgencyData
            Obj = DirectCast(other, AgencyData)
            ' Not binds looser than =, so this reads as Not (a = b). The other object's name is
            ' trimmed before the test, but this object's name is not.
            If Not (strCheckNothing(Obj.strAgencyName).Trim) = strCheckNothing(strAgencyName) Then
                Return False
            Else

                ' Nullable(Of Long).ToString yields an empty string when unset, so two unset flags
                ' reach strCheckNothing as the same input, while a flag of 1 arrives as "1".
                If Not (strCheckNothing(Obj.intActive.ToString).Trim) = strCheckNothing(intActive.ToString) Then
                    Return False
                Else

                    Return True
                End If
            End If
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is AgencyData Then
            Dim objTemp As AgencyData = CType(iobjOther, AgencyData)

            ' Both sides are trimmed, so "Main " and " Main" match, and the active flag plays no
            ' part here.
            If Not (strCheckNothing(objTemp.strAgencyName).Trim = strCheckNothing(strAgencyName).Trim) Then
                Return False
            Else

                Return True
            End If
        Else
            Return False
        End If
    End Function
#Region "Validation"
#End Region

End Class
