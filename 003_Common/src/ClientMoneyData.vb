''' <summary>
''' Holds one client-money entry for a case as nullable fields behind plain get/set properties
''' marked DBColumn. Missing values stay Nothing because the setters neither validate nor convert.
''' blnCompareTwoObjects treats two entries as equal when five content properties give the same
''' text, and blnEqualsBPK treats them as the same entry when strCMD matches. Either method returns
''' False when handed Nothing or a different BaseData type.
''' </summary>
Public Class ClientMoneyData
    Inherits BaseData

#Region "MemberVariables"
    Private _intCMDCode As Nullable(Of Long)
	Private _strCMD As String
	Private _strCMDDesc As String
	Private _strOpr As String
	Private _strError As String
    Private _dtmCMDDate As Nullable(Of Date)
    Private _intCaseCode As Nullable(Of Long)
	''' <summary>
	''' The paid flag is stored as a nullable Long. Compared as text it has three states, with no
	''' value giving "" and 0 and 1 giving their digits, and none of these matches another.
	''' </summary>
	Private _blnIsPaid As Nullable(Of Long)
    Private _dblCMDAmount As Nullable(Of Double)
    Private _dblCMDOrginal As Nullable(Of Double)
    Private _intCMDPaidType As Nullable(Of Long)
    Private _strCMDPaidType As String
    Private _dtmCMDReceiveDate As Nullable(Of Date)
    ''' <summary>
    ''' Neither comparison below reads strCaseCodeCustom, dblCMDOrginal, strCMDPaidType,
    ''' dtmCMDReceiveDate or the two codes.
    ''' </summary>
    Private _strCaseCodeCustom As String

#End Region

#Region "Public Properites"
    <DBColumn()> Public Property strCaseCodeCustom() As String
        Get
            Return _strCaseCodeCustom
        End Get
        Set(ByVal value As String)
            _strCaseCodeCustom = value
        End Set

    End Property
    <DBColumn()> Public Property intCMDPaidType() As Nullable(Of Long)
        Get
            Return _intCMDPaidType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCMDPaidType = value
        End Set
    End Property
    <DBColumn()> Public Property strCMDPaidType() As String
        Get
            Return _strCMDPaidType
        End Get
        Set(ByVal value As String)
            _strCMDPaidType = value
        End Set
    End Property
    <DBColumn()> Public Property dblCMDOrginal() As Nullable(Of Double)
        Get
            Return _dblCMDOrginal
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblCMDOrginal = value
        End Set
    End Property

    <DBColumn()> Public Property dblCMDAmount() As Nullable(Of Double)
        Get
            Return _dblCMDAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblCMDAmount = value
        End Set
    End Property
    <DBColumn()> Public Property dtmCMDDate() As Nullable(Of Date)
        Get
            Return _dtmCMDDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmCMDDate = value
        End Set
    End Property
    <DBColumn()> Public Property dtmCMDReceiveDate() As Nullable(Of Date)
        Get
            Return _dtmCMDReceiveDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmCMDReceiveDate = value
        End Set
    End Property
    <DBColumn()> Public Property strCMD() As String
        Get
            Return _strCMD
        End Get
        Set(ByVal value As String)
            _strCMD = value
        End Set
    End Property
    <DBColumn()> Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn()> Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal value As String)
            _strError = value
        End Set
    End Property

    <DBColumn()> Public Property strCMDDesc() As String
        Get
            Return _strCMDDesc
        End Get
        Set(ByVal value As String)
            _strCMDDesc = value
        End Set
    End Property
    <DBColumn()> Public Property blnIsPaid() As Nullable(Of Long)
        Get
            Return _blnIsPaid
        End Get
        Set(ByVal value As Nullable(Of Long))
            _blnIsPaid = value
        End Set
    End Property

    <DBColumn()> Public Property intCMDCode() As Nullable(Of Long)
        Get
            Return _intCMDCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCMDCode = value
        End Set
    End Property

    <DBColumn()> Public Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCaseCode = value
        End Set
    End Property

#End Region


#Region "Methods"


    ''' <summary>
    ''' Walks strCMD, dblCMDAmount, blnIsPaid, intCMDPaidType and dtmCMDDate in that order and stops
    ''' with False at the first field whose text differs. Only when all five agree does it return
    ''' True. Missing values turn into empty strings, so a field missing on both sides matches, but
    ''' a missing value against 0 does not.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean

        ' TypeOf rejects Nothing as well as other types, so both reach the final False without
        ' touching any property.
        If TypeOf other Is ClientMoneyData Then
            Dim objOther As ClientMoneyData
            objOther = CType(other, ClientMoneyData)

            ' Trimming both sides lets "X " and " X" match.
            If Not Common.BaseData.strCheckNothing(objOther.strCMD).Trim() = Common.BaseData.strCheckNothing(Me.strCMD).Trim() Then
                Return False
            End If
            ' The amount text comes from Double formatting in the current culture. For example,
            ' 250 and 250.0 both give "250" and match, but 250 and 250.25 do not.
            If Not Common.BaseData.strCheckNothing(objOther.dblCMDAmount.ToString()).Trim() = Common.BaseData.strCheckNothing(Me.dblCMDAmount.ToString()) Then
                Return False
            End If
            If Not objOther.blnIsPaid.ToString() = Me.blnIsPaid.ToString() Then
                Return False
            End If
            If Not objOther.intCMDPaidType.ToString() = Me.intCMDPaidType.ToString() Then
                Return False
            End If
            ' Date text carries the time of day, so entries on the same day recorded at different
            ' times count as different.
            If Not objOther.dtmCMDDate.ToString() = Me.dtmCMDDate.ToString() Then
                Return False
            End If
            Return True

        End If
        Return False

    End Function

    ''' <summary>
    ''' Identity match uses strCMD alone, trimmed on both sides. Two entries with equal strCMD match
    ''' even if every amount, date and code differs.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is ClientMoneyData Then

            If Not strCheckNothing(CType(iobjOther, ClientMoneyData).strCMD).Trim = strCheckNothing(Me.strCMD).Trim Then
                Return False
            End If

            Return True
        End If

        Return False
    End Function
#End Region
End Class
