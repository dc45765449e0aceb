''' <summary>
''' Links a party, together with its lawyer, party type and side, to a contract or case, along with
''' contact details for the party.
''' </summary>
Public Class PartyData
    Inherits BaseData
    ''' <summary>
    ''' _intPACode is not the key and takes no part in either comparison. Two links that differ only
    ''' in this code match in both tests.
    ''' </summary>
    Private _intPACode As Nullable(Of Long)
    ''' <summary>
    ''' _intCaseCode and _intContractCode are both held and set independently, and neither is used
    ''' by the key, the change test or the duplicate test.
    ''' </summary>
    Private _intCaseCode As Nullable(Of Long)
    Private _intPartyCode As Nullable(Of Long)
    Private _strPartyName As String
    ''' <summary>
    ''' Each code field has a matching name field. Nothing here keeps a name in step with its code,
    ''' and only the codes are compared, so renaming a lawyer under the same code is not seen as a
    ''' change.
    ''' </summary>
    Private _intLawyerCode As Nullable(Of Long)
    Private _strLawyerName As String
    Private _intPartyTypeCode As Nullable(Of Long)
    Private _strPartyTypeName As String
    Private _intPartySide As Nullable(Of Long)
    Private _strPartySideName As String
    ''' <summary>
    ''' _intActive is not compared. Switching a link between active and inactive, with the four
    ''' codes unchanged, still leaves blnCompareTwoObjects returning True.
    ''' </summary>
    Private _intActive As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' Nothing in this class sets _strLastUpdatedBy or _dtmLastUpdatedDate, and neither field is
    ''' read by either comparison.
    ''' </summary>
    Private _dtmLastUpdatedDate As Nullable(Of DateTime)

    Private _strSocial_Party As String
    Private _strSocial_Lawyer As String
    Private _strSrhTel As String
    Private _strAddress As String
    Private _strMainTel As String
    Private _intContractCode As Nullable(Of Long)
    ''' <summary>
    ''' _intMoneyColCode is only stored and exposed through its property. No method in this class
    ''' reads it.
    ''' </summary>
    Private _intMoneyColCode As Nullable(Of Long)

#Region "Public Function"
    <DBColumn>
    Public Property strSrhTel() As String
        Get
            Return Me._strSrhTel
        End Get
        Set(ByVal Value As String)
            Me._strSrhTel = Value
        End Set
    End Property
    <DBColumn>
    Public Property strMainTel() As String
        Get
            Return Me._strMainTel
        End Get
        Set(ByVal Value As String)
            Me._strMainTel = Value
        End Set
    End Property
    <DBColumn>
    Public Property strSocial_Lawyer() As String
        Get
            Return Me._strSocial_Lawyer
        End Get
        Set(ByVal Value As String)
            Me._strSocial_Lawyer = Value
        End Set
    End Property
    <DBColumn>
    Public Property strSocial_Party() As String
        Get
            Return Me._strSocial_Party
        End Get
        Set(ByVal Value As String)
            Me._strSocial_Party = Value
        End Set
    End Property
    <DBColumn>
    Public Property strAddress() As String
        Get
            Return Me._strAddress
        End Get
        Set(ByVal Value As String)
            Me._strAddress = Value
        End Set
    End Property
    <DBColumn>
    Public Property intCaseCode() As Nullable(Of Long)
        Get
            Return Me._intCaseCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intCaseCode = Value
        End Set
    End Property
    <DBColumn>
    Public Property intContractCode() As Nullable(Of Long)
        Get
            Return Me._intContractCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intContractCode = Value
        End Set
    End Property
    <DBColumn>
    Public Property intMoneyColCode() As Nullable(Of Long)
        Get
            Return Me._intMoneyColCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intMoneyColCode = Value
        End Set
    End Property
    <DBColumn>
    Public Property intPartySide() As Nullable(Of Long)
        Get
            Return Me._intPartySide
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intPartySide = Value
        End Set
    End Property
    <DBColumn>
    Public Property strPartySideName() As String
        Get
            Return Me._strPartySideName
        End Get
        Set(ByVal Value As String)
            Me._strPartySideName = Value
        End Set
    End Property
    <DBColumn>
    Public Property intPACode() As Nullable(Of Long)
        Get
            Return Me._intPACode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intPACode = Value
        End Set
    End Property
    <DBColumn>
    Public Property intPartyTypeCode() As Nullable(Of Long)
        Get
            Return Me._intPartyTypeCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intPartyTypeCode = Value
        End Set
    End Property
    <DBColumn>
    Public Property strPartyTypeName() As String
        Get
            Return Me._strPartyTypeName
        End Get
        Set(ByVal Value As String)
            Me._strPartyTypeName = Value
        End Set
    End Property

    <DBColumn>
    Public Property intLawyerCode() As Nullable(Of Long)
        Get
            Return Me._intLawyerCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intLawyerCode = Value
        End Set
    End Property

    <DBColumn>
    Public Property strLawyerName() As String
        Get
            Return Me._strLawyerName
        End Get
        Set(ByVal Value As String)
            Me._strLawyerName = Value
        End Set
    End Property
    ''' <summary>
    ''' intPartyCode is the column named in arrGetPK and the first value checked by both comparison
    ''' methods.
    ''' </summary>
    <DBColumn>
    Public Property intPartyCode() As Nullable(Of Long)
        Get
            Return Me._intPartyCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intPartyCode = Value
        End Set
    End Property


    <DBColumn>
    Public Property strPartyName() As String
        Get
            Return Me._strPartyName
        End Get
        Set(ByVal Value As String)
            Me._strPartyName = Value
        End Set
    End Property
    ''' <summary>
    ''' The key is intPartyCode, not intPACode. The same party listed on two contracts therefore
    ''' carries the same key value.
    ''' </summary>
    Private _arrGetPK() As [String] = {"intPartyCode"}
    ''' <summary>
    ''' Each call returns the same array instance. A caller that writes into it changes the key this
    ''' object reports from then on. The array belongs to the instance, not to the class as a whole.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn>
    Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set(ByVal Value As String)
            Me._strOpr = Value
        End Set
    End Property

    <DBColumn>
    Public Property strError() As String
        Get
            Return Me._strError
        End Get
        Set(ByVal Value As String)
            Me._strError = Value
        End Set
    End Property
    <DBColumn>
    Public Property intActive() As Nullable(Of Long)
        Get
            Return Me._intActive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intActive = Value
        End Set
    End Property
    <DBColumn>
    Public Property strLastUpdatedBy() As String
        Get
            Return Me._strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            Me._strLastUpdatedBy = Value
        End Set
    End Property
    <DBColumn>
    Public Property dtmLastUpdatedDate() As Nullable(Of DateTime)
        Get
            Return Me._dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            Me._dtmLastUpdatedDate = Value
        End Set
    End Property

    ''' <summary>
    ''' The change test compares the party, lawyer, party type and side codes. Names, phones,
    ''' address, contract and active flag are not compared.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        ' A Nothing argument or a record of another type fails the TypeOf test, and the method
        ' returns False without reading any code.
        If TypeOf other Is PartyData Then
            Dim objOther As PartyData = CType(other, PartyData)
            ' Codes are Nullable Long values compared as text. An unset code prints "" and matches
            ' only another unset code, never 0. Only the other record's text is trimmed.
            If strCheckNothing(objOther.intPartyCode.ToString).Trim <> strCheckNothing(Me.intPartyCode.ToString) Then
                Return False
            ElseIf strCheckNothing(objOther.intLawyerCode.ToString).Trim <> strCheckNothing(Me.intLawyerCode.ToString) Then
                Return False
            ElseIf strCheckNothing(objOther.intPartyTypeCode.ToString).Trim <> strCheckNothing(Me.intPartyTypeCode.ToString) Then
                Return False
            ElseIf strCheckNothing(objOther.intPartySide.ToString).Trim <> strCheckNothing(Me.intPartySide.ToString) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The duplicate test uses the same four codes as the change test, in a different order, with
    ''' both sides trimmed. All four must match for a duplicate.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean

        ' A Nothing argument or a non-PartyData record returns False, so it is never counted as a
        ' duplicate.
        If TypeOf iobjOther Is PartyData Then
            Dim objOther As PartyData = CType(iobjOther, PartyData)
            ' The other record's code is handed to strCheckNothing as the Nullable itself, while
            ' this record's code is turned to text with ToString first. Both results are then
            ' trimmed before they are compared.
            If strCheckNothing(objOther.intPartyCode).Trim <> strCheckNothing(Me.intPartyCode.ToString).Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intPartyTypeCode).Trim <> strCheckNothing(Me.intPartyTypeCode.ToString).Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intLawyerCode).Trim <> strCheckNothing(Me.intLawyerCode.ToString).Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intPartySide).Trim <> strCheckNothing(Me.intPartySide.ToString).Trim Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

#End Region

End Class
