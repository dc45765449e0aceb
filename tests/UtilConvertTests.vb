Imports Common
Imports Xunit

''' <summary>
''' The conversions every DAL call goes through: UtilConvertCls reads columns (DBNull, numbers as text) into the
''' data classes and turns their values back into parameters.
''' </summary>
Public Class UtilConvertTests

    <Fact>
    Public Sub NullColumnsReadAsNothingOrEmptyText()
        Assert.Null(UtilConvertCls.intConvertToInt64(DBNull.Value))
        Assert.Null(UtilConvertCls.intConvertToInt32(DBNull.Value))
        Assert.Null(UtilConvertCls.dblConvertToDouble(DBNull.Value))
        Assert.Null(UtilConvertCls.dsmConvertToDecimal(DBNull.Value))
        Assert.Null(UtilConvertCls.dtmConvertToDateTime(DBNull.Value))
        Assert.Null(UtilConvertCls.blnConvertToBoolean(DBNull.Value))
        Assert.Null(UtilConvertCls.ULConvertToUlong(DBNull.Value))
        Assert.Null(UtilConvertCls.objGetObjectValue(DBNull.Value))
        ' Text columns cannot tell a null from empty text.
        Assert.Equal("", UtilConvertCls.strConvertToString(DBNull.Value))
    End Sub

    <Fact>
    Public Sub NumbersAndDatesAsTextAreRead()
        Assert.Equal(42L, UtilConvertCls.intConvertToInt64("42"))
        Assert.Equal(42L, UtilConvertCls.intConvertToInt64(42))
        ' Only the 64-bit reader takes empty text as no value.
        Assert.Null(UtilConvertCls.intConvertToInt64(""))
        Assert.Equal(7, UtilConvertCls.intConvertToInt32("7"))
        Assert.Equal(12.5, UtilConvertCls.dblConvertToDouble("12.5"))
        Assert.Equal(12.5D, UtilConvertCls.dsmConvertToDecimal("12.50").Value)
        Assert.Equal(New Date(2024, 1, 31), UtilConvertCls.dtmConvertToDateTime("2024-01-31").Value)
        Assert.True(UtilConvertCls.blnConvertToBoolean(1).Value)
        Assert.Equal("5", UtilConvertCls.strConvertToString(5))
        ' File sizes round half to even on the way to a whole number.
        Assert.Equal(2UL, UtilConvertCls.ULConvertToUlong(2.5))
        Assert.Equal(4UL, UtilConvertCls.ULConvertToUlong("3.5"))
    End Sub

    <Fact>
    Public Sub TextThatIsNoNumberOrANegativeSizeThrows()
        Assert.Throws(Of FormatException)(Function() UtilConvertCls.intConvertToInt64("abc"))
        Assert.Throws(Of FormatException)(Function() UtilConvertCls.dblConvertToDouble("twelve"))
        Assert.Throws(Of OverflowException)(Function() UtilConvertCls.ULConvertToUlong(-1))
    End Sub

    <Fact>
    Public Sub NothingIsNotAColumnValue()
        ' The readers expect DBNull for a missing value: Nothing reads as empty text or zero, and the
        ' 64-bit reader throws.
        Assert.Equal("", UtilConvertCls.strConvertToString(Nothing))
        Assert.Equal(0, UtilConvertCls.intConvertToInt32(Nothing))
        Assert.Equal(0.0, UtilConvertCls.dblConvertToDouble(Nothing))
        Assert.Throws(Of NullReferenceException)(Function() UtilConvertCls.intConvertToInt64(Nothing))
    End Sub

    <Fact>
    Public Sub ParametersSendNothingAndEmptyTextAsNull()
        Dim noCode As Long? = Nothing
        Assert.Same(DBNull.Value, UtilConvertCls.objConvertToDBValue(Nothing))
        Assert.Same(DBNull.Value, UtilConvertCls.objConvertToDBValue(noCode))
        Assert.Same(DBNull.Value, UtilConvertCls.objConvertToDBValue(""))
        ' Zero, False and other values go as they are.
        Assert.Equal(0L, UtilConvertCls.objConvertToDBValue(CType(0L, Long?)))
        Assert.Equal(False, UtilConvertCls.objConvertToDBValue(False))
        Assert.Equal("abc", UtilConvertCls.objConvertToDBValue("abc"))
    End Sub
End Class
