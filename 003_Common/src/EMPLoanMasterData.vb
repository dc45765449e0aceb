Imports System.ComponentModel
Imports System.Data.SqlTypes
''' <summary>
''' Loan head for one party. It holds the amount, number of payments, issue and first pay dates,
''' balance, status, pay category and reason. Its instalments are in lstEmpLoanDetail.
''' </summary>
Public Class EMPLoanMasterData
    Inherits BaseData
    ''' <summary>
    ''' Key value for this loan. arrGetPK names its property, and blnEqualsBPK compares it as text
    ''' against the other record's key.
    ''' </summary>
    Private _intTheCode As Nullable(Of Long)
    Private _intIsPosted As Nullable(Of Long)
    Private _strTheReason As String
    Private _strOpr As String
    Private _strError As String
    ''' <summary>
    ''' Pay category code. Its display name is kept separately in _strLoanPayCategory_Name, and
    ''' neither setter updates the other, so a caller that changes one must set both.
    ''' </summary>
    Private _intLoanPayCategory As Nullable(Of Long)
    Private _strLoanPayCategory_Name As String
    ''' <summary>
    ''' Status code, paired with _strStatus_Name in the same way. Setting the code leaves the name
    ''' as it was.
    ''' </summary>
    Private _intStatus_Code As Nullable(Of Long)
    Private _strStatus_Name As String
    ''' <summary>
    ''' Every value field is Nullable, so Nothing means the value has not been set. It is not the
    ''' same as zero.
    ''' </summary>
    Private _intNoofPayments As Nullable(Of Long)
    Private _dblAmount As Nullable(Of Double)
    Private _intParty_Code As Nullable(Of Long)
    Private _IssueDate As Nullable(Of Date)
    Private _StartPayDate As Nullable(Of Date)
    ''' <summary>
    ''' No setter in this class works out the balance from the amount, the number of payments or the
    ''' instalment list. Each value holds only what was last assigned to it.
    ''' </summary>
    Private _dblBalance As Nullable(Of Double)
    ''' <summary>
    ''' Created empty with the loan. No key columns are passed in, unlike the folder file list,
    ''' which names intFileCode.
    ''' </summary>
    Private _lstEmpLoanDetail As New SerializableList(Of EMPLoanDetailData)
    ''' <summary>
    ''' Built once per instance. arrGetPK returns this same array on every call, not a fresh one.
    ''' </summary>
    Private _arrGetPK() As String = {"intTheCode"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    ''' <summary>
    ''' The setter replaces the whole list. Assigning Nothing makes later reads return Nothing
    ''' instead of the empty list created with the loan.
    ''' </summary>
    <DBColumn> Public Property lstEmpLoanDetail() As SerializableList(Of EMPLoanDetailData)
        Get
            Return _lstEmpLoanDetail
        End Get
        Set(ByVal value As SerializableList(Of EMPLoanDetailData))
            _lstEmpLoanDetail = value
        End Set
    End Property
    <DBColumn> Public Property intNoofPayments() As Nullable(Of Long)
        Get
            Return _intNoofPayments
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intNoofPayments = value
        End Set
    End Property
    <DBColumn> Public Property intStatus_Code() As Nullable(Of Long)
        Get
            Return _intStatus_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intStatus_Code = value
        End Set
    End Property

    <DBColumn> Public Property strStatus_Name() As String
        Get
            Return _strStatus_Name
        End Get
        Set(ByVal value As String)
            _strStatus_Name = value
        End Set
    End Property

    <DBColumn> Public Property intParty_Code() As Nullable(Of Long)
        Get
            Return _intParty_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intParty_Code = value
        End Set
    End Property

    ''' <summary>
    ''' Only the property name carries the dtm prefix; its backing field is _IssueDate. The DBColumn
    ''' marker sits on the property, not on the field.
    ''' </summary>
    <DBColumn> Public Property dtmIssueDate() As Nullable(Of Date)

        Get
            Return _IssueDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _IssueDate = value
        End Set
    End Property
    ''' <summary>
    ''' Stored separately from the issue date. No code here checks that the first pay date falls on
    ''' or after the issue date.
    ''' </summary>
    <DBColumn> Public Property dtmStartPayDate() As Nullable(Of Date)

        Get
            Return _StartPayDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _StartPayDate = value
        End Set
    End Property

    <DBColumn> Public Property dblBalance() As Nullable(Of Double)
        Get
            Return _dblBalance
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblBalance = value
        End Set
    End Property
    <DBColumn> Public Property dblAmount() As Nullable(Of Double)
        Get
            Return _dblAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblAmount = value
        End Set
    End Property
    <DBColumn> Public Property intLoanPayCategory() As Nullable(Of Long)
        Get
            Return _intLoanPayCategory
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intLoanPayCategory = value
        End Set
    End Property
    <DBColumn> Public Property strLoanPayCategory_Name() As String
        Get
            Return _strLoanPayCategory_Name
        End Get
        Set(ByVal value As String)
            _strLoanPayCategory_Name = value
        End Set
    End Property

    <DBColumn> Public Property strTheReason() As String
        Get
            Return _strTheReason
        End Get
        Set(ByVal value As String)
            _strTheReason = value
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
    <DBColumn> Public Property intIsPosted() As Nullable(Of Long)
        Get
            Return _intIsPosted
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intIsPosted = value
        End Set
    End Property

    ''' <summary>
    ''' Changing this value changes which records blnEqualsBPK treats as having the same key.
    ''' </summary>
    <DBColumn> Public Property intTheCode() As Nullable(Of Long)
        Get
            Return _intTheCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intTheCode = value
        End Set
    End Property

    ''' <summary>
    ''' No field is compared, and neither is the instalment list. Any other EMPLoanMasterData
    ''' reports no change, even after edits to amount, balance or instalments.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        ' TypeOf gives False for Nothing, so a null argument skips this branch and reaches the
        ' False return.
        If TypeOf other Is EMPLoanMasterData Then
            Dim objOther As EMPLoanMasterData
            ' The TypeOf test above has already passed, so this cast cannot fail.
            objOther = CType(other, EMPLoanMasterData)

            Return True

        End If

        ' Any argument that is not an EMPLoanMasterData ends here and is reported as changed.
        Return False
    End Function

    ''' <summary>
    ''' The same-key test uses intTheCode alone, in line with arrGetPK.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf iobjOther Is EMPLoanMasterData Then
            ' Both keys are turned into trimmed text before the comparison. With 42 on each side,
            ' the test reads "42" = "42" and control moves on to True. With 42 and 43, it returns
            ' False at once.
            If Not strCheckNothing(CType(iobjOther, EMPLoanMasterData).intTheCode).Trim() = strCheckNothing(intTheCode.ToString()).Trim() Then

                Return False

            End If

            Return True
        End If
        ' An argument of another type, or Nothing, never counts as the same key.
        Return False
    End Function
End Class
