' Shared helpers convert values between database form and .NET form. The first group turns DBNull
' into Nothing inside a Nullable of the target type, and passes any other value through Convert.
' The second group goes the other way, turning Nothing or empty text into DBNull for writing.
' strConvertToString and the property-only marker attribute round out the file.
Imports System.Data.SqlTypes
Imports System.DBNull

Public Class UtilConvertCls
    '**** FROM DBNULL To NULLABLE
    'Use System.Nullable(Of Int64)
    Public Shared Function intConvertToInt64(ByVal objValue As Object) As System.Nullable(Of Int64)
        ' Only this converter also maps an empty string to Nothing. In the others, "" reaches
        ' Convert and raises a FormatException.
        If objValue Is DBNull.Value OrElse objValue.ToString = "" Then Return Nothing
        Return Convert.ToInt64(objValue)
    End Function
    'Use System.Nullable(Of Int32)
    Public Shared Function intConvertToInt32(ByVal objValue As Object) As System.Nullable(Of Int32)
        ' A Nothing argument is not DBNull, so Convert returns 0 here rather than Nothing.
        If objValue Is DBNull.Value Then Return Nothing
        Return Convert.ToInt32(objValue)
    End Function

    'Use System.Nullable(Of Double)
    Public Shared Function dblConvertToDouble(ByVal objValue As Object) As System.Nullable(Of Double)
        If objValue Is DBNull.Value Then Return Nothing
        Return Convert.ToDouble(objValue)
    End Function

    'Use System.Nullable(Of Date)
    Public Shared Function dtmConvertToDateTime(ByVal objValue As Object) As System.Nullable(Of DateTime)
        If objValue Is DBNull.Value Then Return Nothing
        Return Convert.ToDateTime(objValue)
    End Function

    'Use System.Nullable(Of Decimal)
    Public Shared Function dsmConvertToDecimal(ByVal objValue As Object) As System.Nullable(Of Decimal)
        If objValue Is DBNull.Value Then Return Nothing
        Return Convert.ToDecimal(objValue)
    End Function

    'Use System.Nullable(Of ULong)
    Public Shared Function ULConvertToUlong(ByVal objValue As Object) As System.Nullable(Of ULong)
        If objValue Is DBNull.Value Then Return Nothing
        ' The value passes through Double first, so CULng rounds fractions to the nearest even
        ' number: "2.5" becomes 2 and "3.5" becomes 4. Negative input throws an OverflowException.
        Return CULng(Convert.ToDouble(objValue))
    End Function

    Public Shared Function blnConvertToBoolean(ByVal objValue As Object) As System.Nullable(Of Boolean)
        If objValue Is DBNull.Value Then Return Nothing
        Return Convert.ToBoolean(objValue)
    End Function
    'Use System.Nullable(Of Double)
    Public Shared Function dtmConvertToDouble(ByVal objValue As Object) As System.Nullable(Of Double)
        If objValue Is DBNull.Value Then Return Nothing
        Return Convert.ToDouble(objValue)
    End Function

    Public Shared Function chrConvertToChar(ByVal objValue As Object) As System.Nullable(Of Char)
        If objValue Is DBNull.Value Then Return Nothing
        Return Convert.ToChar(objValue)
    End Function

    '**** FROM NULLABLE TO DBNULL
    Public Shared Function objGetObjectValue(ByVal objValue As Object) As Object
        ' Only DBNull is replaced. Every other value, including Nothing, is returned unchanged.
        If objValue Is DBNull.Value Then Return Nothing
        Return objValue
    End Function
    Public Shared Function objConvertToDBValue(ByVal objValue As Object) As Object
        ' The ToString check sends an empty string to DBNull, as well as Nothing.
        If objValue Is Nothing OrElse objValue.ToString = "" Then Return DBNull.Value
        Return objValue
    End Function

    Public Shared Function strConvertToString(ByVal objValue As Object) As String
        ' DBNull and Nothing both end up as "", since Convert.ToString gives an empty string for
        ' Nothing.
        If objValue Is DBNull.Value Then Return ""
        Return Convert.ToString(objValue)
    End Function

End Class

''' <summary>
''' This attribute has no members, so it only marks a property and carries no data.
''' </summary>
<AttributeUsage(AttributeTargets.Property)>
Public Class DBColumnAttribute : Inherits Attribute
End Class
