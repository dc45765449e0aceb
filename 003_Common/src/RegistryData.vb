''' <summary>
''' Holds one registry book with its code, name, active flag, updater and update date behind
''' DBColumn-marked properties. arrGetPK reports intRegistryBookCode as the key property.
''' blnCompareTwoObjects matches on book name and active flag, blnEqualsBPK matches on book name
''' alone, and neither compares the code.
''' </summary>
Public Class RegistryData
    Inherits BaseData

    Private _intRegistryBookCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _strRegistryBookName As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' Plain DateTime, so an unset date reads as DateTime.MinValue.
    ''' </summary>
    Private _dtmLastUpdatedDate As DateTime
    ''' <summary>
    ''' The single entry is spelled like the intRegistryBookCode property; keep the two in step if
    ''' that property is renamed.
    ''' </summary>
    Private _arrGetPK As String() = {"intRegistryBookCode"}

    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn>
    Public Property strRegistryBookName() As String
        Get
            Return _strRegistryBookName
        End Get
        Set(value As String)
            _strRegistryBookName = value
        End Set
    End Property

    <DBColumn>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property

    <DBColumn>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property

    <DBColumn>
    Public Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(value As Nullable(Of Long))
            _intActive = value
        End Set
    End Property

    <DBColumn>
    Public Property intRegistryBookCode() As Nullable(Of Long)
        Get
            Return _intRegistryBookCode
        End Get
        Set(value As Nullable(Of Long))
            _intRegistryBookCode = value
        End Set
    End Property

    <DBColumn>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(value As String)
            _strLastUpdatedBy = value
        End Set
    End Property

    <DBColumn>
    Public Property dtmLastUpdatedDate() As DateTime
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(value As DateTime)
            _dtmLastUpdatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True for a RegistryData whose name and active flag give the same text as this
    ''' object's; the code, updater and date are ignored.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is RegistryData = True Then
            Dim objOther As RegistryData = CType(other, RegistryData)
            ' This reads as (A = B) = False by left-to-right evaluation. Only the other name is
            ' trimmed, so spaces that strCheckNothing leaves on this object's name still count.
            If strCheckNothing(objOther.strRegistryBookName).Trim() = strCheckNothing(Me.strRegistryBookName) = False Then
                Return False
            ElseIf strCheckNothing(objOther.intActive.ToString()).Trim() = strCheckNothing(Me.intActive.ToString()) = False Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The name is the only deciding field, so books with codes 1 and 2 and the same name count as
    ''' equal.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is RegistryData = True Then
            Dim objOther As RegistryData = CType(iobjOther, RegistryData)
            ' Both results are trimmed, so leading or trailing spaces on either side make no
            ' difference.
            If strCheckNothing(objOther.strRegistryBookName).Trim() = strCheckNothing(Me.strRegistryBookName).Trim() = False Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
