Imports System.Data.SqlClient
''' <summary>
''' Test helper: logs in through the program's LoginForm as the sample user, so Configuration
''' holds the connection string, and runs the tests' own statements through the SQL Server
''' stand-in.
''' </summary>
Public Module TestDb

    Public Sub LogIn()
        If NorriFen.Configuration.LoginUser <> "" Then Return
        Using login As New NorriFen.LoginForm
            login.TbxUserID.Text = "ADMIN"
            login.TbxPassword.Text = "1234"
            RunAnswering(Sub() login.ShowDialog(), Sub(f) If f Is login Then login.BtnOK.PerformClick() Else f.Close())
        End Using
    End Sub

    ''' <summary>Runs sql with @p0, @p1, ... bound to args, returning the first value.</summary>
    Public Function Exec(sql As String, ParamArray args() As Object) As Object
        LogIn()
        Using conn As New SqlConnection(NorriFen.Configuration.GetSqlConnString)
            conn.Open()
            Dim cmd = conn.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, args(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

End Module
