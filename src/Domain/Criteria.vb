Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' The conditions of a query. Each condition is joined to the next one by its own conjunction,
    ''' so the conjunction of the last condition is not written.
    ''' </summary>
    Public Class Criteria

        Private ReadOnly Conditions As New List(Of Tuple(Of String, String, Object, String))

        Public Sub Add(ByVal FieldName As String, ByVal Operation As String, ByVal Value As Object, ByVal Conjunction As String)
            Conditions.Add(Tuple.Create(FieldName, Operation, Value, Conjunction))
        End Sub

        ''' <summary>The conditions as SQL ("" when there are none); each value becomes a parameter of Command.</summary>
        Public Function ToSql(ByVal Command As IDbCommand) As String
            Dim Sql As String = ""
            For Index As Integer = 0 To Conditions.Count - 1
                Dim Parameter As IDbDataParameter = Command.CreateParameter()
                Parameter.ParameterName = "@crit" & Index
                Parameter.Value = Conditions(Index).Item3
                Command.Parameters.Add(Parameter)
                If Index > 0 Then Sql &= " " & Conditions(Index - 1).Item4 & " "
                Sql &= Conditions(Index).Item1 & " " & Conditions(Index).Item2 & " @crit" & Index
            Next
            Return Sql
        End Function

    End Class

End Namespace
