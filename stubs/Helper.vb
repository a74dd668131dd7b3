' Stand-in for the store's helper assembly (Fennoren.Web.Help): the shared helpers that the print
' plug-in calls, working against the store database (PostgreSQL, stubs/db/schema.sql).
Imports System.Configuration
Imports Npgsql

Namespace Fennoren.Web.Help
    Public Class Helper
        Private Shared ReadOnly Ones() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
            "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
        Private Shared ReadOnly Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

        ' A new, closed connection to the database that the host's config file names StoreDb.
        Public Shared Function GetConnection() As IDbConnection
            Return New NpgsqlConnection(ConfigurationManager.ConnectionStrings("StoreDb").ConnectionString)
        End Function

        ' A command on the connection whose values are the parameters @p0, @p1, … in order.
        Friend Shared Function NewCommand(ByVal connection As IDbConnection, ByVal sql As String, ByVal ParamArray values() As Object) As IDbCommand
            Dim command As IDbCommand = connection.CreateCommand()
            command.CommandText = sql
            For i As Integer = 0 To values.Length - 1
                Dim parameter As IDbDataParameter = command.CreateParameter()
                parameter.ParameterName = "p" & i
                parameter.Value = values(i)
                command.Parameters.Add(parameter)
            Next
            Return command
        End Function

        ' Runs the stored procedure with the store code on a connection of its own and returns its
        ' text, or the failure's message.
        Public Shared Function GetResult4StoredProcedure(ByVal procedureName As String, ByVal storeCode As Integer) As String
            Try
                Using connection As IDbConnection = GetConnection()
                    connection.Open()
                    Dim command As IDbCommand = NewCommand(connection, procedureName, storeCode)
                    command.CommandType = CommandType.StoredProcedure
                    ' Passed by position: the procedure's own argument names are not known here.
                    CType(command.Parameters(0), IDataParameter).ParameterName = ""
                    Return Convert.ToString(command.ExecuteScalar())
                End Using
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

        ' A number of decimals as a Format pattern: "2" gives "0.00", "0" gives "0".
        Public Shared Function GetPrecision4FormatFnc(ByVal precision As String) As String
            Dim decimals As Integer = CInt(precision)
            Return If(decimals > 0, "0." & New String("0"c, decimals), "0")
        End Function

        Public Shared Function GetPrecision4XtraReportQty(ByVal connection As IDbConnection, ByVal notUsed1 As Boolean, ByVal storeCode As Integer,
                                                          ByVal notUsed2 As Boolean, ByVal notUsed3 As Object, ByVal notUsed4 As Boolean, ByVal notUsed5 As Object) As String
            Return GetPrecision4FormatFnc(CStr(NewCommand(connection, "SELECT qtyprecision FROM store WHERE storecode = @p0", storeCode).ExecuteScalar()))
        End Function

        ' The store's value for the option key, "" where none is set.
        Public Shared Function GetOptionValue4ParamKey(ByVal paramKey As String, ByVal storeCode As Integer, ByVal connection As IDbConnection, ByVal notUsed As Object) As String
            Return Convert.ToString(NewCommand(connection, "SELECT optionvalue FROM storeoption WHERE storecode = @p0 AND paramkey = @p1", storeCode, paramKey).ExecuteScalar())
        End Function

        ' The amount in words with Indian grouping: 130 gives "Rupees One Hundred Thirty Only".
        Public Shared Function AmountInWords(ByVal amount As Double) As String
            Dim paise As Long = CLng(Math.Round(amount * 100))
            Dim words As String = "Rupees " & If(paise < 100, "Zero", InWords(paise \ 100))
            If paise Mod 100 <> 0 Then words &= " and " & InWords(paise Mod 100) & " Paise"
            Return words & " Only"
        End Function

        Private Shared Function InWords(ByVal number As Long) As String
            For Each unit In {(10000000L, "Crore"), (100000L, "Lakh"), (1000L, "Thousand"), (100L, "Hundred")}
                If number >= unit.Item1 Then Return (InWords(number \ unit.Item1) & " " & unit.Item2 & " " & InWords(number Mod unit.Item1)).Trim()
            Next
            If number >= 20 Then Return (Tens(CInt(number \ 10)) & " " & Ones(CInt(number Mod 10))).Trim()
            Return Ones(CInt(number))
        End Function
    End Class
End Namespace
