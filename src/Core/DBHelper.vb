Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    Public Class DBHelper

        'Runs a query with its parameters given as name, value pairs and returns the rows
        Public Shared Function GetDataTable(ByVal Sql As String, ByVal ParamArray NameValues() As Object) As DataTable
            Dim _Table As New DataTable
            Using _Con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("LabConnection").ConnectionString)
                Using _Cmd As New NpgsqlCommand(Sql, _Con)
                    For i As Integer = 0 To NameValues.Length - 1 Step 2
                        _Cmd.Parameters.AddWithValue(CStr(NameValues(i)), If(NameValues(i + 1), DBNull.Value))
                    Next
                    _Con.Open()
                    Using _Reader As NpgsqlDataReader = _Cmd.ExecuteReader()
                        _Table.Load(_Reader)
                    End Using
                End Using
            End Using
            Return _Table
        End Function

        'Appends a filter that the page builds as SQL text
        Public Shared Function AddFilter(ByVal Sql As String, ByVal Filter As String) As String
            If Len(Filter) > 0 Then
                Return Sql + " and " + Filter
            End If
            Return Sql
        End Function
    End Class
End Namespace
