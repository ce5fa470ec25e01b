' Stands in for SQL Server's script runner (sqlcmd): runs a T-SQL script batch by batch (batches end
' at lines that are just GO) through the SQL Server stand-in, skipping CREATE FUNCTION/PROCEDURE
' batches whose function already has a twin in schema dbo. Stops at the first error.
' Usage: Loader.exe script.sql ["connection string"]
Imports System.IO
Imports System.Text.RegularExpressions

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 1 Then Console.Error.WriteLine("usage: Loader script.sql [connection string]") : Return 2
        Dim cs = If(args.Length > 1, args(1), "Data Source=127.0.0.1;Initial Catalog=PETROLBUNK1920;User ID=cyneren;Password=cyneren")
        Dim batches = Regex.Split(File.ReadAllText(args(0)), "^[ \t]*GO[ \t]*;?[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
        Using conn = SqlServerStandIn.StandInFactory.Instance.CreateConnection()
            conn.ConnectionString = cs
            conn.Open()
            For Each batch In batches
                If batch.Trim() = "" Then Continue For
                Dim m = Regex.Match(batch, "^\s*(?:--[^\n]*\n\s*)*CREATE\s+(?:OR\s+ALTER\s+)?(?:FUNCTION|PROC|PROCEDURE)\s+([^\s(]+)", RegexOptions.IgnoreCase)
                Try
                    If m.Success Then
                        Dim name = m.Groups(1).Value.Replace("[", "").Replace("]", "")
                        name = name.Substring(name.LastIndexOf("."c) + 1)
                        If HasTwin(conn, name) Then Continue For
                    End If
                    Using cmd = conn.CreateCommand()
                        cmd.CommandText = batch
                        cmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    Console.Error.WriteLine("Loader: " & ex.Message)
                    Console.Error.WriteLine("-- batch:" & batch.TrimEnd())
                    If ex.Data.Contains("StandInSql") Then Console.Error.WriteLine("-- as run on PostgreSQL:" & vbLf & CStr(ex.Data("StandInSql")))
                    Return 1
                End Try
            Next
        End Using
        Return 0
    End Function

    Private Function HasTwin(conn As DbConnection, name As String) As Boolean
        Using cmd = conn.CreateCommand()
            cmd.CommandText = "SELECT count(*) FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace WHERE n.nspname = 'dbo' AND p.proname = lower(@name)"
            Dim p = cmd.CreateParameter()
            p.ParameterName = "@name" : p.Value = name
            cmd.Parameters.Add(p)
            Return CInt(cmd.ExecuteScalar()) > 0
        End Using
    End Function
End Module
