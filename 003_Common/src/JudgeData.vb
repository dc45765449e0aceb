''' <summary>
''' Holds one judge's record, codes as nullable Long and names as strings, each behind a
''' DBColumn-marked property, and overrides the two BaseData equality checks. arrGetPK reports
''' intJudgeCode as the key property. blnCompareTwoObjects requires a fixed set of fields to match.
''' blnEqualsBPK instead treats the other object as a partial pattern, in which full name, judge
''' code and the name parts count only when the other object supplies them. Both checks turn every
''' value into text through strCheckNothing and compare the strings, so codes are matched by their
''' text, not numerically.
''' </summary>
Public Class JudgeData
    Inherits BaseData

    Private _intJudgeCode As Nullable(Of Long)
    Private _intJudgeCourt As Nullable(Of Long)
    Private _intJudgeLocation As Nullable(Of Long)
    Private _intNoOfAppearance As Nullable(Of Long)
    Private _strFirstName As String
    ''' <summary>
    ''' Backs the strSecondName property despite the different spelling, so search for this field
    ''' name, not the property name, when tracing where the value is stored.
    ''' </summary>
    Private _strSeconedName As String
    Private _strThirdName As String
    Private _strFamilyName As String
    ''' <summary>
    ''' Stored separately from the four name parts. Nothing in this class builds it from them, so
    ''' setting the parts leaves it unchanged.
    ''' </summary>
    Private _strFullName As String
    Private _intActive As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _intJudgeChief As Nullable(Of Long)
    Private _strLastUpdatedBy As String
    Private _intAppearanceCode As Nullable(Of Long)
    Private _strAppearanceName As String
    Private _intCaseCode As Nullable(Of Long)
    ''' <summary>
    ''' The single entry is spelled like the intJudgeCode property; keep the two in step if that
    ''' property is renamed.
    ''' </summary>
    Private _arrGetPK As String() = {"intJudgeCode"}

    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn>
    Public Property strAppearanceName() As String
        Get
            Return _strAppearanceName
        End Get
        Set(value As String)
            _strAppearanceName = value
        End Set
    End Property

    <DBColumn>
    Public Property intNoOfAppearance() As Nullable(Of Long)
        Get
            Return _intNoOfAppearance
        End Get
        Set(value As Nullable(Of Long))
            _intNoOfAppearance = value
        End Set
    End Property

    <DBColumn>
    Public Property intJudgeLocation() As Nullable(Of Long)
        Get
            Return _intJudgeLocation
        End Get
        Set(value As Nullable(Of Long))
            _intJudgeLocation = value
        End Set
    End Property


    <DBColumn>
    Public Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(value As Nullable(Of Long))
            _intCaseCode = value
        End Set
    End Property

    <DBColumn>
    Public Property intAppearanceCode() As Nullable(Of Long)
        Get
            Return _intAppearanceCode
        End Get
        Set(value As Nullable(Of Long))
            _intAppearanceCode = value
        End Set
    End Property

    <DBColumn>
    Public Property intJudgeChief() As Nullable(Of Long)
        Get
            Return _intJudgeChief
        End Get
        Set(value As Nullable(Of Long))
            _intJudgeChief = value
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
    Public Property intJudgeCourt() As Nullable(Of Long)
        Get
            Return _intJudgeCourt
        End Get
        Set(value As Nullable(Of Long))
            _intJudgeCourt = value
        End Set
    End Property

    <DBColumn>
    Public Property strFirstName() As String
        Get
            Return _strFirstName
        End Get
        Set(value As String)
            _strFirstName = value
        End Set
    End Property

    <DBColumn>
    Public Property strSecondName() As String
        Get
            Return _strSeconedName
        End Get
        Set(value As String)
            _strSeconedName = value
        End Set
    End Property
    <DBColumn>
    Public Property strThirdName() As String
        Get
            Return _strThirdName
        End Get
        Set(value As String)
            _strThirdName = value
        End Set
    End Property
    <DBColumn>
    Public Property strFamilyName() As String
        Get
            Return _strFamilyName
        End Get
        Set(value As String)
            _strFamilyName = value
        End Set
    End Property
    <DBColumn>
    Public Property strFullName() As String
        Get
            Return _strFullName
        End Get
        Set(value As String)
            _strFullName = value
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
    Public Property intJudgeCode() As Nullable(Of Long)
        Get
            Return _intJudgeCode
        End Get
        Set(value As Nullable(Of Long))
            _intJudgeCode = value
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

    ''' <summary>
    ''' Returns True only when other is a JudgeData whose judge code, court, four name parts and
    ''' active flag all match this object's, and the first mismatch returns False at once. The full
    ''' name, location, chief, appearance count, appearance and case fields take no part, so objects
    ''' that differ only there compare equal.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        ' TypeOf is False for Nothing as well as for other BaseData subclasses, so both cases end
        ' in the final Return False.
        If TypeOf other Is JudgeData = True Then
            Dim objOther As JudgeData = CType(other, JudgeData)
            ' VB reads A = B = False left to right as (A = B) = False, so each branch fires on a
            ' mismatch. Only the other object's text is trimmed after strCheckNothing, so spaces
            ' that strCheckNothing leaves on this object's side still count.
            If strCheckNothing(objOther.intJudgeCode.ToString()).Trim() = strCheckNothing(Me.intJudgeCode.ToString()) = False Then
                Return False
            ElseIf strCheckNothing(objOther.intJudgeCourt.ToString()).Trim() = strCheckNothing(Me.intJudgeCourt.ToString()) = False Then
                Return False
            ElseIf strCheckNothing(objOther.strFirstName).Trim() = strCheckNothing(Me.strFirstName) = False Then
                Return False
            ElseIf strCheckNothing(objOther.strSecondName).Trim() = strCheckNothing(Me.strSecondName) = False Then
                Return False
            ElseIf strCheckNothing(objOther.strThirdName).Trim() = strCheckNothing(Me.strThirdName) = False Then
                Return False
            ElseIf strCheckNothing(objOther.strFamilyName).Trim() = strCheckNothing(Me.strFamilyName) = False Then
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
    ''' Returns True when every criterion the other object supplies matches this object. Full name,
    ''' judge code and the name-part group are optional criteria, while court and active flag are
    ''' always checked. Example: a probe with intJudgeCourt 3 and intActive 1 and nothing else set
    ''' skips every optional check. It then matches every judge with court 3 and active 1, whatever
    ''' their code or names.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is JudgeData = True Then
            Dim otherJudge As JudgeData = CType(iobjOther, JudgeData)

            ' Skipped when the other object's full name is Nothing, so a probe without one accepts
            ' any full name here.
            If otherJudge.strFullName IsNot Nothing Then
                If strCheckNothing(otherJudge.strFullName).Trim() = strCheckNothing(Me.strFullName) = False Then
                    Return False
                End If

            End If

            ' Skipped when the other code has no value, so a probe can match by court and names
            ' without knowing the code.
            If (otherJudge.intJudgeCode.HasValue = True) Then
                If strCheckNothing(otherJudge.intJudgeCode.ToString()).Trim() = strCheckNothing(Me.intJudgeCode.ToString()) = False Then

                    Return False
                End If
            End If

            ' Compared unconditionally, so a probe without a court matches only a record whose
            ' court gives the same text.
            If strCheckNothing(otherJudge.intJudgeCourt.ToString()).Trim() = strCheckNothing(Me.intJudgeCourt.ToString()) = False Then

                Return False
            Else
                ' The first name gates the whole name group. Once it is set, the second, third and
                ' family names must match as well, even where the other object leaves them
                ' Nothing.
                If otherJudge.strFirstName IsNot Nothing Then
                    If strCheckNothing(otherJudge.strFirstName).Trim() = strCheckNothing(Me.strFirstName) = False Then
                        Return False
                    ElseIf strCheckNothing(otherJudge.strSecondName).Trim() = strCheckNothing(Me.strSecondName) = False Then
                        Return False
                    ElseIf strCheckNothing(otherJudge.strThirdName).Trim() = strCheckNothing(Me.strThirdName) = False Then
                        Return False
                    ElseIf strCheckNothing(otherJudge.strFamilyName).Trim() = strCheckNothing(Me.strFamilyName) = False Then
                        Return False
                    End If
                End If

                ' Reached only after the court check and any name checks pass, so the active flag
                ' decides the final result.
                If strCheckNothing(otherJudge.intActive.ToString()).Trim() = strCheckNothing(Me.intActive.ToString()) = False Then

                    Return False
                Else
                    Return True
                End If
            End If
        Else
            Return False
        End If
    End Function

End Class
