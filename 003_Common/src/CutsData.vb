' Holds one cut record as nullable properties, each tagged DBColumn, and supplies the two
' comparison overrides that BaseData declares. arrGetPK names intCutCode as the primary key, but
' blnEqualsBPK matches records by cut name, so the stored key and the matching key differ.
' blnCompareTwoObjects checks a fixed set of business fields as text, apart from the key checks. A
' change to a field it skips does not make two objects count as different.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Public Class CutsData
    Inherits BaseData
    Private _intCutCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _strCutName As String
    Private _strOpr As String
    Private _strError As String
    Private _intCut_Type As Nullable(Of Long)
    Private _strCut_Type_Name As String
    Private _dblCut_Value As Nullable(Of Double)
    Private _intAcc_Code As Nullable(Of Long)
    Private _intParty_Code As Nullable(Of Long)
    ''' <summary>
    ''' Holds the key property's name as a string, so it must stay equal to intCutCode if that
    ''' property is renamed.
    ''' </summary>
    Private _arrGetPK() As String = {"intCutCode"}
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

    <DBColumn> Public Property dblCut_Value() As Nullable(Of Double)
        Get
            Return _dblCut_Value
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblCut_Value = value
        End Set
    End Property

    <DBColumn> Public Property intCut_Type() As Nullable(Of Long)
        Get
            Return _intCut_Type
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCut_Type = value
        End Set
    End Property

    <DBColumn> Public Property strCut_Type_Name() As String
        Get
            Return _strCut_Type_Name
        End Get
        Set(ByVal value As String)
            _strCut_Type_Name = value
        End Set
    End Property

    <DBColumn> Public Property strCutName() As String
        Get
            Return _strCutName
        End Get
        Set(ByVal value As String)
            _strCutName = value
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

    <DBColumn> Public Property intCutCode() As Nullable(Of Long)
        Get
            Return _intCutCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCutCode = value
        End Set
    End Property


    ''' <summary>
    ''' Returns False for Nothing or any other type, since TypeOf is False for both. Otherwise each
    ''' checked field is turned into text with ToString, and an unset Nullable gives an empty
    ''' string. For example, intAcc_Code 5 against Nothing compares "5" with "" and returns False.
    ''' dblCut_Value 2.5 against 2.50 gives "2.5" on both sides and passes. strCut_Type_Name,
    ''' intParty_Code, intCutCode, strOpr and strError are not compared.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is CutsData Then
            Dim objOther As CutsData
            objOther = CType(other, CutsData)
            If Not strCheckNothing(objOther.strCutName).Trim() = strCheckNothing(strCutName) Then

                Return False
            End If
            If Not strCheckNothing(objOther.intAcc_Code.ToString()).Trim() = strCheckNothing(intAcc_Code.ToString()) Then

                Return False
            End If
            If Not strCheckNothing(objOther.intCut_Type.ToString()).Trim() = strCheckNothing(intCut_Type.ToString()) Then

                Return False
            End If
            If Not strCheckNothing(objOther.dblCut_Value.ToString()).Trim() = strCheckNothing(dblCut_Value.ToString()) Then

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
    ''' The business key is strCutName alone, trimmed on both sides, so " Fuel " and "Fuel" match
    ''' even when intCutCode differs. Two rows with one name therefore count as the same cut.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf iobjOther Is CutsData Then
            If Not strCheckNothing(CType(iobjOther, CutsData).strCutName).Trim() = strCheckNothing(strCutName).Trim() Then

                Return False

            End If

            Return True
        End If
        Return False
    End Function

End Class
