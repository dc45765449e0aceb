' Holds one employee salary record keyed by party code. It carries main, social and net values,
' service and salary codes, a social security number, an active flag and a list of ServiceData
' entries. arrGetPK and blnEqualsBPK both key on intPartyCode, so the stored key and the matching
' key agree. blnCompareTwoObjects checks a subset of the single-value fields and never looks into
' the service list, so edits to that list are not detected through it.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Public Class EmpSalaryData
    Inherits BaseData
    Private _intPartyCode As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _dblMain_Value As Nullable(Of Double)
    Private _dblSocial_Value As Nullable(Of Double)
    Private _dblNet_Value As Nullable(Of Double)
    Private _intServiceCode As Nullable(Of Long)
    Private _intSALCode As Nullable(Of Long)
    Private _strSocialSecNo As String
    ''' <summary>
    ''' Created empty with each instance using the parameterless constructor, so the getter returns
    ''' a list until a caller assigns Nothing through the setter.
    ''' </summary>
    Private _lst_EMP_Service As New SerializableList(Of ServiceData)
    Private _intActive As Nullable(Of Long)
    ''' <summary>
    ''' Names intPartyCode as the key property, so this entry must match that property's name.
    ''' </summary>
    Private _arrGetPK() As String = {"intPartyCode"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn> Public Property intSALCode() As Nullable(Of Long)
        Get
            Return _intSALCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intSALCode = value
        End Set
    End Property
    <DBColumn> Public Property intServiceCode() As Nullable(Of Long)
        Get
            Return _intServiceCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intServiceCode = value
        End Set
    End Property
    <DBColumn> Public Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intActive = value
        End Set
    End Property
    ''' <summary>
    ''' Tagged DBColumn although it holds a collection rather than a single value, and both
    ''' comparisons in this class leave it out.
    ''' </summary>
    <DBColumn> Public Property lst_EMP_Service As SerializableList(Of ServiceData)
        Get
            Return _lst_EMP_Service
        End Get
        Set(ByVal Value As SerializableList(Of ServiceData))
            _lst_EMP_Service = Value
        End Set
    End Property
    <DBColumn> Public Property dblNet_Value() As Nullable(Of Double)
        Get
            Return _dblNet_Value
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblNet_Value = value
        End Set
    End Property
    <DBColumn> Public Property dblSocial_Value() As Nullable(Of Double)
        Get
            Return _dblSocial_Value
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblSocial_Value = value
        End Set
    End Property
    <DBColumn> Public Property dblMain_Value() As Nullable(Of Double)
        Get
            Return _dblMain_Value
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblMain_Value = value
        End Set
    End Property

    <DBColumn> Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn> Public Property strSocialSecNo() As String
        Get
            Return _strSocialSecNo
        End Get
        Set(ByVal value As String)
            _strSocialSecNo = value
        End Set
    End Property

    <DBColumn> Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal value As String)
            _strError = value
        End Set
    End Property


    <DBColumn> Public Property intPartyCode() As Nullable(Of Long)
        Get
            Return _intPartyCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPartyCode = value
        End Set
    End Property

    ''' <summary>
    ''' Returns False for Nothing or another type. Otherwise it checks party code, main value,
    ''' social value, service code and active flag as text, and unset Nullables give an empty
    ''' string. For example, dblSocial_Value 150 against Nothing compares "150" with "" and returns
    ''' False. dblNet_Value, intSALCode, strSocialSecNo, strOpr, strError and lst_EMP_Service are
    ''' not compared. A record that differs only in net value or social security number therefore
    ''' counts as unchanged.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is EmpSalaryData Then
            Dim objOther As EmpSalaryData
            objOther = CType(other, EmpSalaryData)

            If Not strCheckNothing(objOther.intPartyCode.ToString()).Trim() = strCheckNothing(intPartyCode.ToString()) Then

                Return False
            End If
            If Not strCheckNothing(objOther.dblMain_Value.ToString()).Trim() = strCheckNothing(dblMain_Value.ToString()) Then

                Return False
            End If
            If Not strCheckNothing(objOther.dblSocial_Value.ToString()).Trim() = strCheckNothing(dblSocial_Value.ToString()) Then

                Return False
            End If
            If Not strCheckNothing(objOther.intServiceCode.ToString()).Trim() = strCheckNothing(intServiceCode.ToString()) Then

                Return False
            End If
            If Not strCheckNothing(objOther.intActive.ToString()).Trim() = strCheckNothing(intActive.ToString()) Then

                Return False
            End If

            Return True

        End If

        Return False
    End Function
    ''' <summary>
    ''' Matches on intPartyCode as trimmed text, so party 7 matches party 7 even when the salary
    ''' values differ. Two salary records for one party count as the same record.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf iobjOther Is EmpSalaryData Then
            If Not strCheckNothing(CType(iobjOther, EmpSalaryData).intPartyCode).Trim() = strCheckNothing(intPartyCode.ToString()).Trim() Then

                Return False

            End If

            Return True
        End If
        Return False
    End Function

End Class
