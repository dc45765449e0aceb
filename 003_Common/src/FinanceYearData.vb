''' <summary>
''' Holds one finance-year record as a BaseData object: a code, name, value, start and end dates,
''' intActive, month-closing fields and bookkeeping strings, each behind a plain property. arrGetPK
''' names intFINCode as the key property. blnEqualsBPK matches two records on intFINCode and
''' strFINName. blnCompareTwoObjects matches them on name, both dates, dblFINValue and intActive.
''' Both comparisons turn each field into text and pass it through strCheckNothing, so equality is
''' textual rather than numeric or by date value.
''' </summary>
Public Class FinanceYearData
	Inherits BaseData
    Public Sub New()
        MyBase.New()
	End Sub
    ''' <summary>
    ''' Nullable, so a record can carry no code at all. Nullable ToString then yields empty text,
    ''' and that empty text is what the comparisons receive.
    ''' </summary>
    Private _intFINCode As Nullable(Of Int64)
    Private _intActive As Nullable(Of Int64)
    Private _strFINName As String
    Private _dblFINValue As Nullable(Of Double)

    ''' <summary>
    ''' Plain Date rather than nullable, so an unset start or end date stays at Date.MinValue
    ''' instead of having no value.
    ''' </summary>
    Private _dtmStartDate As Date
    Private _dtmEndDate As Date
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As Date
    ''' <summary>
    ''' Dim at class level makes this array Private. arrGetPK returns this same array instance, so
    ''' changing an element through that property changes the key list for this object.
    ''' </summary>
    Dim _arrGetPK() As String = {"intFINCode"}


    ''' <summary>
    ''' Starts False explicitly. The two month-closed bounds below stay without a value until set,
    ''' and none of the three is read by either comparison.
    ''' </summary>
    Private _blnIsMonthClosed As Boolean = False
    <DBColumn()> Public Property blnIsMonthClosed() As Boolean
        Get
            Return _blnIsMonthClosed
        End Get
        Set(ByVal value As Boolean)
            _blnIsMonthClosed = value
        End Set
    End Property
    Private _intMonthClosedStart As Nullable(Of Int64)
    <DBColumn()> Public Property intMonthClosedStart() As Nullable(Of Int64)
        Get
            Return _intMonthClosedStart
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intMonthClosedStart = value
        End Set
    End Property
    Private _intMonthClosedEnd As Nullable(Of Int64)
    <DBColumn()> Public Property intMonthClosedEnd() As Nullable(Of Int64)
        Get
            Return _intMonthClosedEnd
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intMonthClosedEnd = value
        End Set
    End Property

    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    ''' <summary>
    ''' Unlike the neighbouring properties, this one has no DBColumn attribute, yet
    ''' blnCompareTwoObjects still compares it.
    ''' </summary>
    Public Property dblFINValue() As Nullable(Of Double)
        Get
            Return _dblFINValue
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblFINValue = value
        End Set
    End Property
    <DBColumn()> Public Property strFINName() As String
        Get
            Return _strFINName
        End Get
        Set(ByVal value As String)
            _strFINName = value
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

    <DBColumn()> Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal value As Date)
            _dtmLastUpdatedDate = value
        End Set
    End Property
    <DBColumn()> Public Property dtmStartDate() As Date
        Get
            Return _dtmStartDate
        End Get
        Set(ByVal value As Date)
            _dtmStartDate = value
        End Set
    End Property
    <DBColumn()> Public Property dtmEndDate() As Date
        Get
            Return _dtmEndDate
        End Get
        Set(ByVal value As Date)
            _dtmEndDate = value
        End Set
    End Property


    <DBColumn()> Public Property intActive() As Nullable(Of Int64)
        Get
            Return _intActive
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intActive = value
        End Set
    End Property
    <DBColumn()> Public Property intFINCode() As Nullable(Of Int64)
        Get
            Return _intFINCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intFINCode = value
        End Set
    End Property

    ''' <summary>
    ''' Content check that returns False at the first mismatch and True only when name, both dates,
    ''' dblFINValue and intActive all agree as text. intFINCode is left out, so two records with
    ''' different codes but the same content match. An argument of another type, or Nothing, gives
    ''' False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is FinanceYearData Then
            Dim objAnotherInstance As FinanceYearData = CType(other, FinanceYearData)
            If Not strCheckNothing(objAnotherInstance.strFINName).Trim() = strCheckNothing(Me.strFINName) Then
                Return False
            End If

            ' Dates are compared through Date.ToString, which uses the current culture's general
            ' format including the time, so the same day at 09:00 and at 10:00 does not match.
            If Not strCheckNothing(objAnotherInstance.dtmStartDate.ToString).Trim() = strCheckNothing(Me.dtmStartDate.ToString()) Then
                Return False
            End If
            If Not strCheckNothing(objAnotherInstance.dtmEndDate.ToString).Trim() = strCheckNothing(Me.dtmEndDate.ToString()) Then
                Return False
            End If
            ' Nullable ToString gives empty text when no value is held, so a value-less
            ' dblFINValue reaches strCheckNothing as empty text rather than as Nothing.
            If Not strCheckNothing(objAnotherInstance.dblFINValue.ToString).Trim() = strCheckNothing(Me.dblFINValue.ToString()) Then
                Return False
            End If

            If Not strCheckNothing(objAnotherInstance.intActive.ToString).Trim() = strCheckNothing(Me.intActive.ToString()) Then
                Return False
            End If


            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Key match that returns True only when both intFINCode and strFINName agree after trimming. A
    ''' record whose name has changed no longer matches, even under the same code. An argument of
    ''' another type, or Nothing, gives False.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is FinanceYearData Then
            Dim obj As FinanceYearData = CType(iobjOther, FinanceYearData)
            If Not strCheckNothing(obj.intFINCode).Trim() = strCheckNothing(Me.intFINCode.ToString()).Trim() Then
                Return False
            End If
            If Not strCheckNothing(obj.strFINName).Trim() = strCheckNothing(Me.strFINName).Trim() Then
                Return False
            End If

            Return True
        End If
        Return False
    End Function
End Class
