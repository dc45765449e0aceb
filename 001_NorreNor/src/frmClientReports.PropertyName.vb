' The property-name helper frmClientReports' hearing filters use.
Partial Public Class frmClientReports

    ''' <summary>The name of the property a lambda reads, e.g. "intCaseCode" for
    ''' Function(item As HearingData) item.intCaseCode (for lstDefaultView's filter text).</summary>
    Private Shared Function GetPropertyName(Of T, TResult)(ByVal expr As System.Linq.Expressions.Expression(Of Func(Of T, TResult))) As String
        Dim body As System.Linq.Expressions.Expression = expr.Body
        If TypeOf body Is System.Linq.Expressions.UnaryExpression Then body = DirectCast(body, System.Linq.Expressions.UnaryExpression).Operand
        Return DirectCast(body, System.Linq.Expressions.MemberExpression).Member.Name
    End Function

End Class
