' Stand-in for Chilkat.JsonObject: hands the JSON work on to Newtonsoft.Json.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace Chilkat
    Public Class JsonObject
        Private _obj As New JObject()

        Public Property EmitCompact As Boolean = True
        Public Property LastMethodSuccess As Boolean

        Public Function Load(ByVal json As String) As Boolean
            Try
                _obj = JObject.Parse(json)
                LastMethodSuccess = True
            Catch ex As JsonException
                LastMethodSuccess = False
            End Try
            Return LastMethodSuccess
        End Function

        Public Function LoadSb(ByVal sb As StringBuilder) As Boolean
            Return Load(sb.GetAsString())
        End Function

        Public Function Emit() As String
            Return _obj.ToString(If(EmitCompact, Formatting.None, Formatting.Indented))
        End Function

        Public Function EmitSb(ByVal sb As StringBuilder) As Boolean
            sb.Append(Emit())
            Return True
        End Function

        Public Function UpdateString(ByVal jsonPath As String, ByVal value As String) As Boolean
            _obj(jsonPath) = value
            Return True
        End Function

        Public Function StringOf(ByVal jsonPath As String) As String
            Dim token As JToken = _obj.SelectToken(jsonPath)
            LastMethodSuccess = token IsNot Nothing
            Return If(token Is Nothing, Nothing, token.ToString())
        End Function
    End Class
End Namespace
