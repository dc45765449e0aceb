' Holds one incentive record in the same shape as the cut data: nullable DBColumn properties for
' name, type, value, account, party and active flag. It also supplies BaseData's comparison
' overrides. arrGetPK names intIncentiveCode as the stored key, but blnEqualsBPK matches by
' incentive name, so two rows with one name are treated as the same incentive.
' blnCompareTwoObjects then decides whether a matched pair differs in its business fields.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Public Class EMP_Incen_Cuts_Data
    Inherits BaseData
    Private _intIncentiveCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _strIncentiveName As String
    Private _strOpr As String
    Private _strError As String
    Private _intIncentive_Type As Nullable(Of Long)
    ''' <summary>
    ''' Tagged DBColumn like the other fields but left out of both comparisons, so a change to this
    ''' value alone never makes two objects differ.
    ''' </summary>
    Private _strIncentive_Type_Name As String
    Private _dblIncentive_Value As Nullable(Of Double)
    Private _intAcc_Code As Nullable(Of Long)
    Private _intParty_Code As Nullable(Of Long)
    ''' <summary>
    ''' Holds the key property's name as a string, so renaming intIncentiveCode also needs this
    ''' entry changed.
    ''' </summary>
    Private _arrGetPK() As String = {"intIncentiveCode"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn> Public Property intParty_Code() As Nullable(Of Long)
        Get
            Return _intParty_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intParty_Code = value
        End Set
    End Property

    <DBColumn> Public Property intAcc_Code() As Nullable(Of Long)
        Get
            Return _intAcc_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intAcc_Code = value
        End Set
    End Property

    <DBColumn> Public Property dblIncentive_Value() As Nullable(Of Double)
        Get
            Return _dblIncentive_Value
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblIncentive_Value = value
        End Set
    End Property

    <DBColumn> Public Property intIncentive_Type() As Nullable(Of Long)
        Get
            Return _intIncentive_Type
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intIncentive_Type = value
        End Set
    End Property

    <DBColumn> Public Property strIncentive_Type_Name() As String
        Get
            Return _strIncentive_Type_Name
        End Get
        Set(ByVal value As String)
            _strIncentive_Type_Name = value
        End Set
    End Property

    <DBColumn> Public Property strIncentiveName() As String
        Get
            Return _strIncentiveName
        End Get
        Set(ByVal value As String)
            _strIncentiveName = value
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

    <DBColumn> Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal value As String)
            _strError = value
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

    <DBColumn> Public Property intIncentiveCode() As Nullable(Of Long)
        Get
            Return _intIncentiveCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intIncentiveCode = value
        End Set
    End Property


    ''' <summary>
    ''' Returns False for Nothing or another type. Otherwise it compares name, account, type, value
    ''' and active flag in that order and stops at the first mismatch. Numbers are compared through
    ''' ToString, and an unset value gives an empty string. For example, intIncentive_Type 2 against
    ''' Nothing compares "2" with "" and returns False. dblIncentive_Value 10 against 10.0 reads
    ''' "10" on both sides and passes. Party code, type name, incentive code, strOpr and strError
    ''' are not checked.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is EMP_Incen_Cuts_Data Then
            Dim objOther As EMP_Incen_Cuts_Data
            objOther = CType(other, EMP_Incen_Cuts_Data)
            If Not strCheckNothing(objOther.strIncentiveName).Trim() = strCheckNothing(strIncentiveName) Then

                Return False
            End If
            If Not strCheckNothing(objOther.intAcc_Code.ToString()).Trim() = strCheckNothing(intAcc_Code.ToString()) Then

                Return False
            End If
            If Not strCheckNothing(objOther.intIncentive_Type.ToString()).Trim() = strCheckNothing(intIncentive_Type.ToString()) Then

                Return False
            End If
            If Not strCheckNothing(objOther.dblIncentive_Value.ToString()).Trim() = strCheckNothing(dblIncentive_Value.ToString()) Then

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
    ''' The business key is strIncentiveName alone, trimmed on both sides, so " Bonus " equals
    ''' "Bonus" even when intIncentiveCode differs. Code that needs the numeric key must compare
    ''' intIncentiveCode separately.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf iobjOther Is EMP_Incen_Cuts_Data Then
            If Not strCheckNothing(CType(iobjOther, EMP_Incen_Cuts_Data).strIncentiveName).Trim() = strCheckNothing(strIncentiveName).Trim() Then

                Return False

            End If

            Return True
        End If
        Return False
    End Function
End Class
