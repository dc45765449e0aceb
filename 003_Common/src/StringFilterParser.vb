' Turns a filter string made of bracketed clauses into a list of PropertyCriteria, one per clause,
' in the order the clauses appear. GenerateFilter works in two passes: it first cuts out the text
' between each "[" and the next "]", then reads each piece as a property name, an operator, values
' in parentheses and an optional sort letter. Values go through AddValue into the criteria's
' dictionary, and the sort and operator go into its enum properties.
Imports System.Collections.Generic

Public Class StringFilterParser
    ''' <summary>
    ''' Example: "[Name = (Bob)A][Age&lt;&gt;(3)]" gives Name, Equal, value Bob, Asc; then Age,
    ''' NotEqual, value 3, sort None. An empty filter gives an empty list, and a null filter throws
    ''' on Length.
    ''' </summary>
    Public Shared Function GenerateFilter(ByVal istrFilter As String) As List(Of PropertyCriteria)
        Dim lstresult As New List(Of PropertyCriteria)
        Dim lststrfilterparts As New List(Of String)
        For i = 0 To istrFilter.Length() - 1
            If (istrFilter.Substring(i, 1) = "[") Then
                Dim strPart As String = ""
                ' Characters are copied up to the first "]", so a "[" inside a clause becomes part
                ' of its text. A clause with no closing "]" is dropped.
                For c = i + 1 To istrFilter.Length() - 1
                    If (istrFilter.Substring(c, 1) <> "]") Then
                        strPart += istrFilter.Substring(c, 1)
                    Else
                        lststrfilterparts.Add(strPart)
                        ' Moving i to the "]" makes the outer scan go on after this clause rather
                        ' than rescanning its contents.
                        i = c
                        Exit For
                    End If
                Next
            End If

        Next

        For Each strpart In lststrfilterparts
            Dim objproperty As New PropertyCriteria
            Dim strPropertyName As String = ""
            ' Spaces are skipped anywhere in the name, so "Na me" and "Name" read the same. A
            ' clause with no operator leaves the name unset and keeps the default enums.
            For i = 0 To strpart.Length() - 1
                If (strpart.Substring(i, 1) <> "=" AndAlso strpart.Substring(i, 1) <> "<" AndAlso strpart.Substring(i, 1) <> ">") Then
                    If (strpart.Substring(i, 1) <> " ") Then
                        strPropertyName = strPropertyName + strpart.Substring(i, 1)
                    End If
                Else
                    ' On a lone ">" the name is assigned but the scan goes on and keeps adding to
                    ' it. Only "=" or "<" end the clause.
                    objproperty.strPropertyName = strPropertyName
                    If (strpart.Substring(i, 1) = "=") Then
                        objproperty.enmArithmeticOerationEnm = PropertyCriteria.ArithmeticOerationEnm.Equal
                        For v = i + 1 To strpart.Length - 1
                            ' The buffer is cleared for each character, so every "(...)" group
                            ' becomes its own value. "(a)(b)" adds "a" and "b", while "()" adds
                            ' nothing.
                            Dim strvalue As String = ""
                            If (strpart.Substring(v, 1) = "(") Then
                                For z = v + 1 To strpart.Length - 1
                                    If (strpart.Substring(z, 1) <> ")") Then
                                        strvalue += strpart.Substring(z, 1)
                                    Else
                                        ' Jumping v to the ")" stops the letters inside the
                                        ' parentheses from being read as sort letters.
                                        v = z
                                        If (strvalue = "") Then
                                            Exit For
                                        Else
                                            objproperty.AddValue(strvalue)
                                        End If

                                        Exit For

                                    End If
                                Next
                            ElseIf (strpart.Substring(v, 1) = "A" Or strpart.Substring(v, 1) = "D" Or strpart.Substring(v, 1) = "N") Then
                                ' Any A, D or N outside parentheses sets the sort and ends the
                                ' value scan, so groups after that letter are ignored. Exit For
                                ' here leaves the v loop, not the Select.
                                Select Case strpart.Substring(v, 1)
                                    Case "A"
                                        objproperty.enmSortDirection = PropertyCriteria.SortEnm.Asc
                                        Exit For
                                    Case "D"
                                        objproperty.enmSortDirection = PropertyCriteria.SortEnm.Desc
                                        Exit For
                                    Case "N"
                                        objproperty.enmSortDirection = PropertyCriteria.SortEnm.None
                                        Exit For
                                End Select

                            End If
                        Next
                        ' This leaves the character loop once the operator is handled, so the rest
                        ' of the clause is not read as name text.
                        Exit For
                    ElseIf (strpart.Substring(i, 1) = "<") Then
                        objproperty.enmArithmeticOerationEnm = PropertyCriteria.ArithmeticOerationEnm.NotEqual
                        ' Starting two places past "<" skips the character that follows it,
                        ' normally the ">" of "<>". The rest of this branch matches the "="
                        ' branch.
                        For v = i + 2 To strpart.Length - 1
                            Dim strvalue As String = ""
                            If (strpart.Substring(v, 1) = "(") Then
                                For z = v + 1 To strpart.Length - 1
                                    If (strpart.Substring(z, 1) <> ")") Then
                                        strvalue += strpart.Substring(z, 1)
                                    Else
                                        v = z
                                        If (strvalue = "") Then
                                            Exit For
                                        Else
                                            objproperty.AddValue(strvalue)
                                        End If

                                        Exit For

                                    End If
                                Next
                            ElseIf (strpart.Substring(v, 1) = "A" Or strpart.Substring(v, 1) = "D" Or strpart.Substring(v, 1) = "N") Then
                                Select Case strpart.Substring(v, 1)
                                    Case "A"
                                        objproperty.enmSortDirection = PropertyCriteria.SortEnm.Asc
                                        Exit For
                                    Case "D"
                                        objproperty.enmSortDirection = PropertyCriteria.SortEnm.Desc
                                        Exit For
                                    Case "N"
                                        objproperty.enmSortDirection = PropertyCriteria.SortEnm.None
                                        Exit For
                                End Select

                            End If
                        Next
                        Exit For
                    End If
                End If
            Next
            ' Every piece becomes an entry, even one that was empty or had no operator.
            lstresult.Add(objproperty)
        Next


        Return lstresult

    End Function
End Class

Public Class PropertyCriteria


#Region " Properties "

    Private _strPropertyName As String

    Public Property strPropertyName() As String
        Get
            Return _strPropertyName
        End Get
        Set(ByVal value As String)
            _strPropertyName = value
        End Set
    End Property


    ''' <summary>
    ''' Each value is stored as both key and value.
    ''' </summary>
    Private _dicValues As New Dictionary(Of String, String)
    Public ReadOnly Property dicValues() As Dictionary(Of String, String)
        Get
            Return Me._dicValues
        End Get
    End Property
    Public Enum ArithmeticOerationEnm
        Equal = 1
        NotEqual = 2
    End Enum
    ''' <summary>
    ''' The numbers allow sign-style use: 1 ascending, -1 descending, 0 none, which is also the
    ''' default when no letter is given.
    ''' </summary>
    Public Enum SortEnm
        Asc = 1
        Desc = -1
        None = 0
    End Enum
    Private _objSortenm As SortEnm
    Public Property enmSortDirection() As SortEnm
        Get
            Return _objSortenm
        End Get
        Set(ByVal value As SortEnm)
            _objSortenm = value
        End Set
    End Property

    Private _objArithmeticOerationEnm As ArithmeticOerationEnm
    Public Property enmArithmeticOerationEnm() As ArithmeticOerationEnm
        Get
            Return _objArithmeticOerationEnm
        End Get
        Set(ByVal value As ArithmeticOerationEnm)
            _objArithmeticOerationEnm = value
        End Set
    End Property

    Public Sub AddValue(ByVal istrValue As String)
        ' Dictionary.Add throws ArgumentException on a repeated key, so "(x)(x)" in one clause
        ' makes GenerateFilter throw.
        Me._dicValues.Add(istrValue, istrValue)
    End Sub

#End Region


End Class
